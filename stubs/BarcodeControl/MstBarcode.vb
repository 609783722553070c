' Stand-in for the barcode control that frmDemo previews (see README.md). It paints its Text as a
' barcode of CodeType and always runs as the trial version, which keeps its font.
Namespace BaiqiSoft.BarcodeControl

    Public Class MstBarcode
        Inherits Control

        Private m_CodeType As CodeType
        Private m_Rotate As Rotate
        Private m_TextAlignment As BarcodeTextAlign = BarcodeTextAlign.BottomCenter
        Private m_CheckSum As Boolean
        Private m_ShowText As Boolean = True
        Private m_ShowIndicator As Boolean
        Private m_ShowStartStopChar As Boolean
        Private m_BarcodeWidth As Single = 200
        Private m_BarcodeHeight As Single = 100
        Private m_MarginLeft As Single = 10
        Private m_MarginTop As Single = 10
        Private m_GuardHeight As Single = 8
        Private m_FontName As String = "Arial"
        Private m_FontSize As Single = 10
        Private m_FontBold As Boolean
        Private m_FontItalic As Boolean
        Private m_SupplementType As SupplementType
        Private m_SupplementText As String = "12"
        Private m_SupplementLeftGap As Single = 10
        Private m_SupplementTopGap As Single
        Private m_PDF417ErrorCorrectionLevel As PDF417ErrorCorrectionLevel = PDF417ErrorCorrectionLevel.Level2
        Private m_LicenseKey As String = ""

        Public Sub New()
            BackColor = Color.White
            ForeColor = Color.Black
            Text = "123456789012"
        End Sub

        Public Property CodeType() As CodeType
            Get
                Return m_CodeType
            End Get
            Set(ByVal value As CodeType)
                m_CodeType = value
                Invalidate()
            End Set
        End Property

        Public Property Rotate() As Rotate
            Get
                Return m_Rotate
            End Get
            Set(ByVal value As Rotate)
                m_Rotate = value
                Invalidate()
            End Set
        End Property

        Public Property TextAlignment() As BarcodeTextAlign
            Get
                Return m_TextAlignment
            End Get
            Set(ByVal value As BarcodeTextAlign)
                m_TextAlignment = value
                Invalidate()
            End Set
        End Property

        Public Property CheckSum() As Boolean
            Get
                Return m_CheckSum
            End Get
            Set(ByVal value As Boolean)
                m_CheckSum = value
                Invalidate()
            End Set
        End Property

        Public Property ShowText() As Boolean
            Get
                Return m_ShowText
            End Get
            Set(ByVal value As Boolean)
                m_ShowText = value
                Invalidate()
            End Set
        End Property

        Public Property ShowIndicator() As Boolean
            Get
                Return m_ShowIndicator
            End Get
            Set(ByVal value As Boolean)
                m_ShowIndicator = value
                Invalidate()
            End Set
        End Property

        Public Property ShowStartStopChar() As Boolean
            Get
                Return m_ShowStartStopChar
            End Get
            Set(ByVal value As Boolean)
                m_ShowStartStopChar = value
                Invalidate()
            End Set
        End Property

        Public Property BarcodeWidth() As Single
            Get
                Return m_BarcodeWidth
            End Get
            Set(ByVal value As Single)
                m_BarcodeWidth = value
                Invalidate()
            End Set
        End Property

        Public Property BarcodeHeight() As Single
            Get
                Return m_BarcodeHeight
            End Get
            Set(ByVal value As Single)
                m_BarcodeHeight = value
                Invalidate()
            End Set
        End Property

        Public Property MarginLeft() As Single
            Get
                Return m_MarginLeft
            End Get
            Set(ByVal value As Single)
                m_MarginLeft = value
                Invalidate()
            End Set
        End Property

        Public Property MarginTop() As Single
            Get
                Return m_MarginTop
            End Get
            Set(ByVal value As Single)
                m_MarginTop = value
                Invalidate()
            End Set
        End Property

        Public Property GuardHeight() As Single
            Get
                Return m_GuardHeight
            End Get
            Set(ByVal value As Single)
                m_GuardHeight = value
                Invalidate()
            End Set
        End Property

        Public Property FontName() As String
            Get
                Return m_FontName
            End Get
            Set(ByVal value As String)
                m_FontName = value
                Invalidate()
            End Set
        End Property

        Public Property FontSize() As Single
            Get
                Return m_FontSize
            End Get
            Set(ByVal value As Single)
                m_FontSize = value
                Invalidate()
            End Set
        End Property

        Public Property FontBold() As Boolean
            Get
                Return m_FontBold
            End Get
            Set(ByVal value As Boolean)
                m_FontBold = value
                Invalidate()
            End Set
        End Property

        Public Property FontItalic() As Boolean
            Get
                Return m_FontItalic
            End Get
            Set(ByVal value As Boolean)
                m_FontItalic = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The trial version keeps its font: a Font assigned at run time is not taken.</summary>
        Public Overrides Property Font() As Font
            Get
                Return MyBase.Font
            End Get
            Set(ByVal value As Font)
            End Set
        End Property

        Public Property SupplementType() As SupplementType
            Get
                Return m_SupplementType
            End Get
            Set(ByVal value As SupplementType)
                m_SupplementType = value
                Invalidate()
            End Set
        End Property

        Public Property SupplementText() As String
            Get
                Return m_SupplementText
            End Get
            Set(ByVal value As String)
                m_SupplementText = value
                Invalidate()
            End Set
        End Property

        Public Property SupplementLeftGap() As Single
            Get
                Return m_SupplementLeftGap
            End Get
            Set(ByVal value As Single)
                m_SupplementLeftGap = value
                Invalidate()
            End Set
        End Property

        Public Property SupplementTopGap() As Single
            Get
                Return m_SupplementTopGap
            End Get
            Set(ByVal value As Single)
                m_SupplementTopGap = value
                Invalidate()
            End Set
        End Property

        Public Property PDF417ErrorCorrectionLevel() As PDF417ErrorCorrectionLevel
            Get
                Return m_PDF417ErrorCorrectionLevel
            End Get
            Set(ByVal value As PDF417ErrorCorrectionLevel)
                m_PDF417ErrorCorrectionLevel = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Kept, but no key is accepted: the control runs as the trial version.</summary>
        Public Property LicenseKey() As String
            Get
                Return m_LicenseKey
            End Get
            Set(ByVal value As String)
                m_LicenseKey = value
            End Set
        End Property

        Public Sub AboutBox()
            MessageBox.Show("MstBarcode barcode control, trial version." & vbCrLf & "This is a stand-in for the original control.", "About MstBarcode", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim style As FontStyle = If(m_FontBold, FontStyle.Bold, FontStyle.Regular) Or If(m_FontItalic, FontStyle.Italic, FontStyle.Regular)
            Using brush As New SolidBrush(ForeColor), textFont As New Font(m_FontName, m_FontSize, style)
                Try
                    Dim humanText As String = Nothing
                    Dim symbol As Byte(,) = Symbology.Encode(m_CodeType, Text, m_CheckSum, m_ShowStartStopChar, m_PDF417ErrorCorrectionLevel, humanText)
                    Dim addOn As Byte(,) = Nothing
                    If IsEanUpc() AndAlso m_SupplementType <> SupplementType.None Then addOn = Symbology.Supplement(m_SupplementText, If(m_SupplementType = SupplementType.Digits2, 2, 5))
                    ' The drawing is turned about its top left corner and moved back into place.
                    e.Graphics.TranslateTransform(m_MarginLeft, m_MarginTop)
                    Select Case m_Rotate
                        Case Rotate.Degree90
                            e.Graphics.TranslateTransform(m_BarcodeHeight, 0)
                        Case Rotate.Degree180
                            e.Graphics.TranslateTransform(m_BarcodeWidth, m_BarcodeHeight)
                        Case Rotate.Degree270
                            e.Graphics.TranslateTransform(0, m_BarcodeWidth)
                    End Select
                    e.Graphics.RotateTransform(90 * m_Rotate)
                    DrawSymbol(e.Graphics, brush, textFont, symbol, humanText, addOn)
                Catch ex As Exception
                    e.Graphics.ResetTransform()
                    e.Graphics.DrawString(ex.Message, textFont, brush, New RectangleF(m_MarginLeft, m_MarginTop, Width - m_MarginLeft, Height - m_MarginTop))
                End Try
            End Using
        End Sub

        Private Function IsEanUpc() As Boolean
            Select Case m_CodeType
                Case CodeType.EAN13, CodeType.EAN8, CodeType.UPCA, CodeType.UPCE, CodeType.ISBN
                    Return True
            End Select
            Return False
        End Function

        Private Sub DrawSymbol(ByVal g As Graphics, ByVal brush As Brush, ByVal textFont As Font, ByVal symbol As Byte(,), ByVal humanText As String, ByVal addOn As Byte(,))
            Dim rows As Integer = symbol.GetLength(0), columns As Integer = symbol.GetLength(1)
            If rows > 1 Then
                ' A matrix code: PDF417 fills the area, the others keep square modules.
                Dim cellWidth As Single = m_BarcodeWidth / columns, cellHeight As Single = m_BarcodeHeight / rows
                If m_CodeType <> CodeType.PDF417 Then
                    cellWidth = Math.Min(cellWidth, cellHeight)
                    cellHeight = cellWidth
                End If
                For y As Integer = 0 To rows - 1
                    For x As Integer = 0 To columns - 1
                        If symbol(y, x) <> Symbology.Space Then g.FillRectangle(brush, x * cellWidth, y * cellHeight, cellWidth, cellHeight)
                    Next
                Next
                Return
            End If
            Dim lineHeight As Single = textFont.GetHeight(g)
            Dim textHeight As Single = If(m_ShowText, lineHeight, 0)
            Dim textTop As Boolean = (m_TextAlignment <= BarcodeTextAlign.TopExpand)
            Dim barTop As Single = If(textTop, textHeight, 0), barHeight As Single = m_BarcodeHeight - textHeight
            Dim textY As Single = If(textTop, 0, barHeight)
            Dim moduleWidth As Single = m_BarcodeWidth / columns
            Dim right As Single = m_BarcodeWidth
            DrawBars(g, brush, symbol, 0, barTop, moduleWidth, barHeight)
            If m_ShowText Then DrawText(g, brush, textFont, humanText, 0, textY, m_BarcodeWidth, lineHeight)
            If addOn IsNot Nothing Then
                Dim addOnLeft As Single = right + m_SupplementLeftGap
                right = addOnLeft + addOn.GetLength(1) * moduleWidth
                DrawBars(g, brush, addOn, addOnLeft, barTop + m_SupplementTopGap, moduleWidth, barHeight - m_SupplementTopGap)
                If m_ShowText Then DrawText(g, brush, textFont, m_SupplementText, addOnLeft, textY, right - addOnLeft, lineHeight)
            End If
            If m_ShowIndicator AndAlso IsEanUpc() Then
                g.DrawString(">", textFont, brush, right + 1, m_BarcodeHeight - lineHeight)
                If m_CodeType = CodeType.EAN8 Then g.DrawString("<", textFont, brush, -g.MeasureString("<", textFont).Width - 1, m_BarcodeHeight - lineHeight)
            End If
        End Sub

        ''' <summary>Bars are full height; EAN/UPC guard bars reach GuardHeight below the others.</summary>
        Private Sub DrawBars(ByVal g As Graphics, ByVal brush As Brush, ByVal bars As Byte(,), ByVal left As Single, ByVal top As Single, ByVal moduleWidth As Single, ByVal height As Single)
            Dim guard As Single = If(IsEanUpc(), m_GuardHeight, 0)
            For x As Integer = 0 To bars.GetLength(1) - 1
                Select Case bars(0, x)
                    Case Symbology.Bar
                        g.FillRectangle(brush, left + x * moduleWidth, top, moduleWidth, height - guard)
                    Case Symbology.GuardBar
                        g.FillRectangle(brush, left + x * moduleWidth, top, moduleWidth, height)
                    Case Symbology.ShortBar
                        g.FillRectangle(brush, left + x * moduleWidth, top + height * 0.6F, moduleWidth, height * 0.4F)
                End Select
            Next
        End Sub

        ''' <summary>Left, centred or right by TextAlignment; Expand spreads the characters over the width.</summary>
        Private Sub DrawText(ByVal g As Graphics, ByVal brush As Brush, ByVal textFont As Font, ByVal text As String, ByVal left As Single, ByVal top As Single, ByVal width As Single, ByVal lineHeight As Single)
            Dim column As Integer = m_TextAlignment Mod 4
            Using format As New StringFormat(StringFormatFlags.NoWrap)
                format.Alignment = If(column = 0, StringAlignment.Near, If(column = 2, StringAlignment.Far, StringAlignment.Center))
                If column = 3 Then
                    Dim cell As Single = width / text.Length
                    For i As Integer = 0 To text.Length - 1
                        g.DrawString(text(i), textFont, brush, New RectangleF(left + i * cell, top, cell, lineHeight), format)
                    Next
                Else
                    g.DrawString(text, textFont, brush, New RectangleF(left, top, width, lineHeight), format)
                End If
            End Using
        End Sub

    End Class

End Namespace
