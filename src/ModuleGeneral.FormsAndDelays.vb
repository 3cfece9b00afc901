Partial Module ModuleGeneral

    ' Windows reached through globals by the modules (created once at start by CreateForms).
    Public FormKeyboardClass As FormKeyboard
    Public FormClaveClass As FormClave
    Public FormCorridorClass As FormCorridor

    ' Texts of the time combos (seconds, one decimal): item i of every delay combo is cmbDecimalValues199(i),
    ' and the controllers count these times in steps of 16 per item (SendMachineZ1..Z7).
    Public cmbDecimalValues199() As String = GetDecimalValues199()

    Private Function GetDecimalValues199() As String()
        Dim sValues(199) As String
        Dim i As Integer
        For i = 0 To 199
            sValues(i) = Format(i / 10, "0.0")
        Next
        Return sValues
    End Function

End Module
