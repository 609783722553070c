' Stand-in for the barcode control library that frmDemo uses (see README.md): turns a text into the
' modules of its barcode. ZXing.Net and QRCoder write the symbologies that they know; the small ones
' that no served package writes are encoded here from their public rules.
Namespace BaiqiSoft.BarcodeControl

    Friend Module Symbology

        ' The kinds of module in an encoded symbol.
        Friend Const Space As Byte = 0
        Friend Const Bar As Byte = 1
        Friend Const GuardBar As Byte = 2
        Friend Const ShortBar As Byte = 3

        ' Code39 and Code93 without full ASCII; the position of a character is its check value.
        Private Const BasicChars As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-. $/+%"
        ' Wide (1) and narrow (0) elements of the digits 0 to 9 in the 2 of 5 family.
        Private ReadOnly TwoOfFive() As String = {"00110", "10001", "01001", "11000", "00101", "10100", "01100", "00011", "10010", "01010"}
        ' Element widths of Code11's 0 to 9 and '-'.
        Private ReadOnly Code11Widths() As String = {"11112", "21112", "12112", "22111", "11212", "21211", "12211", "11122", "21121", "21111", "11211"}
        ' Tall (1) and short (0) bars of Postnet's 0 to 9.
        Private ReadOnly PostnetBars() As String = {"11000", "00011", "00101", "00110", "01001", "01010", "01100", "10001", "10010", "10100"}
        ' EAN set A (odd parity) patterns of 0 to 9, and the add-on parities of EAN-2 and EAN-5.
        Private ReadOnly EanOdd() As String = {"0001101", "0011001", "0010011", "0111101", "0100011", "0110001", "0101111", "0111011", "0110111", "0001011"}
        Private ReadOnly Ean2Parity() As String = {"LL", "LG", "GL", "GG"}
        Private ReadOnly Ean5Parity() As String = {"GGLLL", "GLGLL", "GLLGL", "GLLLG", "LGGLL", "LLGGL", "LLLGG", "LGLGL", "LGLLG", "LLGLG"}

        ''' <summary>
        ''' Encodes text as a symbol of the type: one row of modules for a linear code, a grid for a
        ''' matrix code. humanText receives the text to print under a linear code. Text that the type
        ''' can't encode throws with the message that the preview shows.
        ''' </summary>
        Friend Function Encode(ByVal type As CodeType, ByVal text As String, ByVal checkSum As Boolean, ByVal showStartStopChar As Boolean, ByVal level As PDF417ErrorCorrectionLevel, ByRef humanText As String) As Byte(,)
            If text.Length = 0 Then Throw New ArgumentException("There is no text to encode.")
            humanText = text
            Select Case type
                Case CodeType.EAN13, CodeType.ISBN
                    humanText = WithCheckDigit(text, 12)
                    Return Guarded(Write(humanText, BarcodeFormat.EAN_13), 0, 3, 45, 50, 92, 95)
                Case CodeType.EAN8
                    humanText = WithCheckDigit(text, 7)
                    Return Guarded(Write(humanText, BarcodeFormat.EAN_8), 0, 3, 31, 36, 64, 67)
                Case CodeType.UPCA
                    humanText = WithCheckDigit(text, 11)
                    Return Guarded(Write(humanText, BarcodeFormat.UPC_A), 0, 10, 45, 50, 85, 95)
                Case CodeType.UPCE
                    Return Guarded(Write(text, BarcodeFormat.UPC_E), 0, 3, 45, 51)
                Case CodeType.Code39, CodeType.Code39Extended
                    ' ZXing.Net widens any text to full ASCII itself, so plain Code39 refuses it here.
                    If type = CodeType.Code39 Then RequireBasic(text, "Code39")
                    If type = CodeType.Code39 AndAlso checkSum Then text &= BasicChars(BasicSum(text) Mod 43)
                    humanText = If(showStartStopChar, "*" & text & "*", text)
                    Return Write(text, BarcodeFormat.CODE_39)
                Case CodeType.Code93, CodeType.Code93Extended
                    If type = CodeType.Code93 Then RequireBasic(text, "Code93")
                    Return Write(text, BarcodeFormat.CODE_93)
                Case CodeType.Codabar
                    If Not text.ToUpper Like "[A-D]*[A-D]" Then text = "A" & text & "A"
                    humanText = If(showStartStopChar, text, text.Substring(1, text.Length - 2))
                    Return Write(text, BarcodeFormat.CODABAR)
                Case CodeType.Code128Auto
                    Return Write(text, BarcodeFormat.CODE_128)
                Case CodeType.Code128A, CodeType.Code128B, CodeType.Code128C
                    Return Write(text, BarcodeFormat.CODE_128, EncodeHintType.FORCE_CODE_SET, type.ToString.Substring(7))
                Case CodeType.UCCEAN128, CodeType.GS1_128
                    Return Write(Unbracketed(text), BarcodeFormat.CODE_128, EncodeHintType.GS1_FORMAT, True)
                Case CodeType.UCCEAN14, CodeType.SSCC18
                    humanText = If(type = CodeType.UCCEAN14, "(01)", "(00)") & text
                    Return Write(Unbracketed(humanText), BarcodeFormat.CODE_128, EncodeHintType.GS1_FORMAT, True)
                Case CodeType.Interleaved2of5, CodeType.ITF14
                    RequireDigits(text)
                    If type = CodeType.ITF14 Then text = WithCheckDigit(text, 13) Else If checkSum Then text &= Mod10(text, 3)
                    humanText = text
                    Return Write(text, BarcodeFormat.ITF)
                Case CodeType.MSIPlessey
                    RequireDigits(text)
                    If checkSum Then text &= Mod10(text, 2)
                    humanText = text
                    Return Write(text, BarcodeFormat.MSI)
                Case CodeType.PDF417
                    Return Write(text, BarcodeFormat.PDF_417, EncodeHintType.ERROR_CORRECTION, CType(level, ZXing.PDF417.Internal.PDF417ErrorCorrectionLevel))
                Case CodeType.QRCode
                    Return Write(text, BarcodeFormat.QR_CODE)
                Case CodeType.Aztec
                    Return Write(text, BarcodeFormat.AZTEC)
                Case CodeType.DataMatrix
                    Return Write(text, BarcodeFormat.DATA_MATRIX)
                Case CodeType.GS1DataMatrix
                    Return Write(Unbracketed(text), BarcodeFormat.DATA_MATRIX, EncodeHintType.GS1_FORMAT, True)
                Case CodeType.GS1QRCode
                    Return Write(Unbracketed(text), BarcodeFormat.QR_CODE, EncodeHintType.GS1_FORMAT, True)
                Case CodeType.MicroQRCode
                    Dim micro As List(Of System.Collections.BitArray) = QRCoder.QRCodeGenerator.GenerateMicroQrCode(text, QRCoder.QRCodeGenerator.ECCLevel.L, 0).ModuleMatrix
                    Return Grid(micro.Count, micro.Count, Function(x, y) micro(y)(x))
                Case CodeType.MicroPDF417
                    Throw New NotSupportedException("Micro PDF417 is not drawn by this stand-in control.")
                Case CodeType.Code11
                    If text Like "*[!0-9-]*" Then Throw New ArgumentException("Code11 encodes digits and '-' only.")
                    If checkSum Then text &= Code11Check(text, 10)
                    If checkSum AndAlso text.Length > 10 Then text &= Code11Check(text, 9)
                    humanText = text
                    Dim code11 As String = "112211"
                    For Each c As Char In text
                        code11 &= Code11Widths("0123456789-".IndexOf(c)) & "1"
                    Next
                    Return Row(Widths(code11 & "11221"))
                Case CodeType.Standard2of5, CodeType.Industrial2of5
                    RequireDigits(text)
                    If checkSum Then text &= Mod10(text, 3)
                    humanText = text
                    ' Standard (matrix) 2 of 5 spreads each digit over bars and spaces; Industrial
                    ' 2 of 5 puts it in five bars with narrow spaces between.
                    Dim standard As Boolean = (type = CodeType.Standard2of5)
                    Dim twoOf5 As String = If(standard, "311111", "313111")
                    For Each c As Char In text
                        For Each element As Char In TwoOfFive(AscW(c) - 48)
                            twoOf5 &= If(element = "1"c, "3", "1") & If(standard, "", "1")
                        Next
                        If standard Then twoOf5 &= "1"
                    Next
                    Return Row(Widths(twoOf5 & If(standard, "31111", "31113")))
                Case CodeType.Telepen
                    Return Row(Widths(Telepen(text)))
                Case CodeType.Postnet
                    RequireDigits(text)
                    text &= Mod10(text, 1)
                    humanText = text
                    Dim postnet As String = "10"
                    For Each c As Char In text
                        For Each tall As Char In PostnetBars(AscW(c) - 48)
                            postnet &= If(tall = "1"c, "10", "30")
                        Next
                    Next
                    Return Row(postnet & "1")
                Case Else ' Pharmacode
                    Dim value As Integer
                    If Not Integer.TryParse(text, value) OrElse value < 3 OrElse value > 131070 Then Throw New ArgumentException("Pharmacode encodes a number from 3 to 131070.")
                    ' The bars are found from the right: an even value a wide bar, an odd one a narrow bar.
                    Dim pharma As String = ""
                    While value > 0
                        pharma = If(value Mod 2 = 0, "32", "12") & pharma
                        value = (value - 2 + value Mod 2) \ 2
                    End While
                    Return Row(Widths(pharma.Substring(0, pharma.Length - 1)))
            End Select
        End Function

        ''' <summary>Encodes the EAN/UPC add-on of 2 or 5 digits.</summary>
        Friend Function Supplement(ByVal text As String, ByVal digits As Integer) As Byte(,)
            If Not text Like New String("#"c, digits) Then Throw New ArgumentException("The supplement takes " & digits & " digits.")
            Dim parity As String
            If digits = 2 Then
                parity = Ean2Parity(CInt(text) Mod 4)
            Else
                parity = Ean5Parity((3 * (Digit(text, 0) + Digit(text, 2) + Digit(text, 4)) + 9 * (Digit(text, 1) + Digit(text, 3))) Mod 10)
            End If
            Dim modules As String = "1011"
            For i As Integer = 0 To digits - 1
                If i > 0 Then modules &= "01"
                Dim odd As String = EanOdd(Digit(text, i))
                ' An even parity pattern is the odd one inverted and read backwards.
                Dim even As String = ""
                For Each m As Char In odd
                    even = If(m = "1"c, "0", "1") & even
                Next
                modules &= If(parity(i) = "L"c, odd, even)
            Next
            Return Row(modules)
        End Function

        Private Function Write(ByVal text As String, ByVal format As BarcodeFormat, Optional ByVal hint As EncodeHintType = EncodeHintType.MARGIN, Optional ByVal value As Object = 0) As Byte(,)
            Dim hints As New Dictionary(Of EncodeHintType, Object)
            hints(EncodeHintType.MARGIN) = 0
            hints(hint) = value
            Dim matrix As BitMatrix = New MultiFormatWriter().encode(text, format, 0, 0, hints)
            Return Grid(matrix.Height, matrix.Width, Function(x, y) matrix(x, y))
        End Function

        Private Function Grid(ByVal rows As Integer, ByVal columns As Integer, ByVal dark As Func(Of Integer, Integer, Boolean)) As Byte(,)
            Dim modules(rows - 1, columns - 1) As Byte
            For y As Integer = 0 To rows - 1
                For x As Integer = 0 To columns - 1
                    If dark(x, y) Then modules(y, x) = Bar
                Next
            Next
            Return modules
        End Function

        ''' <summary>One row from a string of module kinds, such as "1013".</summary>
        Private Function Row(ByVal kinds As String) As Byte(,)
            Dim modules(0, kinds.Length - 1) As Byte
            For x As Integer = 0 To kinds.Length - 1
                modules(0, x) = CByte(Digit(kinds, x))
            Next
            Return modules
        End Function

        ''' <summary>Module kinds from element widths, which alternate bar and space from a bar.</summary>
        Private Function Widths(ByVal elements As String) As String
            Dim kinds As String = ""
            For i As Integer = 0 To elements.Length - 1
                kinds &= New String(If(i Mod 2 = 0, "1"c, "0"c), Digit(elements, i))
            Next
            Return kinds
        End Function

        ''' <summary>Marks the bars between each pair of bounds as guard bars.</summary>
        Private Function Guarded(ByVal modules As Byte(,), ByVal ParamArray bounds() As Integer) As Byte(,)
            For i As Integer = 0 To bounds.Length - 1 Step 2
                For x As Integer = bounds(i) To bounds(i + 1) - 1
                    If modules(0, x) = Bar Then modules(0, x) = GuardBar
                Next
            Next
            Return modules
        End Function

        Private Function Digit(ByVal text As String, ByVal index As Integer) As Integer
            Return AscW(text(index)) - 48
        End Function

        ''' <summary>Adds the GS1 check digit to a text of the length that lacks it.</summary>
        Private Function WithCheckDigit(ByVal text As String, ByVal length As Integer) As String
            If text Like New String("#"c, length) Then Return text & Mod10(text, 3)
            Return text
        End Function

        ''' <summary>
        ''' The mod 10 check digit, weighting the digits from the right alternately by weight and 1.
        ''' A weight of 2 adds the digits of each product, as MSI's Luhn check does.
        ''' </summary>
        Private Function Mod10(ByVal digits As String, ByVal weight As Integer) As String
            Dim sum As Integer = 0
            For i As Integer = 0 To digits.Length - 1
                Dim product As Integer = Digit(digits, digits.Length - 1 - i) * If(i Mod 2 = 0, weight, 1)
                sum += If(weight = 2, product \ 10 + product Mod 10, product)
            Next
            Return CStr((10 - sum Mod 10) Mod 10)
        End Function

        Private Function Code11Check(ByVal text As String, ByVal maxWeight As Integer) As String
            Dim sum As Integer = 0
            For i As Integer = 0 To text.Length - 1
                sum += "0123456789-".IndexOf(text(text.Length - 1 - i)) * (i Mod maxWeight + 1)
            Next
            Return "0123456789-"(sum Mod 11)
        End Function

        Private Sub RequireDigits(ByVal text As String)
            If text Like "*[!0-9]*" Then Throw New ArgumentException("This type encodes digits only.")
        End Sub

        Private Sub RequireBasic(ByVal text As String, ByVal name As String)
            For Each c As Char In text
                If BasicChars.IndexOf(c) < 0 Then Throw New ArgumentException(name & " cannot encode '" & c & "'; its Extended type can.")
            Next
        End Sub

        Private Function BasicSum(ByVal text As String) As Integer
            Dim sum As Integer = 0
            For Each c As Char In text
                sum += BasicChars.IndexOf(c)
            Next
            Return sum
        End Function

        ''' <summary>GS1 text such as "(01)12345" loses the brackets around its application identifiers.</summary>
        Private Function Unbracketed(ByVal text As String) As String
            Return text.Replace("(", "").Replace(")", "")
        End Function

        ''' <summary>
        ''' Telepen's element widths: start '_', the text, the mod 127 check and stop 'z', each
        ''' character 7 bits and an even parity bit, least significant first. A 1 is a narrow bar and
        ''' space, 00 a wide bar and narrow space, 010 a wide bar and wide space; a run 01..10 opens
        ''' with a narrow bar and wide space and closes with a wide bar and narrow space.
        ''' </summary>
        Private Function Telepen(ByVal text As String) As String
            Dim sum As Integer = 0
            For Each c As Char In text
                If AscW(c) > 127 Then Throw New ArgumentException("Telepen encodes ASCII only.")
                sum += AscW(c)
            Next
            Dim bits As String = ""
            For Each c As Char In "_" & text & ChrW((127 - sum Mod 127) Mod 127) & "z"
                Dim ones As Integer = 0
                For b As Integer = 0 To 6
                    Dim bit As Integer = (AscW(c) >> b) And 1
                    ones += bit
                    bits &= CStr(bit)
                Next
                bits &= CStr(ones Mod 2)
            Next
            Dim elements As String = ""
            Dim inRun As Boolean = False
            Dim i As Integer = 0
            While i < bits.Length
                If bits(i) = "1"c Then
                    If inRun AndAlso bits(i + 1) = "0"c Then
                        elements &= "31"
                        inRun = False
                        i += 1
                    Else
                        elements &= "11"
                    End If
                    i += 1
                ElseIf bits(i + 1) = "0"c Then
                    elements &= "31"
                    i += 2
                ElseIf bits(i + 2) = "0"c Then
                    elements &= "33"
                    i += 3
                Else
                    elements &= "13"
                    inRun = True
                    i += 2
                End If
            End While
            Return elements
        End Function

    End Module

End Namespace
