Public Class Form2

    Private Sub ShowVersion(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = Application.ProductName & vbNewLine & "Version: " & Application.ProductVersion
    End Sub

End Class
