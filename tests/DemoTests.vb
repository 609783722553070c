
''' <summary>
''' Drives frmDemo and its dialogs through their default instances, as the program joins them.
''' Modal windows (the trial warning, the dialogs) are answered by a timer, as a user would.
''' </summary>
Public Class DemoTests
    Implements IDisposable

    ''' <summary>
    ''' Taken from the default instance; Dispose disposes it after every test, and xUnit builds a
    ''' new DemoTests for each test, so each test starts on a freshly made form.
    ''' </summary>
    Private ReadOnly demo As frmDemo

    Public Sub New()
        demo = My.MyProject.Forms.frmDemo
        ' Showing the form opens a modal window that blocks Show until it closes, so the timer
        ' closes it unanswered and the constructor can return.
        WhileModal(Sub() demo.Show(), Sub(box) box.Close())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is disposed as well as closed so that the default instance makes a new form on
        ' its next use instead of handing back this one.
        demo.Close()
        demo.Dispose()
    End Sub

    ''' <summary>Runs show, and answers the first modal window that it opens with answer.</summary>
    Private Shared Sub WhileModal(ByVal show As Action, ByVal answer As Action(Of Form))
        ' A WinForms Timer ticks on the UI thread, so it can only fire while a message loop runs;
        ' the loop of the modal window is what lets it tick while show() is blocked.
        Using clock As New Timer With {.Interval = 50}
            AddHandler clock.Tick, Sub()
                                       ' The last open modal form is the most recently opened one;
                                       ' if show() opens none, nothing is answered and the timer
                                       ' is disposed when show() returns.
                                       Dim box As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                                       If box IsNot Nothing Then
                                           ' The timer stops before answering so that a later tick
                                           ' cannot answer the same box again while it closes, or
                                           ' answer another modal window that the answer opens.
                                           clock.Stop()
                                           answer(box)
                                       End If
                                   End Sub
            clock.Start()
            show()
        End Using
    End Sub

    <Fact>
    Public Sub TypingTheTextReachesThePreview()
        ' Setting Text raises TextChanged, and the test expects the form to pass the text to the
        ' preview control at once.
        demo.txtBarcodeText.Text = "HELLO 42"
        Assert.Equal("HELLO 42", demo.MstBarcode1.Text)
    End Sub

    <Fact>
    Public Sub ChoosingATypeSetsTheCodeTypeAndKeepsTheText()
        demo.txtBarcodeText.Text = "123456"
        ' Index 10 is expected to select Code128C in both the combo text and the control, while
        ' the text set earlier stays unchanged.
        demo.cboBarcodeType.SelectedIndex = 10
        Assert.Equal(BaiqiSoft.BarcodeControl.CodeType.Code128C, demo.MstBarcode1.CodeType)
        Assert.Equal("Code128C", demo.cboBarcodeType.Text)
        Assert.Equal("123456", demo.MstBarcode1.Text)
    End Sub

    <Fact>
    Public Sub EachTypeDrawsItsBarcodeAndAWrongTextDrawsAMessage()
        ' One sample text per combo index, 35 in all, matching the item count that StartTests
        ' expects; each text is chosen to suit the type at its index.
        Dim fitting() As String = {"123456789012", "1234567", "CODE39", "Code39", "CODE93", "Code93", "123456", "Code128", "CODE128", "Code128", "123456", "123-45", "12345678901", "0123456", "123456", "123456", "(01)12345678901231", "(01)12345678901231", "PDF417", "QR", "Aztec", "DM", "1234567890123", "978316148410", "123456", "123456", "Telepen", "12345", "1234", "(01)12345678901231", "(01)12345678901231", "12345", "12345", "1234567890123", "12345678901234567"}
        For i As Integer = 0 To fitting.Length - 1
            demo.cboBarcodeType.SelectedIndex = i
            ' The type is set before the text so that each text is checked under its own type; a
            ' column with more than 40 dark pixels counts as a drawn bar.
            demo.txtBarcodeText.Text = fitting(i)
            ' Micro PDF417 is not drawn: its note stands in the preview.
            Assert.True((TallestMark() > 40) = (demo.cboBarcodeType.Text <> "Micro PDF417"), demo.cboBarcodeType.Text)
        Next
        ' Under index 0 the empty, alphabetic and five-digit texts are expected to be rejected:
        ' something dark is drawn (at least 1 pixel), but no column reaches bar height.
        demo.cboBarcodeType.SelectedIndex = 0
        For Each wrong As String In {"", "ABC", "12345"}
            demo.txtBarcodeText.Text = wrong
            Assert.InRange(TallestMark(), 1, 40)
        Next
    End Sub

    ''' <summary>The most dark pixels in one column of the preview: a bar is tall, a line of text is not.</summary>
    Private Function TallestMark() As Integer
        ' The bitmap has the control's size, and DrawToBitmap renders the control as it would
        ' appear on screen.
        Using image As New Bitmap(demo.MstBarcode1.Width, demo.MstBarcode1.Height)
            demo.MstBarcode1.DrawToBitmap(image, demo.MstBarcode1.ClientRectangle)
            ' For each column x this counts the pixels with brightness below 0.5 and takes the
            ' largest count; for example, a bar 60 pixels tall gives 60, while a line of text
            ' gives only its glyph height. Max throws on a control of zero width.
            Return Enumerable.Range(0, image.Width).Max(Function(x) Enumerable.Range(0, image.Height).Count(Function(y) image.GetPixel(x, y).GetBrightness() < 0.5))
        End Using
    End Function

    <Fact>
    Public Sub RotateAndAlignmentItemsSetTheValueAndTheButtonImage()
        demo.bt_Degree270.PerformClick()
        Assert.Equal(BaiqiSoft.BarcodeControl.Rotate.Degree270, demo.MstBarcode1.Rotate)
        ' Assert.Same requires the drop-down button to take the chosen item's own Image object.
        Assert.Same(demo.bt_Degree270.Image, demo.bt_Rotate.Image)
        demo.bt_TopExpand.PerformClick()
        Assert.Equal(BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopExpand, demo.MstBarcode1.TextAlignment)
        Assert.Same(demo.bt_TopExpand.Image, demo.bt_TextAlign.Image)
        demo.bt_BottomRight.PerformClick()
        Assert.Equal(BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomRight, demo.MstBarcode1.TextAlignment)
        Assert.Same(demo.bt_BottomRight.Image, demo.bt_TextAlign.Image)
    End Sub

    <Fact>
    Public Sub OptionButtonsToggleTheirProperties()
        ' The states are recorded first, so the test holds for any defaults; each button is
        ' expected to invert its property exactly once.
        Dim before() As Boolean = {demo.MstBarcode1.CheckSum, demo.MstBarcode1.ShowText, demo.MstBarcode1.ShowIndicator, demo.MstBarcode1.ShowStartStopChar}
        demo.bt_CheckSum.PerformClick()
        demo.bt_ShowText.PerformClick()
        demo.bt_ShowIndicator.PerformClick()
        demo.bt_ShowStartStopChar.PerformClick()
        ' Assert.Equal compares the two sequences element by element, in order.
        Assert.Equal(before.Select(Function(b) Not b), {demo.MstBarcode1.CheckSum, demo.MstBarcode1.ShowText, demo.MstBarcode1.ShowIndicator, demo.MstBarcode1.ShowStartStopChar})
    End Sub

    <Fact>
    Public Sub SupplementBarSetsTypeTextAndGaps()
        ' Index 2 is expected to select Digits5. "12px" must yield 12 from its leading number, and
        ' an empty gap must yield 0.
        demo.cboSupplementType.SelectedIndex = 2
        demo.txtSupplement.Text = "54321"
        demo.txtLeftGap.Text = "12px"
        demo.txtTopGap.Text = ""
        Assert.Equal(BaiqiSoft.BarcodeControl.SupplementType.Digits5, demo.MstBarcode1.SupplementType)
        Assert.Equal("54321", demo.MstBarcode1.SupplementText)
        Assert.Equal(12.0F, demo.MstBarcode1.SupplementLeftGap)
        Assert.Equal(0.0F, demo.MstBarcode1.SupplementTopGap)
    End Sub

    <Fact>
    Public Sub FontBarGuardsTheSizeAndTheTrialKeepsTheFont()
        ' The Font reference is kept so that Assert.Same can show that no new Font was assigned
        ' after changes to the name, the size and bold. The invalid sizes "abc" and "0" must not
        ' throw.
        Dim font As Font = demo.MstBarcode1.Font
        demo.cboFontName.SelectedIndex = 0
        demo.cboFontSize.Text = "abc"
        demo.cboFontSize.Text = "0"
        demo.cboFontSize.Text = "24"
        demo.bt_FontBold.PerformClick()
        Assert.Same(font, demo.MstBarcode1.Font)
    End Sub

    <Fact>
    Public Sub ResizingTheWindowResizesTheFrameAndThePreview()
        ' The window grows by 120 x 60. The frame must grow by the same amount, fill the client
        ' width and end at the status bar. The preview is inset by 5 pixels on each side, so a
        ' frame 400 wide gives a preview 390 wide at x = 5.
        Dim frame As Size = demo.picFrame.Size
        demo.Size = New Size(demo.Width + 120, demo.Height + 60)
        Assert.Equal(frame + New Size(120, 60), demo.picFrame.Size)
        Assert.Equal(demo.ClientRectangle.Width, demo.picFrame.Width)
        Assert.Equal(demo.StatusBar.Top, demo.picFrame.Bottom)
        Assert.Equal(New Rectangle(5, demo.picFrame.Top + 5, demo.picFrame.Width - 10, demo.picFrame.Height - 10), demo.MstBarcode1.Bounds)
    End Sub

    <Fact>
    Public Sub LayoutDialogAppliesOnOkAndChangesNothingOnCancel()
        ' Assigned inside the answer lambda and read only after WhileModal returns.
        Dim opened As Decimal
        WhileModal(Sub() demo.bt_Layout.PerformClick(), Sub(box)
                                                             Dim layout As frmLayout = CType(box, frmLayout)
                                                             layout.numBarcodeWidth.Value = 300
                                                             layout.btnOK.PerformClick()
                                                         End Sub)
        ' Only the width changed, so the height in the status text stays at 100.
        Assert.Equal("Barcode Size: 300 x 100", demo.sb_Barcode.Text)
        WhileModal(Sub() demo.bt_Layout.PerformClick(), Sub(box)
                                                             Dim layout As frmLayout = CType(box, frmLayout)
                                                             ' Reading the width on reopening shows that the
                                                             ' dialog starts from the applied 300; setting 50 and
                                                             ' then cancelling must leave the status text as it
                                                             ' was.
                                                             opened = layout.numBarcodeWidth.Value
                                                             layout.numBarcodeWidth.Value = 50
                                                             layout.btnCancel.PerformClick()
                                                         End Sub)
        Assert.Equal(300D, opened)
        Assert.Equal("Barcode Size: 300 x 100", demo.sb_Barcode.Text)
    End Sub

    <Fact>
    Public Sub ClassSampleDrawsTheChosenBarcode()
        Dim picture As Bitmap = Nothing
        WhileModal(Sub() demo.btnDllSample.PerformClick(), Sub(box)
                                                                Dim sample As frmDllSample = CType(box, frmDllSample)
                                                                sample.cboBarcodeType.SelectedIndex = 1
                                                                sample.txtBarcodeText.Text = "1234567"
                                                                sample.btnCreate.PerformClick()
                                                                ' The image is taken before the dialog is closed and
                                                                ' is examined afterwards.
                                                                picture = CType(sample.picBarcode.Image, Bitmap)
                                                                sample.Close()
                                                            End Sub)
        ' Row y = 50 is sampled across the full width; both near-black (below 0.2) and near-white
        ' (above 0.8) pixels show bars and gaps.
        Dim shades = From x In Enumerable.Range(0, picture.Width) Select picture.GetPixel(x, 50).GetBrightness()
        Assert.Contains(shades, Function(b) b < 0.2)
        Assert.Contains(shades, Function(b) b > 0.8)
    End Sub
End Class
