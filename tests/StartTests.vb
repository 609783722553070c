''' <summary>The program's own start: My.Application makes frmDemo its main form.</summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensTheDemoWithItsTypesAndSize()
        ' These are filled by the tick handler and asserted after Run returns.
        Dim count As Integer, selected As String = Nothing, status As String = Nothing
        Using clock As New Timer With {.Interval = 50}
            AddHandler clock.Tick, Sub()
                                       ' ToArray takes a snapshot, because closing a form changes
                                       ' OpenForms; every modal window is closed on each tick.
                                       For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                           If open.Modal Then open.Close()
                                       Next
                                       Dim demo As frmDemo = My.MyProject.Forms.frmDemo
                                       If demo.Visible AndAlso Application.OpenForms.Count = 1 Then
                                           clock.Stop()
                                           count = demo.cboBarcodeType.Items.Count
                                           selected = demo.cboBarcodeType.Text
                                           status = demo.sb_Barcode.Text
                                           ' Closing the main form ends Application.Run, so the
                                           ' test continues.
                                           demo.Close()
                                       End If
                                   End Sub
            clock.Start()
            ' Run blocks in the program's own startup path until the tick handler closes frmDemo.
            My.MyProject.Application.Run(New String() {})
        End Using
        Assert.Equal(35, count)
        Assert.Equal("QRCode", selected)
        Assert.Equal("Barcode Size: 200 x 100", status)
    End Sub
End Class
