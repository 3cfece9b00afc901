Namespace My

    Partial Friend Class MyApplication

        ' The main window is FormMain, and the global FormMainClass is that same object.
        Protected Overrides Sub OnCreateMainForm()
            CreateForms()
            Me.MainForm = FormMainClass
        End Sub

    End Class

End Namespace

Partial Module ModuleGeneral

    ' The windows that the modules reach through the globals, created once at start (the default instances).
    Public Sub CreateForms()
        FormMainClass = My.Forms.FormMain
        FormLanguagesClass = My.Forms.FormLanguages
        FormSettingsClass = My.Forms.FormSettings
        ' The keyboard window lists the command table when it is created, so the table comes first.
        InitCommandTable()
        FormKeyboardClass = My.Forms.FormKeyboard
        FormClaveClass = My.Forms.FormClave
        FormCorridorClass = My.Forms.FormCorridor
    End Sub

End Module
