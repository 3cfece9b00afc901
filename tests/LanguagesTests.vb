' The language file and the languages window's job, through ModuleLanguages as the program runs it.
<Collection("Program")>
Public Class LanguagesTests

    Public Sub New()
        ProgramFixture.Start()
    End Sub

    Private Function Columns() As Integer
        Return FormLanguagesClass.DataGridLanguages.ColumnCount
    End Function

    <Fact>
    Public Sub StartCreatesMissingLanguageFileAndRepairsBrokenOne()
        File.Delete(spathLanguages)
        UpdateLabelsFromLanguagesFile()
        Assert.True(IsLanguageFileOk())
        Assert.Equal(313, File.ReadAllLines(spathLanguages).Length)
        Assert.Equal("Connected", FormLanguagesClass.DataGridLanguages.Item(0, 53).Value)

        Dim lines As New List(Of String)(File.ReadAllLines(spathLanguages))
        lines.RemoveAt(100)
        File.WriteAllLines(spathLanguages, lines)
        Assert.False(IsLanguageFileOk())
        UpdateLabelsFromLanguagesFile()
        Assert.True(IsLanguageFileOk())
        Assert.Equal(312, FormLanguagesClass.DataGridLanguages.RowCount)

        ' An English-only file with rows missing is rebuilt whole, header included.
        File.WriteAllLines(spathLanguages, File.ReadAllLines(spathLanguages).Take(101))
        Assert.Equal(312, CreateRepairLanguagesFile())
        Assert.True(IsLanguageFileOk())
    End Sub

    <Fact>
    Public Sub AddSaveChooseAndDeleteLanguage()
        File.Delete(spathLanguages)
        UpdateLabelsFromLanguagesFile()
        DialogAnswerer.Answer("Deutsch")
        AddLanguage()
        Assert.Equal(2, Columns())
        FormLanguagesClass.DataGridLanguages.Item(1, 52).Value = "Verbinden"
        FormLanguagesClass.DataGridLanguages.Item(1, 100).Value = "Ja, gut"
        SaveLanguagesIntoFile()
        Assert.All(File.ReadAllLines(spathLanguages), Sub(l) Assert.Equal(2, Split(l, ", ").Length))
        Assert.Equal("English, Deutsch", File.ReadAllLines(spathLanguages)(0))

        ' Chosen in the window, the language goes on the captions and survives a reload of the file.
        UpdateLabelsFromLanguagesFile()
        Assert.Equal("Ja, gut", FormLanguagesClass.DataGridLanguages.Item(1, 100).Value)
        FormLanguagesClass.cmbLanguages.SelectedItem = "Deutsch"
        Assert.Equal("Verbinden", FormMainClass.MenuConnect.Text)
        UpdateLabelsFromLanguagesFile()
        Assert.Equal(1, stconfig.ilanguage)

        ' A name that is not there is refused with row 222; English can't be deleted; Deutsch can.
        DialogAnswerer.Answer("Nope", "OK")
        DeleteLanguageFromDataGrid()
        Assert.Contains(sLabels(222), String.Join(vbLf, DialogAnswerer.Shown))
        DialogAnswerer.Answer("English", "OK")
        DeleteLanguageFromDataGrid()
        Assert.Equal(2, Columns())
        DialogAnswerer.Answer("deutsch")
        DeleteLanguageFromDataGrid()
        Assert.Equal(1, Columns())
        Assert.Equal(0, stconfig.ilanguage)
        SaveLanguagesIntoFile()
        Assert.All(File.ReadAllLines(spathLanguages), Sub(l) Assert.Equal(1, Split(l, ", ").Length))
        stconfig.slanguage = "English"
    End Sub

End Class
