<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDemo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDemo))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mm_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.mm_Help_HelpOnline = New System.Windows.Forms.ToolStripMenuItem()
        Me.mm_Help_CheckUpdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.mm_Help_PurchaseNow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mm_Help_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.sb_Ready = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sb_Barcode = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolBar = New System.Windows.Forms.ToolStrip()
        Me.txtBarcodeText = New System.Windows.Forms.ToolStripTextBox()
        Me.cboBarcodeType = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.bt_Rotate = New System.Windows.Forms.ToolStripDropDownButton()
        Me.bt_None = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_Degree90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_Degree180 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_Degree270 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_CheckSum = New System.Windows.Forms.ToolStripButton()
        Me.bt_ShowText = New System.Windows.Forms.ToolStripButton()
        Me.bt_ShowIndicator = New System.Windows.Forms.ToolStripButton()
        Me.bt_ShowStartStopChar = New System.Windows.Forms.ToolStripButton()
        Me.bt_TextAlign = New System.Windows.Forms.ToolStripDropDownButton()
        Me.bt_TopLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_TopCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_TopRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_TopExpand = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_BottomLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_BottomCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_BottomRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_BottomExpand = New System.Windows.Forms.ToolStripMenuItem()
        Me.bt_Layout = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.bt_BackColor = New System.Windows.Forms.ToolStripButton()
        Me.bt_ForeColor = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolBarFont = New System.Windows.Forms.ToolStrip()
        Me.cboFontName = New System.Windows.Forms.ToolStripComboBox()
        Me.cboFontSize = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.bt_FontBold = New System.Windows.Forms.ToolStripButton()
        Me.bt_FontItalic = New System.Windows.Forms.ToolStripButton()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.toolbarSupplement = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cboSupplementType = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSupplement = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.txtLeftGap = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.txtTopGap = New System.Windows.Forms.ToolStripTextBox()
        Me.MstBarcode1 = New BaiqiSoft.BarcodeControl.MstBarcode()
        Me.picFrame = New System.Windows.Forms.PictureBox()
        Me.btnDllSample = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.ToolBar.SuspendLayout()
        Me.ToolBarFont.SuspendLayout()
        Me.toolbarSupplement.SuspendLayout()
        CType(Me.picFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mm_Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(635, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mm_Help
        '
        Me.mm_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mm_Help_HelpOnline, Me.mm_Help_CheckUpdates, Me.mm_Help_PurchaseNow, Me.ToolStripSeparator3, Me.mm_Help_About})
        Me.mm_Help.Name = "mm_Help"
        Me.mm_Help.Size = New System.Drawing.Size(47, 21)
        Me.mm_Help.Text = "&Help"
        '
        'mm_Help_HelpOnline
        '
        Me.mm_Help_HelpOnline.Name = "mm_Help_HelpOnline"
        Me.mm_Help_HelpOnline.Size = New System.Drawing.Size(185, 22)
        Me.mm_Help_HelpOnline.Text = "Help Online"
        '
        'mm_Help_CheckUpdates
        '
        Me.mm_Help_CheckUpdates.Name = "mm_Help_CheckUpdates"
        Me.mm_Help_CheckUpdates.Size = New System.Drawing.Size(185, 22)
        Me.mm_Help_CheckUpdates.Text = "Check for Updates"
        '
        'mm_Help_PurchaseNow
        '
        Me.mm_Help_PurchaseNow.Name = "mm_Help_PurchaseNow"
        Me.mm_Help_PurchaseNow.Size = New System.Drawing.Size(185, 22)
        Me.mm_Help_PurchaseNow.Text = "Purchase Now"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(182, 6)
        '
        'mm_Help_About
        '
        Me.mm_Help_About.Name = "mm_Help_About"
        Me.mm_Help_About.Size = New System.Drawing.Size(185, 22)
        Me.mm_Help_About.Text = "About..."
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sb_Ready, Me.sb_Barcode})
        Me.StatusBar.Location = New System.Drawing.Point(0, 368)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(635, 25)
        Me.StatusBar.TabIndex = 1
        Me.StatusBar.Text = "StatusStrip1"
        '
        'sb_Ready
        '
        Me.sb_Ready.AutoSize = False
        Me.sb_Ready.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.sb_Ready.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.sb_Ready.Font = New System.Drawing.Font("SimSun", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.sb_Ready.Margin = New System.Windows.Forms.Padding(0)
        Me.sb_Ready.Name = "sb_Ready"
        Me.sb_Ready.Size = New System.Drawing.Size(100, 25)
        Me.sb_Ready.Text = "Ready"
        Me.sb_Ready.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sb_Barcode
        '
        Me.sb_Barcode.AutoSize = False
        Me.sb_Barcode.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.sb_Barcode.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.sb_Barcode.Font = New System.Drawing.Font("SimSun", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.sb_Barcode.Margin = New System.Windows.Forms.Padding(0)
        Me.sb_Barcode.Name = "sb_Barcode"
        Me.sb_Barcode.Size = New System.Drawing.Size(520, 25)
        Me.sb_Barcode.Spring = True
        Me.sb_Barcode.Text = "Barcode:"
        Me.sb_Barcode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolBar
        '
        Me.ToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtBarcodeText, Me.cboBarcodeType, Me.ToolStripSeparator1, Me.bt_Rotate, Me.bt_CheckSum, Me.bt_ShowText, Me.bt_ShowIndicator, Me.bt_ShowStartStopChar, Me.bt_TextAlign, Me.bt_Layout, Me.ToolStripSeparator2, Me.bt_BackColor, Me.bt_ForeColor})
        Me.ToolBar.Location = New System.Drawing.Point(0, 25)
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolBar.Size = New System.Drawing.Size(635, 26)
        Me.ToolBar.TabIndex = 2
        Me.ToolBar.Text = "ToolStrip1"
        '
        'txtBarcodeText
        '
        Me.txtBarcodeText.Font = New System.Drawing.Font("SimSun", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtBarcodeText.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.txtBarcodeText.Name = "txtBarcodeText"
        Me.txtBarcodeText.Size = New System.Drawing.Size(150, 22)
        '
        'cboBarcodeType
        '
        Me.cboBarcodeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarcodeType.Font = New System.Drawing.Font("SimSun", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cboBarcodeType.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.cboBarcodeType.Name = "cboBarcodeType"
        Me.cboBarcodeType.Size = New System.Drawing.Size(150, 22)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 26)
        '
        'bt_Rotate
        '
        Me.bt_Rotate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Rotate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_None, Me.bt_Degree90, Me.bt_Degree180, Me.bt_Degree270})
        Me.bt_Rotate.Image = CType(resources.GetObject("bt_Rotate.Image"), System.Drawing.Image)
        Me.bt_Rotate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Rotate.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_Rotate.Name = "bt_Rotate"
        Me.bt_Rotate.Size = New System.Drawing.Size(29, 23)
        Me.bt_Rotate.Text = "Rotate"
        '
        'bt_None
        '
        Me.bt_None.Image = CType(resources.GetObject("bt_None.Image"), System.Drawing.Image)
        Me.bt_None.Name = "bt_None"
        Me.bt_None.Size = New System.Drawing.Size(160, 22)
        Me.bt_None.Text = "0 - None"
        '
        'bt_Degree90
        '
        Me.bt_Degree90.Image = CType(resources.GetObject("bt_Degree90.Image"), System.Drawing.Image)
        Me.bt_Degree90.Name = "bt_Degree90"
        Me.bt_Degree90.Size = New System.Drawing.Size(160, 22)
        Me.bt_Degree90.Text = "1 - Degree90"
        '
        'bt_Degree180
        '
        Me.bt_Degree180.Image = CType(resources.GetObject("bt_Degree180.Image"), System.Drawing.Image)
        Me.bt_Degree180.Name = "bt_Degree180"
        Me.bt_Degree180.Size = New System.Drawing.Size(160, 22)
        Me.bt_Degree180.Text = "2 - Degree180"
        '
        'bt_Degree270
        '
        Me.bt_Degree270.Image = CType(resources.GetObject("bt_Degree270.Image"), System.Drawing.Image)
        Me.bt_Degree270.Name = "bt_Degree270"
        Me.bt_Degree270.Size = New System.Drawing.Size(160, 22)
        Me.bt_Degree270.Text = "3 - Degree270"
        '
        'bt_CheckSum
        '
        Me.bt_CheckSum.CheckOnClick = True
        Me.bt_CheckSum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_CheckSum.Image = CType(resources.GetObject("bt_CheckSum.Image"), System.Drawing.Image)
        Me.bt_CheckSum.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_CheckSum.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_CheckSum.Name = "bt_CheckSum"
        Me.bt_CheckSum.Size = New System.Drawing.Size(23, 23)
        Me.bt_CheckSum.Text = "CheckSum"
        Me.bt_CheckSum.ToolTipText = "CheckSum"
        '
        'bt_ShowText
        '
        Me.bt_ShowText.CheckOnClick = True
        Me.bt_ShowText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_ShowText.Image = CType(resources.GetObject("bt_ShowText.Image"), System.Drawing.Image)
        Me.bt_ShowText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_ShowText.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_ShowText.Name = "bt_ShowText"
        Me.bt_ShowText.Size = New System.Drawing.Size(23, 23)
        Me.bt_ShowText.Text = "ShowText"
        Me.bt_ShowText.ToolTipText = "ShowText"
        '
        'bt_ShowIndicator
        '
        Me.bt_ShowIndicator.CheckOnClick = True
        Me.bt_ShowIndicator.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_ShowIndicator.Image = CType(resources.GetObject("bt_ShowIndicator.Image"), System.Drawing.Image)
        Me.bt_ShowIndicator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_ShowIndicator.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_ShowIndicator.Name = "bt_ShowIndicator"
        Me.bt_ShowIndicator.Size = New System.Drawing.Size(23, 23)
        Me.bt_ShowIndicator.Text = "Show Indicator"
        '
        'bt_ShowStartStopChar
        '
        Me.bt_ShowStartStopChar.CheckOnClick = True
        Me.bt_ShowStartStopChar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_ShowStartStopChar.Image = CType(resources.GetObject("bt_ShowStartStopChar.Image"), System.Drawing.Image)
        Me.bt_ShowStartStopChar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_ShowStartStopChar.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_ShowStartStopChar.Name = "bt_ShowStartStopChar"
        Me.bt_ShowStartStopChar.Size = New System.Drawing.Size(23, 23)
        Me.bt_ShowStartStopChar.Text = "Show Start Stop Char"
        '
        'bt_TextAlign
        '
        Me.bt_TextAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_TextAlign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bt_TopLeft, Me.bt_TopCenter, Me.bt_TopRight, Me.bt_TopExpand, Me.bt_BottomLeft, Me.bt_BottomCenter, Me.bt_BottomRight, Me.bt_BottomExpand})
        Me.bt_TextAlign.Image = CType(resources.GetObject("bt_TextAlign.Image"), System.Drawing.Image)
        Me.bt_TextAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_TextAlign.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_TextAlign.Name = "bt_TextAlign"
        Me.bt_TextAlign.Size = New System.Drawing.Size(29, 23)
        Me.bt_TextAlign.Text = "BarcodeTextAlign"
        '
        'bt_TopLeft
        '
        Me.bt_TopLeft.Image = Global.My.Resources.Resources.TopLeft
        Me.bt_TopLeft.Name = "bt_TopLeft"
        Me.bt_TopLeft.Size = New System.Drawing.Size(177, 22)
        Me.bt_TopLeft.Text = "0 - TopLeft"
        '
        'bt_TopCenter
        '
        Me.bt_TopCenter.Image = Global.My.Resources.Resources.TopCenter
        Me.bt_TopCenter.Name = "bt_TopCenter"
        Me.bt_TopCenter.Size = New System.Drawing.Size(177, 22)
        Me.bt_TopCenter.Text = "1 - TopCenter"
        '
        'bt_TopRight
        '
        Me.bt_TopRight.Image = Global.My.Resources.Resources.TopRight
        Me.bt_TopRight.Name = "bt_TopRight"
        Me.bt_TopRight.Size = New System.Drawing.Size(177, 22)
        Me.bt_TopRight.Text = "2 - TopRight"
        '
        'bt_TopExpand
        '
        Me.bt_TopExpand.Image = CType(resources.GetObject("bt_TopExpand.Image"), System.Drawing.Image)
        Me.bt_TopExpand.Name = "bt_TopExpand"
        Me.bt_TopExpand.Size = New System.Drawing.Size(177, 22)
        Me.bt_TopExpand.Text = "3 - TopJustify"
        '
        'bt_BottomLeft
        '
        Me.bt_BottomLeft.Image = Global.My.Resources.Resources.BottomLeft
        Me.bt_BottomLeft.Name = "bt_BottomLeft"
        Me.bt_BottomLeft.Size = New System.Drawing.Size(177, 22)
        Me.bt_BottomLeft.Text = "4 - BottomLeft"
        '
        'bt_BottomCenter
        '
        Me.bt_BottomCenter.Image = Global.My.Resources.Resources.BottomCenter
        Me.bt_BottomCenter.Name = "bt_BottomCenter"
        Me.bt_BottomCenter.Size = New System.Drawing.Size(177, 22)
        Me.bt_BottomCenter.Text = "5 - BottomCenter"
        '
        'bt_BottomRight
        '
        Me.bt_BottomRight.Image = Global.My.Resources.Resources.BottomRight
        Me.bt_BottomRight.Name = "bt_BottomRight"
        Me.bt_BottomRight.Size = New System.Drawing.Size(177, 22)
        Me.bt_BottomRight.Text = "6 - BottomRight"
        '
        'bt_BottomExpand
        '
        Me.bt_BottomExpand.Image = CType(resources.GetObject("bt_BottomExpand.Image"), System.Drawing.Image)
        Me.bt_BottomExpand.Name = "bt_BottomExpand"
        Me.bt_BottomExpand.Size = New System.Drawing.Size(177, 22)
        Me.bt_BottomExpand.Text = "7 - BottomJustify"
        '
        'bt_Layout
        '
        Me.bt_Layout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_Layout.Image = CType(resources.GetObject("bt_Layout.Image"), System.Drawing.Image)
        Me.bt_Layout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_Layout.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_Layout.Name = "bt_Layout"
        Me.bt_Layout.Size = New System.Drawing.Size(23, 23)
        Me.bt_Layout.Text = "Layout"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
        '
        'bt_BackColor
        '
        Me.bt_BackColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_BackColor.Image = CType(resources.GetObject("bt_BackColor.Image"), System.Drawing.Image)
        Me.bt_BackColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_BackColor.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_BackColor.Name = "bt_BackColor"
        Me.bt_BackColor.Size = New System.Drawing.Size(23, 23)
        Me.bt_BackColor.Text = "BackColor"
        '
        'bt_ForeColor
        '
        Me.bt_ForeColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_ForeColor.Image = CType(resources.GetObject("bt_ForeColor.Image"), System.Drawing.Image)
        Me.bt_ForeColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_ForeColor.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_ForeColor.Name = "bt_ForeColor"
        Me.bt_ForeColor.Size = New System.Drawing.Size(23, 23)
        Me.bt_ForeColor.Text = "ForeColor"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolBarFont
        '
        Me.ToolBarFont.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cboFontName, Me.cboFontSize, Me.ToolStripSeparator9, Me.bt_FontBold, Me.bt_FontItalic})
        Me.ToolBarFont.Location = New System.Drawing.Point(0, 76)
        Me.ToolBarFont.Name = "ToolBarFont"
        Me.ToolBarFont.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolBarFont.Size = New System.Drawing.Size(635, 25)
        Me.ToolBarFont.TabIndex = 7
        Me.ToolBarFont.Text = "ToolStrip1"
        '
        'cboFontName
        '
        Me.cboFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFontName.Font = New System.Drawing.Font("SimSun", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cboFontName.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.cboFontName.Name = "cboFontName"
        Me.cboFontName.Size = New System.Drawing.Size(150, 21)
        '
        'cboFontSize
        '
        Me.cboFontSize.Font = New System.Drawing.Font("SimSun", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cboFontSize.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.cboFontSize.Name = "cboFontSize"
        Me.cboFontSize.Size = New System.Drawing.Size(75, 21)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'bt_FontBold
        '
        Me.bt_FontBold.CheckOnClick = True
        Me.bt_FontBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_FontBold.Image = CType(resources.GetObject("bt_FontBold.Image"), System.Drawing.Image)
        Me.bt_FontBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_FontBold.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_FontBold.Name = "bt_FontBold"
        Me.bt_FontBold.Size = New System.Drawing.Size(23, 22)
        Me.bt_FontBold.Text = "FontBold"
        '
        'bt_FontItalic
        '
        Me.bt_FontItalic.CheckOnClick = True
        Me.bt_FontItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bt_FontItalic.Image = CType(resources.GetObject("bt_FontItalic.Image"), System.Drawing.Image)
        Me.bt_FontItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bt_FontItalic.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.bt_FontItalic.Name = "bt_FontItalic"
        Me.bt_FontItalic.Size = New System.Drawing.Size(23, 22)
        Me.bt_FontItalic.Text = "FontItalic"
        '
        'toolbarSupplement
        '
        Me.toolbarSupplement.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.cboSupplementType, Me.ToolStripLabel2, Me.txtSupplement, Me.ToolStripLabel3, Me.txtLeftGap, Me.ToolStripLabel4, Me.txtTopGap})
        Me.toolbarSupplement.Location = New System.Drawing.Point(0, 51)
        Me.toolbarSupplement.Name = "toolbarSupplement"
        Me.toolbarSupplement.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.toolbarSupplement.Size = New System.Drawing.Size(635, 25)
        Me.toolbarSupplement.TabIndex = 9
        Me.toolbarSupplement.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripLabel1.Text = "SupplementType"
        '
        'cboSupplementType
        '
        Me.cboSupplementType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSupplementType.Items.AddRange(New Object() {"None", "Digits2", "Digits5"})
        Me.cboSupplementType.Name = "cboSupplementType"
        Me.cboSupplementType.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(101, 22)
        Me.ToolStripLabel2.Text = "SupplementText"
        '
        'txtSupplement
        '
        Me.txtSupplement.Name = "txtSupplement"
        Me.txtSupplement.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(53, 22)
        Me.ToolStripLabel3.Text = "LeftGap"
        '
        'txtLeftGap
        '
        Me.txtLeftGap.Name = "txtLeftGap"
        Me.txtLeftGap.Size = New System.Drawing.Size(50, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripLabel4.Text = "TopGap"
        '
        'txtTopGap
        '
        Me.txtTopGap.Name = "txtTopGap"
        Me.txtTopGap.Size = New System.Drawing.Size(50, 25)
        '
        'MstBarcode1
        '
        Me.MstBarcode1.BarcodeHeight = 100.0!
        Me.MstBarcode1.BarcodeWidth = 200.0!
        Me.MstBarcode1.CodeType = BaiqiSoft.BarcodeControl.CodeType.QRCode
        Me.MstBarcode1.FontSize = 10.0!
        Me.MstBarcode1.GuardHeight = 8.0!
        Me.MstBarcode1.LicenseKey = ""
        Me.MstBarcode1.Location = New System.Drawing.Point(9, 113)
        Me.MstBarcode1.MarginLeft = 10.0!
        Me.MstBarcode1.MarginTop = 10.0!
        Me.MstBarcode1.Name = "MstBarcode1"
        Me.MstBarcode1.PDF417ErrorCorrectionLevel = BaiqiSoft.BarcodeControl.PDF417ErrorCorrectionLevel.Level8
        Me.MstBarcode1.Size = New System.Drawing.Size(346, 157)
        Me.MstBarcode1.SupplementLeftGap = 10.0!
        Me.MstBarcode1.SupplementTopGap = 0.0!
        Me.MstBarcode1.TabIndex = 10
        '
        'picFrame
        '
        Me.picFrame.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.picFrame.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFrame.Location = New System.Drawing.Point(0, 105)
        Me.picFrame.Name = "picFrame"
        Me.picFrame.Size = New System.Drawing.Size(633, 266)
        Me.picFrame.TabIndex = 4
        Me.picFrame.TabStop = False
        '
        'btnDllSample
        '
        Me.btnDllSample.Location = New System.Drawing.Point(477, 313)
        Me.btnDllSample.Name = "btnDllSample"
        Me.btnDllSample.Size = New System.Drawing.Size(117, 31)
        Me.btnDllSample.TabIndex = 11
        Me.btnDllSample.Text = "Open Class Sample"
        Me.btnDllSample.UseVisualStyleBackColor = True
        '
        'frmDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 393)
        Me.Controls.Add(Me.btnDllSample)
        Me.Controls.Add(Me.MstBarcode1)
        Me.Controls.Add(Me.ToolBarFont)
        Me.Controls.Add(Me.toolbarSupplement)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.picFrame)
        Me.Controls.Add(Me.ToolBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmDemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BaiqiSoft Barcode Control for .NET"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ToolBar.ResumeLayout(False)
        Me.ToolBar.PerformLayout()
        Me.ToolBarFont.ResumeLayout(False)
        Me.ToolBarFont.PerformLayout()
        Me.toolbarSupplement.ResumeLayout(False)
        Me.toolbarSupplement.PerformLayout()
        CType(Me.picFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolBar As System.Windows.Forms.ToolStrip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents sb_Ready As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sb_Barcode As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtBarcodeText As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents cboBarcodeType As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bt_CheckSum As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_ShowText As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_Layout As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bt_BackColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_ForeColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents picFrame As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBarFont As System.Windows.Forms.ToolStrip
    Friend WithEvents cboFontName As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cboFontSize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bt_FontBold As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_FontItalic As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

    Friend WithEvents mm_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mm_Help_HelpOnline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mm_Help_CheckUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mm_Help_PurchaseNow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mm_Help_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_Rotate As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents bt_None As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_Degree90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_Degree180 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_Degree270 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_TextAlign As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents bt_TopLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_TopCenter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_TopRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_TopExpand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_BottomLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_BottomCenter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_BottomRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_BottomExpand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_ShowIndicator As System.Windows.Forms.ToolStripButton
    Friend WithEvents bt_ShowStartStopChar As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbarSupplement As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cboSupplementType As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtSupplement As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtLeftGap As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtTopGap As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents MstBarcode1 As BaiqiSoft.BarcodeControl.MstBarcode
    Friend WithEvents btnDllSample As System.Windows.Forms.Button

End Class
