''' <summary>
''' Handlers that pass the language window's buttons and combo to routines kept outside this class,
''' then refresh the captions.
''' </summary>
Public Class FormLanguages

    Private Sub bttAddLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttAddLanguage.Click
        AddLanguage()
    End Sub

    Private Sub bttDeleteLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttDeleteLanguage.Click
        DeleteLanguageFromDataGrid()
        UpdateLabelsFromDataGridLanguages()
    End Sub

    Private Sub bttSaveLanguages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttSaveLanguages.Click
        SaveLanguagesIntoFile()
        ' Captions are reloaded from the file only after it has been written, so these two calls
        ' must stay in this order.
        UpdateLabelsFromLanguagesFile()
    End Sub

    ' The chosen language becomes the current one, its texts go on the captions, and it is kept for the next start.
    Private Sub cmbLanguages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLanguages.SelectedIndexChanged
        ' brefresh_combovalue is the same flag FillComboLists raises while it fills combos. While
        ' the flag is set, or while nothing is selected (index -1), nothing is stored in stconfig
        ' or saved.
        If brefresh_combovalue Or cmbLanguages.SelectedIndex < 0 Then Exit Sub
        stconfig.slanguage = cmbLanguages.Text
        stconfig.ilanguage = cmbLanguages.SelectedIndex
        UpdateLabelsFromDataGridLanguages()
        SaveSettings()
    End Sub

End Class
