<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLayout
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
        Me.lblBarcodeWidth = New System.Windows.Forms.Label()
        Me.numBarcodeWidth = New System.Windows.Forms.NumericUpDown()
        Me.lblBarcodeHeight = New System.Windows.Forms.Label()
        Me.numBarcodeHeight = New System.Windows.Forms.NumericUpDown()
        Me.lblMarginLeft = New System.Windows.Forms.Label()
        Me.numMarginLeft = New System.Windows.Forms.NumericUpDown()
        Me.lblMarginTop = New System.Windows.Forms.Label()
        Me.numMarginTop = New System.Windows.Forms.NumericUpDown()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.numBarcodeWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBarcodeHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblBarcodeWidth
        '
        Me.lblBarcodeWidth.Location = New System.Drawing.Point(12, 15)
        Me.lblBarcodeWidth.Name = "lblBarcodeWidth"
        Me.lblBarcodeWidth.Size = New System.Drawing.Size(100, 20)
        Me.lblBarcodeWidth.Text = "BarcodeWidth"
        '
        'numBarcodeWidth
        '
        Me.numBarcodeWidth.DecimalPlaces = 1
        Me.numBarcodeWidth.Location = New System.Drawing.Point(118, 12)
        Me.numBarcodeWidth.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numBarcodeWidth.Name = "numBarcodeWidth"
        Me.numBarcodeWidth.Size = New System.Drawing.Size(90, 21)
        Me.numBarcodeWidth.TabIndex = 0
        '
        'lblBarcodeHeight
        '
        Me.lblBarcodeHeight.Location = New System.Drawing.Point(12, 42)
        Me.lblBarcodeHeight.Name = "lblBarcodeHeight"
        Me.lblBarcodeHeight.Size = New System.Drawing.Size(100, 20)
        Me.lblBarcodeHeight.Text = "BarcodeHeight"
        '
        'numBarcodeHeight
        '
        Me.numBarcodeHeight.DecimalPlaces = 1
        Me.numBarcodeHeight.Location = New System.Drawing.Point(118, 39)
        Me.numBarcodeHeight.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numBarcodeHeight.Name = "numBarcodeHeight"
        Me.numBarcodeHeight.Size = New System.Drawing.Size(90, 21)
        Me.numBarcodeHeight.TabIndex = 1
        '
        'lblMarginLeft
        '
        Me.lblMarginLeft.Location = New System.Drawing.Point(12, 69)
        Me.lblMarginLeft.Name = "lblMarginLeft"
        Me.lblMarginLeft.Size = New System.Drawing.Size(100, 20)
        Me.lblMarginLeft.Text = "MarginLeft"
        '
        'numMarginLeft
        '
        Me.numMarginLeft.DecimalPlaces = 1
        Me.numMarginLeft.Location = New System.Drawing.Point(118, 66)
        Me.numMarginLeft.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numMarginLeft.Name = "numMarginLeft"
        Me.numMarginLeft.Size = New System.Drawing.Size(90, 21)
        Me.numMarginLeft.TabIndex = 2
        '
        'lblMarginTop
        '
        Me.lblMarginTop.Location = New System.Drawing.Point(12, 96)
        Me.lblMarginTop.Name = "lblMarginTop"
        Me.lblMarginTop.Size = New System.Drawing.Size(100, 20)
        Me.lblMarginTop.Text = "MarginTop"
        '
        'numMarginTop
        '
        Me.numMarginTop.DecimalPlaces = 1
        Me.numMarginTop.Location = New System.Drawing.Point(118, 93)
        Me.numMarginTop.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numMarginTop.Name = "numMarginTop"
        Me.numMarginTop.Size = New System.Drawing.Size(90, 21)
        Me.numMarginTop.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(52, 128)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(133, 128)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmLayout
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(222, 165)
        Me.Controls.Add(Me.lblBarcodeWidth)
        Me.Controls.Add(Me.numBarcodeWidth)
        Me.Controls.Add(Me.lblBarcodeHeight)
        Me.Controls.Add(Me.numBarcodeHeight)
        Me.Controls.Add(Me.lblMarginLeft)
        Me.Controls.Add(Me.numMarginLeft)
        Me.Controls.Add(Me.lblMarginTop)
        Me.Controls.Add(Me.numMarginTop)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLayout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Layout"
        CType(Me.numBarcodeWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBarcodeHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBarcodeWidth As System.Windows.Forms.Label
    Friend WithEvents numBarcodeWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBarcodeHeight As System.Windows.Forms.Label
    Friend WithEvents numBarcodeHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMarginLeft As System.Windows.Forms.Label
    Friend WithEvents numMarginLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMarginTop As System.Windows.Forms.Label
    Friend WithEvents numMarginTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
