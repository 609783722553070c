''' <summary>
''' A demo window that edits a barcode control's properties through toolbar buttons, combo boxes and
''' text boxes, and keeps those inputs in step with the control. On load it fills the lists, copies
''' the control's current settings into the inputs, lays out the window and writes the barcode size
''' to the status bar. After that, each input's event handler writes its value straight back to the
''' control. The six font handlers share one rule: rebuild the whole Font from the name box, the
''' size box and the bold and italic buttons, but only when the size is a positive number. Resizing
''' stretches a frame between the font toolbar and the status bar, with the barcode drawn inside it.
''' </summary>
Friend Class frmDemo

    ''' <summary>
    ''' Reads the control's current BarcodeWidth and BarcodeHeight and shows them as "W x H". It is
    ''' called after load and after the layout dialog closes, so the panel shows the size at that
    ''' moment.
    ''' </summary>
    Private Sub ResetStatusBar()
        StatusBar.Items("sb_Barcode").Text = ("Barcode Size: " & MstBarcode1.BarcodeWidth & " x " & MstBarcode1.BarcodeHeight)
    End Sub


    ''' <summary>
    ''' Order matters here because assigning an input's value fires its change handler, which writes
    ''' the value back to the control. The barcode text box is filled before the type index is set.
    ''' As a result, the type handler re-applies the control's own text and not an empty string.
    ''' </summary>
    Private Sub frmDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' initialize the CodeType comboBox
        cboBarcodeType.Items.Add("EAN/JAN-13")
        ' The order of these items is a contract. Their positions are cast directly to the code
        ' type enum, both on load and in the type handlers. Inserting, removing or reordering an
        ' entry selects a different symbology for every item after it.
        cboBarcodeType.Items.Add("EAN/JAN-8")
        cboBarcodeType.Items.Add("Code39")
        cboBarcodeType.Items.Add("Code39Extended")
        cboBarcodeType.Items.Add("Code93")
        cboBarcodeType.Items.Add("Code93Extended")
        cboBarcodeType.Items.Add("Codabar")
        cboBarcodeType.Items.Add("Code128 Auto")
        cboBarcodeType.Items.Add("Code128A")
        cboBarcodeType.Items.Add("Code128B")
        cboBarcodeType.Items.Add("Code128C")
        cboBarcodeType.Items.Add("Code11")
        cboBarcodeType.Items.Add("UPCA")
        cboBarcodeType.Items.Add("UPCE")
        cboBarcodeType.Items.Add("Standard2of5")
        cboBarcodeType.Items.Add("Interleaved2of5")
        cboBarcodeType.Items.Add("UCC/EAN-128")
        cboBarcodeType.Items.Add("GS1-128")
        cboBarcodeType.Items.Add("PDF 417")
        cboBarcodeType.Items.Add("QRCode")
        cboBarcodeType.Items.Add("Aztec")
        cboBarcodeType.Items.Add("DataMatrix")
        cboBarcodeType.Items.Add("ITF-14")
        cboBarcodeType.Items.Add("ISBN/ISMN/ISSN")
        cboBarcodeType.Items.Add("Industrial2of5")
        cboBarcodeType.Items.Add("MSI/Plessey")
        cboBarcodeType.Items.Add("Telepen")
        cboBarcodeType.Items.Add("Postnet")
        cboBarcodeType.Items.Add("Pharmacode")
        cboBarcodeType.Items.Add("GS1 DataMatrix")
        cboBarcodeType.Items.Add("GS1 QRCode")
        cboBarcodeType.Items.Add("Micro QRCode")
        cboBarcodeType.Items.Add("Micro PDF417")
        cboBarcodeType.Items.Add("UCC/EAN-14")
        cboBarcodeType.Items.Add("SSCC-18")

        ' initialize the FontName and FontSize ToolBar comboBoxes
        Dim fonts() As FontFamily
        ' Lists the installed font families so the name box offers only fonts present on this
        ' machine.
        Dim f As New System.Drawing.Text.InstalledFontCollection
        fonts = f.Families
        For i As Integer = 0 To fonts.Length - 1
            cboFontName.Items.Add(fonts(i).Name)
        Next
        ' Offers sizes 5 through 72 points as strings. The size handlers accept any positive
        ' numeric text, so typed values outside this list also work.
        For points As Integer = 5 To 72
            cboFontSize.Items.Add(CStr(points))
        Next

        ' set initial MstBarcode1 properties equal to the toolbar properties
        txtBarcodeText.Text = MstBarcode1.Text
        ' Assigning SelectedIndex raises SelectedIndexChanged, which writes the same type back to
        ' the control and re-applies the text box contents.
        cboBarcodeType.SelectedIndex = MstBarcode1.CodeType
        ' Sets the rotate dropdown's icon to the image of the item that matches the control's
        ' current angle. The rotate click handlers keep the same mapping.
        Select Case MstBarcode1.Rotate
            Case BaiqiSoft.BarcodeControl.Rotate.Degree0
                bt_Rotate.Image = bt_None.Image
            Case BaiqiSoft.BarcodeControl.Rotate.Degree90
                bt_Rotate.Image = bt_Degree90.Image
            Case BaiqiSoft.BarcodeControl.Rotate.Degree180
                bt_Rotate.Image = bt_Degree180.Image
            Case BaiqiSoft.BarcodeControl.Rotate.Degree270
                bt_Rotate.Image = bt_Degree270.Image
        End Select
        ' Setting Checked on these buttons does not raise their Click handlers, so these lines do
        ' not write to the control or rebuild the font.
        bt_CheckSum.Checked = MstBarcode1.CheckSum
        bt_ShowText.Checked = MstBarcode1.ShowText
        ' Gives the alignment dropdown the image of the current alignment, using the same pairs as
        ' the alignment click handlers further down.
        Select Case MstBarcode1.TextAlignment
            Case BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopLeft
                bt_TextAlign.Image = bt_TopLeft.Image
            Case BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopCenter
                bt_TextAlign.Image = bt_TopCenter.Image
            Case BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopRight
                bt_TextAlign.Image = bt_TopRight.Image
            Case BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopExpand
                bt_TextAlign.Image = bt_TopExpand.Image
            Case BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomLeft
                bt_TextAlign.Image = bt_BottomLeft.Image
            Case BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomCenter
                bt_TextAlign.Image = bt_BottomCenter.Image
            Case BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomRight
                bt_TextAlign.Image = bt_BottomRight.Image
            Case BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomExpand
                bt_TextAlign.Image = bt_BottomExpand.Image
        End Select
        ' Setting the name box's text fires its TextChanged handler. If the size box is still
        ' empty at that point, the guard there skips the rebuild. The next line then fills the
        ' size box and triggers a rebuild with the bold and italic buttons' current states.
        cboFontName.Text = MstBarcode1.FontName
        cboFontSize.Text = MstBarcode1.FontSize
        bt_FontBold.Checked = MstBarcode1.FontBold
        bt_FontItalic.Checked = MstBarcode1.FontItalic

        ' The supplement type is shown by enum name. Its change handler goes the other way and
        ' casts the list position back to the enum, so the list items must follow the enum order.
        cboSupplementType.Text = MstBarcode1.SupplementType.ToString
        txtSupplement.Text = MstBarcode1.SupplementText
        ' Each assignment fires the box's TextChanged handler, which parses the text with Val and
        ' writes the number back to the control.
        txtLeftGap.Text = MstBarcode1.SupplementLeftGap
        txtTopGap.Text = MstBarcode1.SupplementTopGap

        ResetStatusBar()
        ' simulate the form being resized, and resize the MstBarcode1 control
        frmDemo_Resize(Me, System.EventArgs.Empty)

        ' Shown after all controls are filled, so the message appears over a fully set-up window.
        MsgBox("The Font cannot be changed in the trial version.", MsgBoxStyle.Exclamation, "Warning")
    End Sub

    Private Sub frmDemo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' set the location and size of the picturebox container
        picFrame.Left = 0
        ' Fills the band between the bottom of the font toolbar and the top of the status bar. For
        ' example, a toolbar at Top 25 with Height 25 and a status bar at Top 400 give a frame Top
        ' of 50 and a Height of 350.
        picFrame.Top = ToolBarFont.Top + ToolBarFont.Height
        picFrame.Width = Me.ClientRectangle.Width
        picFrame.Height = StatusBar.Top - picFrame.Top

        ' set the location and size of the MstBarcode1 control
        ' note: add/subtract 5 pixels from the sides so every part of the control is visible
        MstBarcode1.Left = picFrame.Left + 5
        ' With the example frame, the barcode sits at Top 55 with Height 340, inset 5 pixels on
        ' each side. If the frame is narrower than 10 pixels, these sizes become zero or negative.
        MstBarcode1.Top = picFrame.Top + 5
        MstBarcode1.Width = picFrame.Width - 10
        MstBarcode1.Height = picFrame.Height - 10
    End Sub

    ' --------------------------------------------------------------------------------------------------------------- '
    ' TOOLBAR CONTROLS                                                                                                '
    ' --------------------------------------------------------------------------------------------------------------- '
    ' TEXT
    Private Sub txtBarcodeText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcodeText.TextChanged
        ' Copies every keystroke to the control immediately, so the barcode redraws as the user
        ' types.
        MstBarcode1.Text = txtBarcodeText.Text
    End Sub
    ' FONT
    Private Sub cboFontSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFontSize.SelectedIndexChanged
        ' AndAlso short-circuits, so Convert.ToSingle runs only after IsNumeric passes. Text such
        ' as "abc" never reaches the conversion, and "0" or a negative value fails the final test.
        ' The style starts at Regular and ORs in each checked flag, so bold plus italic gives Bold
        ' Or Italic.
        If cboFontName.Text.Length > 0 AndAlso cboFontSize.Text.Length > 0 AndAlso IsNumeric(cboFontSize.Text) AndAlso Convert.ToSingle(cboFontSize.Text) > 0 Then
            Dim newFontStyle As FontStyle = FontStyle.Regular
            If bt_FontBold.Checked Then newFontStyle = (newFontStyle Or FontStyle.Bold)
            If bt_FontItalic.Checked Then newFontStyle = (newFontStyle Or FontStyle.Italic)
            MstBarcode1.Font = New Font(cboFontName.Text, Convert.ToSingle(cboFontSize.Text), newFontStyle)
        End If
    End Sub
    Private Sub cboFontSize_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFontSize.TextChanged
        ' Same guard and construction as the handler above. It covers typed sizes as well as list
        ' picks, and the two handlers must be changed together to keep their behaviour alike.
        If cboFontName.Text.Length > 0 AndAlso cboFontSize.Text.Length > 0 AndAlso IsNumeric(cboFontSize.Text) AndAlso Convert.ToSingle(cboFontSize.Text) > 0 Then
            Dim newFontStyle As FontStyle = FontStyle.Regular
            If bt_FontBold.Checked Then newFontStyle = (newFontStyle Or FontStyle.Bold)
            If bt_FontItalic.Checked Then newFontStyle = (newFontStyle Or FontStyle.Italic)
            MstBarcode1.Font = New Font(cboFontName.Text, Convert.ToSingle(cboFontSize.Text), newFontStyle)
        End If
    End Sub
    Private Sub cboFontName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFontName.SelectedIndexChanged
        ' A font name change rebuilds the whole Font with the current size and style. Font objects
        ' cannot be modified in place, so any change means creating a new one.
        If cboFontName.Text.Length > 0 AndAlso cboFontSize.Text.Length > 0 AndAlso IsNumeric(cboFontSize.Text) AndAlso Convert.ToSingle(cboFontSize.Text) > 0 Then
            Dim newFontStyle As FontStyle = FontStyle.Regular
            If bt_FontBold.Checked Then newFontStyle = (newFontStyle Or FontStyle.Bold)
            If bt_FontItalic.Checked Then newFontStyle = (newFontStyle Or FontStyle.Italic)
            MstBarcode1.Font = New Font(cboFontName.Text, Convert.ToSingle(cboFontSize.Text), newFontStyle)
        End If
    End Sub
    Private Sub cboFontName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFontName.TextChanged
        ' Handles font names typed by hand. The Font constructor receives whatever name is typed
        ' here; only the size box is checked by the guard.
        If cboFontName.Text.Length > 0 AndAlso cboFontSize.Text.Length > 0 AndAlso IsNumeric(cboFontSize.Text) AndAlso Convert.ToSingle(cboFontSize.Text) > 0 Then
            Dim newFontStyle As FontStyle = FontStyle.Regular
            If bt_FontBold.Checked Then newFontStyle = (newFontStyle Or FontStyle.Bold)
            If bt_FontItalic.Checked Then newFontStyle = (newFontStyle Or FontStyle.Italic)
            MstBarcode1.Font = New Font(cboFontName.Text, Convert.ToSingle(cboFontSize.Text), newFontStyle)
        End If
    End Sub
    ' CODETYPE
    Private Sub cboBarcodeType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBarcodeType.SelectedIndexChanged
        ' The selected position becomes the enum value as is. When nothing is selected,
        ' SelectedIndex is -1 and passes through the cast unchanged. The text is then re-applied
        ' so that Text is set while the new type is in effect.
        MstBarcode1.CodeType = CType(cboBarcodeType.SelectedIndex, BaiqiSoft.BarcodeControl.CodeType)
        MstBarcode1.Text = txtBarcodeText.Text
    End Sub
    Private Sub cboBarcodeType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBarcodeType.TextChanged
        ' Mirrors the SelectedIndexChanged handler so that edits to the box's text also update the
        ' type.
        MstBarcode1.CodeType = CType(cboBarcodeType.SelectedIndex, BaiqiSoft.BarcodeControl.CodeType)
        MstBarcode1.Text = txtBarcodeText.Text
    End Sub
    ' FONTSTYLE
    Private Sub bt_FontBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_FontBold.Click
        ' The button's Checked state is read when Click fires, and the whole font is rebuilt from
        ' it. For example, bold checked and italic unchecked give Regular Or Bold, which is Bold.
        If cboFontName.Text.Length > 0 AndAlso cboFontSize.Text.Length > 0 AndAlso IsNumeric(cboFontSize.Text) AndAlso Convert.ToSingle(cboFontSize.Text) > 0 Then
            Dim newFontStyle As FontStyle = FontStyle.Regular
            If bt_FontBold.Checked Then newFontStyle = (newFontStyle Or FontStyle.Bold)
            If bt_FontItalic.Checked Then newFontStyle = (newFontStyle Or FontStyle.Italic)
            MstBarcode1.Font = New Font(cboFontName.Text, Convert.ToSingle(cboFontSize.Text), newFontStyle)
        End If
    End Sub
    Private Sub bt_FontItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_FontItalic.Click
        ' Same rebuild as the bold handler. Both style buttons are read every time, so toggling
        ' one keeps the state of the other.
        If cboFontName.Text.Length > 0 AndAlso cboFontSize.Text.Length > 0 AndAlso IsNumeric(cboFontSize.Text) AndAlso Convert.ToSingle(cboFontSize.Text) > 0 Then
            Dim newFontStyle As FontStyle = FontStyle.Regular
            If bt_FontBold.Checked Then newFontStyle = (newFontStyle Or FontStyle.Bold)
            If bt_FontItalic.Checked Then newFontStyle = (newFontStyle Or FontStyle.Italic)
            MstBarcode1.Font = New Font(cboFontName.Text, Convert.ToSingle(cboFontSize.Text), newFontStyle)
        End If
    End Sub
    ' CHECKSUM
    Private Sub bt_CheckSum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_CheckSum.Click
        ' Copies the toggle state to the control on each click, with no other checks.
        MstBarcode1.CheckSum = bt_CheckSum.Checked
    End Sub
    ' SHOWTEXT
    Private Sub bt_ShowText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_ShowText.Click
        MstBarcode1.ShowText = bt_ShowText.Checked
    End Sub
    ' SHOWINDICATOR
    Private Sub bt_ShowIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ShowIndicator.Click
        ' Unlike the checksum and show-text buttons, this toggle is not loaded from the control on
        ' load. The two agree only if their starting states already match.
        MstBarcode1.ShowIndicator = bt_ShowIndicator.Checked
    End Sub
    ' CHECKCHAR
    Private Sub bt_ShowStartStopChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ShowStartStopChar.Click
        ' Copies the toggle to ShowStartStopChar. Like the indicator button, this one is not
        ' synced from the control during load.
        MstBarcode1.ShowStartStopChar = bt_ShowStartStopChar.Checked
    End Sub


    ' TEXTALIGNMENT
    Private Sub bt_TopLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_TopLeft.Click
        ' Each alignment item sets the property and copies its own image onto the parent dropdown,
        ' which then shows the current choice.
        MstBarcode1.TextAlignment = BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopLeft
        bt_TextAlign.Image = bt_TopLeft.Image
    End Sub
    Private Sub bt_TopCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_TopCenter.Click
        MstBarcode1.TextAlignment = BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopCenter
        bt_TextAlign.Image = bt_TopCenter.Image
    End Sub
    Private Sub bt_TopRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_TopRight.Click
        MstBarcode1.TextAlignment = BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopRight
        bt_TextAlign.Image = bt_TopRight.Image
    End Sub
    Private Sub bt_TopExpand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_TopExpand.Click
        MstBarcode1.TextAlignment = BaiqiSoft.BarcodeControl.BarcodeTextAlign.TopExpand
        bt_TextAlign.Image = bt_TopExpand.Image
    End Sub
    Private Sub bt_BottomLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_BottomLeft.Click
        MstBarcode1.TextAlignment = BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomLeft
        bt_TextAlign.Image = bt_BottomLeft.Image
    End Sub
    Private Sub bt_BottomCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_BottomCenter.Click
        MstBarcode1.TextAlignment = BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomCenter
        bt_TextAlign.Image = bt_BottomCenter.Image
    End Sub
    Private Sub bt_BottomRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_BottomRight.Click
        MstBarcode1.TextAlignment = BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomRight
        bt_TextAlign.Image = bt_BottomRight.Image
    End Sub
    Private Sub bt_BottomExpand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_BottomExpand.Click
        MstBarcode1.TextAlignment = BaiqiSoft.BarcodeControl.BarcodeTextAlign.BottomExpand
        bt_TextAlign.Image = bt_BottomExpand.Image
    End Sub
    ' ROTATE
    Private Sub bt_None_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_None.Click
        ' Each rotate item sets the angle and copies its image onto the rotate dropdown, matching
        ' the mapping used on load.
        MstBarcode1.Rotate = BaiqiSoft.BarcodeControl.Rotate.Degree0
        bt_Rotate.Image = bt_None.Image
    End Sub
    Private Sub bt_Degree90_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_Degree90.Click
        MstBarcode1.Rotate = BaiqiSoft.BarcodeControl.Rotate.Degree90
        bt_Rotate.Image = bt_Degree90.Image
    End Sub
    Private Sub bt_Degree180_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_Degree180.Click
        MstBarcode1.Rotate = BaiqiSoft.BarcodeControl.Rotate.Degree180
        bt_Rotate.Image = bt_Degree180.Image
    End Sub
    Private Sub bt_Degree270_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_Degree270.Click
        MstBarcode1.Rotate = BaiqiSoft.BarcodeControl.Rotate.Degree270
        bt_Rotate.Image = bt_Degree270.Image
    End Sub
    ' COLORS
    Private Sub bt_BackColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_BackColor.Click
        ' The dialog is preset with the control's color. If the user cancels, the dialog keeps
        ' that color, so writing it back leaves the control unchanged.
        ColorDialog1.Color = MstBarcode1.BackColor
        ColorDialog1.ShowDialog()
        MstBarcode1.BackColor = ColorDialog1.Color
    End Sub
    Private Sub bt_ForeColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_ForeColor.Click
        ' Same preset-and-write-back pattern as the background color, applied to the foreground.
        ColorDialog1.Color = MstBarcode1.ForeColor
        ColorDialog1.ShowDialog()
        MstBarcode1.ForeColor = ColorDialog1.Color
    End Sub
    ' LAYOUT
    Private Sub bt_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Layout.Click
        ' The dialog is modal, so the status bar is refreshed only after it closes.
        frmLayout.ShowDialog()
        ResetStatusBar()
    End Sub

    ' --------------------------------------------------------------------------------------------------------------- '
    ' MENU ITEMS                                                                                                      '
    ' --------------------------------------------------------------------------------------------------------------- '
    ' HELP
    Private Sub mm_Help_HelpOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mm_Help_HelpOnline.Click
        ' Process.Start hands the address to the system's default handler, normally the browser.
        System.Diagnostics.Process.Start("http://www.vendor.example/help/mstbarcode")
    End Sub
    Private Sub mm_Help_CheckUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mm_Help_CheckUpdates.Click
        System.Diagnostics.Process.Start("http://www.vendor.example")
    End Sub
    Private Sub mm_Help_PurchaseNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mm_Help_PurchaseNow.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/purchase/")
    End Sub
    Private Sub mm_Help_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mm_Help_About.Click
        ' The control shows its own about box; nothing on this form is changed.
        MstBarcode1.AboutBox()
    End Sub

    Private Sub cboSupplementType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSupplementType.SelectedIndexChanged
        ' The list position is cast to the supplement enum, so the combo items must be in enum
        ' order.
        MstBarcode1.SupplementType = CType(cboSupplementType.SelectedIndex, BaiqiSoft.BarcodeControl.SupplementType)
    End Sub

    Private Sub txtSupplement_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSupplement.TextChanged
        MstBarcode1.SupplementText = txtSupplement.Text
    End Sub

    Private Sub txtLeftGap_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLeftGap.TextChanged
        ' Val reads the leading number and ignores the rest, so "12px" gives 12, while an empty or
        ' non-numeric box gives 0.
        MstBarcode1.SupplementLeftGap = Val(txtLeftGap.Text)
    End Sub

    Private Sub txtTopGap_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTopGap.TextChanged
        ' Same Val parsing as the left gap. Clearing the box sets the top gap to 0.
        MstBarcode1.SupplementTopGap = Val(txtTopGap.Text)
    End Sub

    Private Sub btnDllSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDllSample.Click
        ' Opens the other sample form modally; this window waits until it closes.
        frmDllSample.ShowDialog()
    End Sub
End Class
