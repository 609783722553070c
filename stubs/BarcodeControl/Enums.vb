' Stand-in for the barcode control library that frmDemo uses (see README.md): the enums that the
' demo casts its list positions to, so their order follows those lists.
Namespace BaiqiSoft.BarcodeControl

    Public Enum CodeType
        EAN13
        EAN8
        Code39
        Code39Extended
        Code93
        Code93Extended
        Codabar
        Code128Auto
        Code128A
        Code128B
        Code128C
        Code11
        UPCA
        UPCE
        Standard2of5
        Interleaved2of5
        UCCEAN128
        GS1_128
        PDF417
        QRCode
        Aztec
        DataMatrix
        ITF14
        ISBN
        Industrial2of5
        MSIPlessey
        Telepen
        Postnet
        Pharmacode
        GS1DataMatrix
        GS1QRCode
        MicroQRCode
        MicroPDF417
        UCCEAN14
        SSCC18
    End Enum

    Public Enum Rotate
        Degree0
        Degree90
        Degree180
        Degree270
    End Enum

    Public Enum BarcodeTextAlign
        TopLeft
        TopCenter
        TopRight
        TopExpand
        BottomLeft
        BottomCenter
        BottomRight
        BottomExpand
    End Enum

    Public Enum SupplementType
        None
        Digits2
        Digits5
    End Enum

    Public Enum PDF417ErrorCorrectionLevel
        Level0
        Level1
        Level2
        Level3
        Level4
        Level5
        Level6
        Level7
        Level8
    End Enum

End Namespace
