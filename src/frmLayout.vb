''' <summary>
''' Edits frmDemo.MstBarcode1's bar width, bar height and left and top margins: the load copies them
''' into four numeric boxes, and OK writes the boxes back and sets the OK result.
''' </summary>
Friend Class frmLayout

    Private Sub frmLayout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each box opens on the preview's current value.
        numBarcodeWidth.Value = frmDemo.MstBarcode1.BarcodeWidth
        numBarcodeHeight.Value = frmDemo.MstBarcode1.BarcodeHeight
        numMarginLeft.Value = frmDemo.MstBarcode1.MarginLeft
        numMarginTop.Value = frmDemo.MstBarcode1.MarginTop
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        frmDemo.MstBarcode1.BarcodeWidth = numBarcodeWidth.Value
        frmDemo.MstBarcode1.BarcodeHeight = numBarcodeHeight.Value
        frmDemo.MstBarcode1.MarginLeft = numMarginLeft.Value
        frmDemo.MstBarcode1.MarginTop = numMarginTop.Value
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
