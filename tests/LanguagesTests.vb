' The language file job, through ModuleLanguages as the program's start runs it.
<Collection("Program")>
Public Class LanguagesTests

    Public Sub New()
        ProgramFixture.Start()
    End Sub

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
    End Sub

End Class
