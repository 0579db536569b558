''' <summary>
''' On load, fills Label1 with the product name followed by the full version string.
''' </summary>
Public Class Version1

    Private Sub Version1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.ProductName & "  Version " & My.Application.Info.Version.ToString()
    End Sub
End Class
