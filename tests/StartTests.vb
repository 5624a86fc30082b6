Public Class StartTests

    <Fact>
    Public Sub LoadSetsVersionLabelAndAppliesInstallFlags()
        Ui.Run(Sub()
                   Dim form = Global.App.My.MyProject.Forms.MainForm
                   Try
                       form.Show()
                       Assert.StartsWith("Version: ", form.Label159.Text)
                       Assert.EndsWith(" - Version " & form.Label159.Text.Substring(9), form.Text)
                       Assert.True(form.TextBox36.Visible)
                       Assert.Equal(Path.GetDirectoryName(GetType(Global.App.MainForm).Assembly.Location) & "\Data\", Global.App.MainForm.UserPath)
                   Finally
                       form.Dispose()
                   End Try
               End Sub)
    End Sub

End Class
