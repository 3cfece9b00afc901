<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Creates the program's windows once, as My.Application does at start, for the tests that run through them.
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramWindows)
End Class

' Disposes the windows when the tests end, so Mono's finalizers do not free them after the display is gone.
Public Class ProgramWindows
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In New Form() {FormKeyboardClass, FormClaveClass, FormCorridorClass, FormSettingsClass, FormLanguagesClass, FormMainClass}
            If f IsNot Nothing Then f.Dispose()
        Next
    End Sub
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
