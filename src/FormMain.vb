Public Class FormMain

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings()
        UpdateLabelsFromLanguagesFile()
        StatusLabelCom.Image = My.Resources.DisconnectSmall
    End Sub

    Private Sub MenuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSettings.Click
        FormSettingsClass.ShowDialog()
    End Sub

    Private Sub MenuLanguages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuLanguages.Click
        FormLanguagesClass.ShowDialog()
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub

End Class
