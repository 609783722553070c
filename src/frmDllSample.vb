Friend Class frmDllSample

    Private Sub frmDllSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list holds the CodeType names in the enum's order, so its position casts to CodeType.
        If cboBarcodeType.Items.Count = 0 Then cboBarcodeType.Items.AddRange([Enum].GetNames(GetType(BaiqiSoft.BarcodeControl.CodeType)))
        cboBarcodeType.SelectedIndex = BaiqiSoft.BarcodeControl.CodeType.QRCode
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        ' The barcode is made as a class in code and never placed on a form: it is drawn into a
        ' bitmap, which the picture box shows.
        Using barcode As New BaiqiSoft.BarcodeControl.MstBarcode()
            barcode.CodeType = CType(cboBarcodeType.SelectedIndex, BaiqiSoft.BarcodeControl.CodeType)
            barcode.Text = txtBarcodeText.Text
            barcode.Size = picBarcode.ClientSize
            Dim image As New Bitmap(barcode.Width, barcode.Height)
            barcode.DrawToBitmap(image, barcode.ClientRectangle)
            picBarcode.Image = image
        End Using
    End Sub
End Class
