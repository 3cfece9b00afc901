' placeholders until their work lands: routines that other work writes, with their callers' signatures.
' Each has an empty body or a default return; delete each one when its real body lands.
Partial Module ModuleGeneral

    Public Sub acces_machine(ByVal oKey As Object)
    End Sub

    Public Function GetCommands(ByVal iModel As Integer, ByVal iVersion As Integer) As Integer()
        Return New Integer() {}
    End Function

    Public Sub UpdateControlsForVersion()
    End Sub

End Module
