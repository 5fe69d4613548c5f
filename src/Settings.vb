Public Class Settings
    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedItem = My.Settings.DefaultLanguage
    End Sub

    ' The main window takes the saved language at its next start.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.DefaultLanguage = ComboBox1.SelectedItem
        My.Settings.Save()
    End Sub
End Class
