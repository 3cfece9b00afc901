' The report jobs (ModuleReport*.vb, FormShowReport): a report saved from an open system and opened in the viewer
' as the main window's File menu does it, then the rules LoadReport rests on.
<Collection("Program")>
Public Class ReportTests

    Public Sub New()
        ProgramFixture.Start()
    End Sub

    ' One reply frame of command iCmd as the controller sends it: its head (+ word count), the data words and the
    ' 15-bit checksum of the words.
    Private Function Frame(ByVal iCmd As Integer, ByVal sData As String) As String
        Dim sHead As String = stcmd_serialport.scmd_machine(iCmd).scmd_rx
        If Len(sHead) < 4 Then sHead = sHead & Hex(sData.Length \ 4 - 1).PadLeft(2, "0"c)
        Dim iSum As Integer = 0
        For i As Integer = 1 To sData.Length Step 4
            iSum += CInt("&H" & Mid(sData, i, 4))
        Next
        Return sHead & sData & Hex(iSum And &H7FFF).PadLeft(4, "0"c)
    End Function

    ' A report line: the command's text as tag (the keyboard window lists the same texts), its reply as value.
    Private Function Line(ByVal iCmd As Integer, ByVal sData As String) As String
        Return "<" & CStr(FormKeyboardClass.cmbCommands.Items(iCmd)) & ">" & Frame(iCmd, sData) & ";"
    End Function

    Private Function OpenViewer(ByVal sFile As String) As FormShowReport
        sReportFileName = sFile
        FormShowReportClass = New FormShowReport
        FormShowReportClass.Show()
        Application.DoEvents()
        Return FormShowReportClass
    End Function

    ' File > Save report with a system of the stand-in open: the description dialog, then the file name; the file
    ' opened in the viewer shows the system and the description, its semicolons and line breaks included.
    <Fact>
    Public Sub SavedReportOpensInTheViewer()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "tuning-report-saved.rpt")
        File.Delete(sFile)
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort)
        Try
            ConnectAndSearch(iPort)
            OpenSystem("0815", "1234")
            Assert.Equal("0815", FormMainClass.lblTxtSerial.Text)

            ' Every box of the description gets the answer. DialogAnswerer cannot fill Mono's save dialog (given the
            ' file name, it writes no file): the dialog is closed, and the file written as its OK would write it.
            DialogAnswerer.Answer("false alarms; at noon" & vbCrLf & "at night", "Cancel")
            FormMainClass.MenuSaveReport.PerformClick()
            Assert.Equal(2, DialogAnswerer.Shown.Count)
            Assert.False(File.Exists(sFile))
            SaveReportIntoFile(sFile)
        Finally
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try

        Dim lines() As String = File.ReadAllLines(sFile)
        Assert.Equal(Line(71, "0491"), lines(0))
        For i As Integer = 1 To 8
            Assert.EndsWith(">false alarms%3B at noon%0D%0Aat night;", lines(lines.Length - i))
        Next
        Assert.StartsWith("<Store>", lines(lines.Length - 8))

        Dim fViewer As FormShowReport = OpenViewer(sFile)
        Try
            Assert.Equal("0815", fViewer.lblTxtSerial.Text)
            Assert.Equal("1220", fViewer.lblTxtHardLevel.Text)
            Assert.Equal("0145", fViewer.lblTxtSoftLevel.Text)
            Assert.Equal("false alarms; at noon" & vbCrLf & "at night", fViewer.txtStore.Text)
            Assert.Equal("false alarms; at noon" & vbCrLf & "at night", fViewer.txtProblemDescription.Text)
            ' The recorded slide bars are replayed every half second (loop-1 voltage 800 of the stand-in).
            WaitFor(Function() fViewer.lblVL1.Text = "800")
        Finally
            fViewer.Close()
        End Try
    End Sub

    ' The "!TH" lines are 85 (threshold), 86 (multiplier), 63, and any further one 63 again; unknown tags and empty
    ' values are skipped; the control setup of a model 8 report after a model 1 one shows the voltages box again; a
    ' file that does not exist gives the message and loads nothing.
    <Fact>
    Public Sub LoadReportRules()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "tuning-report-rules.rpt")
        File.WriteAllLines(sFile, New String() {Line(71, "0491"), Line(59, "081512200145")})
        Dim fViewer As FormShowReport = OpenViewer(sFile)
        Try
            Dim lines As New ArrayList From {Line(71, "0491"), Line(85, "0200"), Line(86, "0080"), Line(63, "0800")}
            LoadReport(lines, arrDS, arrSH)
            Assert.Equal("2", fViewer.cmbMultThreshold.Text)
            Assert.Equal(4, fViewer.TrackBarThreshold.Value)
            lines.Add(Line(63, "0100"))
            LoadReport(lines, arrDS, arrSH)
            Assert.Equal(1, fViewer.TrackBarThreshold.Value)

            fViewer.lblTxtSerial.Text = ""
            lines = New ArrayList From {Line(71, "0491"), "<!NO>" & Frame(59, "081612200145") & ";", "<" & CStr(FormKeyboardClass.cmbCommands.Items(59)) & ">;"}
            LoadReport(lines, arrDS, arrSH)
            Assert.Equal("", fViewer.lblTxtSerial.Text)

            fViewer.TabControlMain.SelectedTab = fViewer.TabPageTransmitter
            UpdateReportControls(LoadReport(New ArrayList From {Line(71, "0191")}, arrDS, arrSH))
            Assert.False(fViewer.GroupBoxVoltagesTemp.Visible)
            UpdateReportControls(LoadReport(New ArrayList From {Line(71, "0891")}, arrDS, arrSH))
            Assert.True(fViewer.GroupBoxVoltagesTemp.Visible)
        Finally
            fViewer.Close()
        End Try

        InfoReportMachine.iConfiguration = 99
        DialogAnswerer.Answer("OK")
        fViewer = OpenViewer(Path.Combine(Path.GetTempPath(), "tuning-report-none.rpt"))
        fViewer.Close()
        Assert.Contains("tuning-report-none.rpt doesn't exists.", DialogAnswerer.Shown(0))
        Assert.Equal(99, InfoReportMachine.iConfiguration)
    End Sub

End Class
