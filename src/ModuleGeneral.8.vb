Partial Module ModuleGeneral

    ''' <summary>
    ''' Shows on the main window the parameters of a reply to command iCmd of the open system.
    ''' </summary>
    Public Sub UpdateParametersFromReply(ByVal iCmd As Integer, ByVal sTrama As String)
    End Sub

End Module
