' The report jobs (ModuleReport*.vb, FormShowReport): a report file opened in the viewer as the main
' window's "Open report" does it, then the rules LoadReport rests on.
<Collection("Program")>
Public Class ReportTests
    Implements IDisposable

    Private bTableFilled As Boolean

    Public Sub New()
        ProgramFixture.Start()
        ' Until the command table is on main (link work) it is only sized: give the commands used here a text
        ' and a reply head (81 slide bars and 48 scope have their own heads), as the table will.
        If stcmd_serialport.scmd_machine(71).scmd_tx = "" Then
            For i As Integer = 0 To 182
                stcmd_serialport.scmd_machine(i).scmd_tx = "C" & Format(i, "000")
                stcmd_serialport.scmd_machine(i).scmd_rx = "!A"
            Next
            stcmd_serialport.scmd_machine(48).scmd_rx = "!C"
            stcmd_serialport.scmd_machine(81).scmd_rx = "!S"
            FormKeyboardClass.LoadCommands()
            bTableFilled = True
        End If
    End Sub

    ' The table as the other tests find it.
    Public Sub Dispose() Implements IDisposable.Dispose
        If bTableFilled Then
            InitCommandTable()
            FormKeyboardClass.LoadCommands()
        End If
    End Sub

    ' One reply frame of command iCmd as the controller sends it: its head (+ word count), the data
    ' words and the 15-bit checksum of the words.
    Private Function Frame(ByVal iCmd As Integer, ByVal sData As String) As String
        Dim sHead As String = stcmd_serialport.scmd_machine(iCmd).scmd_rx
        If Len(sHead) < 4 Then sHead = sHead & Hex(sData.Length \ 4 - 1).PadLeft(2, "0"c)
        Dim iSum As Integer = 0
        For i As Integer = 1 To sData.Length Step 4
            iSum += CInt("&H" & Mid(sData, i, 4))
        Next
        Return sHead & sData & Hex(iSum And &H7FFF).PadLeft(4, "0"c)
    End Function

    Private Function Line(ByVal iCmd As Integer, ByVal sData As String) As String
        Return "<" & stcmd_serialport.scmd_machine(iCmd).scmd_tx & ">" & Frame(iCmd, sData) & ";"
    End Function

    ' A report of a model 4 system, firmware 0x91, as SaveReportIntoFile writes it (gaps/report.md §4).
    Private Function ReportLines() As List(Of String)
        Dim lines As New List(Of String)
        lines.Add(Line(71, "0491"))
        lines.Add(Line(59, "081512200145"))
        lines.Add(Line(69, "240315103000"))
        lines.Add(Line(67, "0012000001A2B000001000000002000000003000004D2000004C90000000000000000"))
        lines.Add(Line(42, "0C05"))
        lines.Add("<!TH>" & Frame(85, "0200") & ";")
        lines.Add("<!TH>" & Frame(86, "0080") & ";")
        lines.Add("<!TH>" & Frame(63, "0200") & ";")
        lines.Add(Line(98, "0002"))
        lines.Add(Line(64, "0100"))
        lines.Add("<!SH>!A0E0320030000230040000800380009003000070028000600200005001800040772;")
        lines.Add("<!DS>!O3F" & StrDup(64, "FE02") & "0000;")
        lines.Add("<Configuration>1;")
        lines.Add("<View1>0;")
        lines.Add("<View2>0;")
        lines.Add("<PC1Rx1A>0815;")
        lines.Add("<Store>Shop 12 Main St;")
        lines.Add("<Location>Entrance A;")
        lines.Add("<Model>AM 58kHz;")
        lines.Add("<Distance>90 cm;")
        lines.Add("<Tag>DR label;")
        lines.Add("<Technician>Technician A;")
        lines.Add("<Phone>555-0100;")
        lines.Add("<Problem>false alarms at noon;")
        Return lines
    End Function

    Private Function OpenViewer(ByVal sFile As String) As FormShowReport
        sReportFileName = sFile
        FormShowReportClass = New FormShowReport
        FormShowReportClass.Show()
        Application.DoEvents()
        Return FormShowReportClass
    End Function

    <Fact>
    Public Sub OpeningReportFileFillsViewer()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "tuning-report-view.rpt")
        File.WriteAllLines(sFile, ReportLines())
        Dim fViewer As FormShowReport = OpenViewer(sFile)
        Try
            Assert.Equal("0815", fViewer.lblTxtSerial.Text)
            Assert.Equal("1220", fViewer.lblTxtHardLevel.Text)
            Assert.Equal("0145", fViewer.lblTxtSoftLevel.Text)
            Assert.Equal("18", fViewer.lblTxtPowerOnTimes.Text)
            Assert.Equal("Shop 12 Main St", fViewer.txtStore.Text)
            Assert.Equal("Technician A", fViewer.txtTechnicianName.Text)
            Assert.Equal("false alarms at noon", fViewer.txtProblemDescription.Text)
            Assert.Equal(4, InfoReportMachine.InfoVersion.iModel)
            Assert.Equal(1, InfoReportMachine.iConfiguration)
            Assert.Equal(1, arrDS.Count)
            Assert.Equal(1, arrSH.Count)
            ' The timer replays the recorded slide bars (loop-1 voltage 0x0300) every half second.
            Dim tEnd As Date = Now.AddSeconds(2)
            While fViewer.lblVL1.Text <> "768" And Now < tEnd
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.Equal("768", fViewer.lblVL1.Text)
        Finally
            fViewer.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LoadReportRules()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "tuning-report-rules.rpt")
        File.WriteAllLines(sFile, ReportLines())
        Dim fViewer As FormShowReport = OpenViewer(sFile)
        Try
            ' The "!TH" lines are commands 85 (threshold), 86 (multiplier) and 63 in that order, a 4th is 63 again.
            Dim lines As New ArrayList From {Line(71, "0491"), "<!TH>" & Frame(85, "0200") & ";", "<!TH>" & Frame(86, "0080") & ";", "<!TH>" & Frame(63, "0800") & ";"}
            LoadReport(lines, arrDS, arrSH)
            Assert.Equal("2", fViewer.cmbMultThreshold.Text)
            Assert.Equal(4, fViewer.TrackBarThreshold.Value)
            lines.Add("<!TH>" & Frame(63, "0100") & ";")
            LoadReport(lines, arrDS, arrSH)
            Assert.Equal(1, fViewer.TrackBarThreshold.Value)

            ' Unknown tags and empty values are skipped.
            fViewer.lblTxtSerial.Text = ""
            lines = New ArrayList From {Line(71, "0491"), "<NOSUCH>" & Frame(59, "081612200145") & ";", "<" & stcmd_serialport.scmd_machine(59).scmd_tx & ">;"}
            LoadReport(lines, arrDS, arrSH)
            Assert.Equal("", fViewer.lblTxtSerial.Text)
            Assert.Equal(0, arrDS.Count)
        Finally
            fViewer.Close()
        End Try

        ' A file that does not exist gives the message and loads nothing.
        InfoReportMachine.iConfiguration = 99
        DialogAnswerer.Answer("OK")
        fViewer = OpenViewer(Path.Combine(Path.GetTempPath(), "tuning-report-none.rpt"))
        fViewer.Close()
        Assert.Contains("tuning-report-none.rpt doesn't exists.", DialogAnswerer.Shown(0))
        Assert.Equal(99, InfoReportMachine.iConfiguration)
    End Sub

End Class
