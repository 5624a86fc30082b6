Public Class Form17

    Private Sub ContinueTransfer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form3.Show()
        Me.Close()
    End Sub

End Class
