Partial Module ModuleGeneral

    ' Report viewer and report description windows (ModuleReport*.vb act on these globals, so the viewer
    ' that is shown must be assigned here before Show).
    Public FormShowReportClass As FormShowReport
    Public FormReportDescriptionClass As FormReportDescription

    ' Report being viewed: the systems read from the file, the first one's record, and the recorded
    ' discovery (arrDS) and scope or slide-bar (arrSH) readings that the viewer's timer replays at iptrarr.
    Public MachinesOnReport() As FormShowReport.stReportCommands
    Public InfoReportMachine As MachinesOnSystem_type
    Public arrDS As New ArrayList
    Public arrSH As New ArrayList
    Public iptrarr As Integer

    ''' <summary>
    ''' Main window menu "Save report": asks the report's description, then a file name, and writes the
    ''' report of the open system (sMachineSelected) into it.
    ''' </summary>
    Public Sub SaveReport()
        If FormReportDescriptionClass Is Nothing Then FormReportDescriptionClass = New FormReportDescription
        If FormReportDescriptionClass.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim dlgSave As New SaveFileDialog
        dlgSave.Filter = "Report (*.rpt)|*.rpt|All files (*.*)|*.*"
        If dlgSave.ShowDialog() <> DialogResult.OK Then Exit Sub

        SaveReportIntoFile(dlgSave.FileName)
    End Sub

    ''' <summary>
    ''' Main window menu "Open report": asks a report file and shows it in a new report viewer.
    ''' </summary>
    Public Sub OpenReport()
        Dim dlgOpen As New OpenFileDialog
        dlgOpen.Filter = "Report (*.rpt)|*.rpt|All files (*.*)|*.*"
        If dlgOpen.ShowDialog() <> DialogResult.OK Then Exit Sub

        sReportFileName = dlgOpen.FileName
        FormShowReportClass = New FormShowReport
        FormShowReportClass.Show()
    End Sub

End Module
