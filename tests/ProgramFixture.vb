' Creates the program's windows once, as My.Application does at start, for the tests that run through them.
<CollectionDefinition("Program")>
Public Class ProgramCollection
End Class

Public Module ProgramFixture
    Private bStarted As Boolean

    Public Sub Start()
        If bStarted Then Exit Sub
        bStarted = True
        CreateForms()
        FormMainClass.Show()
        Application.DoEvents()
    End Sub
End Module
