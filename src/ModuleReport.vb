' Writes the selected machine's command replies, setup values and description texts to a report
' file, and rebuilds a machine object from such a file's lines. SaveReportIntoFile writes one
' "<tag>value;" line per item, taking the replies from stcmd_serialport.scmd_machine (some are
' sent just before being written). LoadReport reads those lines back in the same format. It needs
' the version line first, optionally after a "<SYSTEM>" line. It fills a new
' MachinesOnSystem_type, sends "!DS" values to arrDS and "!SC"/"!SH" values to arrSH, and puts the
' decoded texts into the show-report form.
Option Strict On
Option Explicit On
Imports System.IO.Ports
Partial Module ModuleReport
    Private iReportThreshold_Mult As Integer
    Private iReportThreshold_Val As Integer

#Region "Save Report File"
    ''' <summary>
    ''' Every line written has the form "&lt;" + tag + "&gt;" + value + ";", which is the format
    ''' LoadReport splits on. The tags in the text section must match LoadReport's Select Case
    ''' labels.
    ''' </summary>
    Sub SaveReportIntoFile(ByVal sFile As String)
        Dim scmd As String
        Dim stext As String
        Dim theMachineKeyClass As New MachinesOnSystem_type

        ' FileMode.Create replaces any existing file at sFile; the writer and stream are only
        ' closed at the end of this method.
        Dim FS_report As New IO.FileStream(sFile, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.Write)
        Dim SW_report As New IO.StreamWriter(FS_report)

        scmd = ""
        stext = ""

        ' The machine chosen as sMachineSelected: its oKey addresses every send below and its
        ' InfoVersion picks the command list.
        theMachineKeyClass = CType(MachinesOnSystem(sMachineSelected), MachinesOnSystem_type)

        '<Machine_Version>
        ' Opening the system clears every reply after reading the version (UpdateCommandsForVersion): it is asked again.
        SendSequenceToSystem(theMachineKeyClass.oKey, New Integer() {71}, False)
        ' Command 71 is written first because LoadReport reads the version from the first data
        ' line and uses it before parsing the rest.
        scmd = "<" & stcmd_serialport.scmd_machine(71).scmd_tx & ">"
        scmd = scmd & stcmd_serialport.scmd_machine(71).sdata_rx & ";"
        SW_report.WriteLine(scmd)

        Dim theCommands As System.Array
        Dim theCommandsCopy As Integer()
        ' GetCommands returns an untyped Array, copied into Integer() so each element can index
        ' scmd_machine under Option Strict.
        theCommands = GetCommands(theMachineKeyClass.InfoVersion.iModel, theMachineKeyClass.InfoVersion.iVersion)
        ReDim theCommandsCopy(theCommands.Length - 1)
        Array.Copy(theCommands, theCommandsCopy, theCommands.Length)

        ' These commands are not sent here; the loop writes whatever reply each one already holds
        ' in sdata_rx, so an empty reply gives a line like "<tx>;".
        For i = 0 To theCommandsCopy.Length - 1
            scmd = "<" & stcmd_serialport.scmd_machine(theCommandsCopy(i)).scmd_tx & ">"
            scmd = scmd & stcmd_serialport.scmd_machine(theCommandsCopy(i)).sdata_rx & ";"
            SW_report.WriteLine(scmd)
        Next

        Dim retries As Integer = 10
        Dim mycommand_stopacquisition() As Integer = New Integer() {13}
        Dim mycommand_system_entercalibration() As Integer = New Integer() {87}
        Dim mycommand_system_exitcalibration() As Integer = New Integer() {81}
        Dim mycommand_calibration_info() As Integer = New Integer() {48}

        ' For these three models command 48 is polled, for all others command 81. Each of the ten
        ' tries clears the stored reply first, so a line is written only when that try got a fresh
        ' answer. As a result, the report can hold the same tag up to ten times.
        If theMachineKeyClass.InfoVersion.iModel = TypeOfModel.IDTM2H2 Or theMachineKeyClass.InfoVersion.iModel = TypeOfModel.IDTM2H Or theMachineKeyClass.InfoVersion.iModel = TypeOfModel.IDTMUX Then
            For i = 1 To retries
                stcmd_serialport.scmd_machine(48).sdata_rx = ""
                SendSequenceToSystem(theMachineKeyClass.oKey, mycommand_calibration_info, False)
                If stcmd_serialport.scmd_machine(48).sdata_rx <> "" Then
                    scmd = "<" & stcmd_serialport.scmd_machine(48).scmd_tx & ">"
                    scmd = scmd & stcmd_serialport.scmd_machine(48).sdata_rx & ";"
                    SW_report.WriteLine(scmd)
                End If
            Next
        Else
            For i = 1 To retries
                stcmd_serialport.scmd_machine(81).sdata_rx = ""
                SendSequenceToSystem(theMachineKeyClass.oKey, mycommand_system_exitcalibration, False)
                If stcmd_serialport.scmd_machine(81).sdata_rx <> "" Then
                    scmd = "<" & stcmd_serialport.scmd_machine(81).scmd_tx & ">"
                    scmd = scmd & stcmd_serialport.scmd_machine(81).sdata_rx & ";"
                    SW_report.WriteLine(scmd)
                End If
            Next
        End If

        ' Prepares the data that command 87 carries when it is sent at the end of this section.
        stcmd_serialport.scmd_machine(87).sdata_tx = "0000"

        ' Command 13 is sent once with data "0001" and expected reply "!O3F", then given one
        ' second before being polled up to ten times like the block above.
        stcmd_serialport.scmd_machine(13).sdata_tx = "0001"
        stcmd_serialport.scmd_machine(13).scmd_rx = "!O3F"
        SendSequenceToSystem(theMachineKeyClass.oKey, mycommand_stopacquisition, False)
        System.Threading.Thread.Sleep(1000)

        For i = 1 To retries
            stcmd_serialport.scmd_machine(13).sdata_rx = ""
            SendSequenceToSystem(theMachineKeyClass.oKey, mycommand_stopacquisition, False)
            If stcmd_serialport.scmd_machine(13).sdata_rx <> "" Then
                scmd = "<" & stcmd_serialport.scmd_machine(13).scmd_tx & ">"
                scmd = scmd & stcmd_serialport.scmd_machine(13).sdata_rx & ";"
                SW_report.WriteLine(scmd)
            End If
        Next
        ' Sent after the polling, using the "0000" data set earlier.
        SendSequenceToSystem(theMachineKeyClass.oKey, mycommand_system_entercalibration, False)

        '<Configuration>
        scmd = "<Configuration>" & CStr(theMachineKeyClass.iConfiguration) & ";"
        SW_report.WriteLine(scmd)
        '<View1>
        scmd = "<View1>" & CStr(theMachineKeyClass.iAntennasPositionView1) & ";"
        SW_report.WriteLine(scmd)
        '<View2>
        scmd = "<View2>" & CStr(theMachineKeyClass.iAntennasPositionView2) & ";"
        SW_report.WriteLine(scmd)

        '<PC1Rx1A>
        scmd = "<PC1Rx1A>" & theMachineKeyClass.InfoPC1.sSystemRx1A & ";"
        SW_report.WriteLine(scmd)
        '<PC1Rx1B>
        scmd = "<PC1Rx1B>" & theMachineKeyClass.InfoPC1.sSystemRx1B & ";"
        SW_report.WriteLine(scmd)
        '<PC1Rx2A>
        scmd = "<PC1Rx2A>" & theMachineKeyClass.InfoPC1.sSystemRx2A & ";"
        SW_report.WriteLine(scmd)
        '<PC1Rx2B>
        scmd = "<PC1Rx2B>" & theMachineKeyClass.InfoPC1.sSystemRx2B & ";"
        SW_report.WriteLine(scmd)

        '<PC2Rx1A>
        scmd = "<PC2Rx1A>" & theMachineKeyClass.InfoPC2.sSystemRx1A & ";"
        SW_report.WriteLine(scmd)
        '<PC2Rx1B>
        scmd = "<PC2Rx1B>" & theMachineKeyClass.InfoPC2.sSystemRx1B & ";"
        SW_report.WriteLine(scmd)
        '<PC2Rx2A>
        scmd = "<PC2Rx2A>" & theMachineKeyClass.InfoPC2.sSystemRx2A & ";"
        SW_report.WriteLine(scmd)
        '<PC2Rx2B>
        scmd = "<PC2Rx2B>" & theMachineKeyClass.InfoPC2.sSystemRx2B & ";"
        SW_report.WriteLine(scmd)
        '<Store>
        scmd = "<Store>" & EncodeReportText(FormReportDescriptionClass.txtStore.Text) & ";"
        SW_report.WriteLine(scmd)
        '<Location>
        scmd = "<Location>" & EncodeReportText(FormReportDescriptionClass.txtStoreLocation.Text) & ";"
        SW_report.WriteLine(scmd)
        '<Model>
        scmd = "<Model>" & EncodeReportText(FormReportDescriptionClass.txtAntenasModel.Text) & ";"
        SW_report.WriteLine(scmd)
        '<Distance>
        scmd = "<Distance>" & EncodeReportText(FormReportDescriptionClass.txtAntenasDistance.Text) & ";"
        SW_report.WriteLine(scmd)
        '<Tag>
        scmd = "<Tag>" & EncodeReportText(FormReportDescriptionClass.txtTag.Text) & ";"
        SW_report.WriteLine(scmd)
        '<Technician>
        scmd = "<Technician>" & EncodeReportText(FormReportDescriptionClass.txtTechnicianName.Text) & ";"
        SW_report.WriteLine(scmd)
        '<Phone>
        scmd = "<Phone>" & EncodeReportText(FormReportDescriptionClass.txtPhone.Text) & ";"
        SW_report.WriteLine(scmd)
        '<Problem>
        scmd = "<Problem>" & EncodeReportText(FormReportDescriptionClass.txtProblemDescription.Text) & ";"
        SW_report.WriteLine(scmd)

        ' The writer is flushed and closed before its underlying stream.
        SW_report.Flush()
        SW_report.Close()
        FS_report.Close()
    End Sub

    ' A description text is written with its "%", ";" and line breaks as %25, %3B, %0D and %0A, so that its line
    ' ends at its own ";" and holds the whole text; LoadReport undoes it (text without them reads the same).
    Private Function EncodeReportText(ByVal sText As String) As String
        Return sText.Replace("%", "%25").Replace(";", "%3B").Replace(vbCr, "%0D").Replace(vbLf, "%0A")
    End Function

    ''' <summary>
    ''' Undoes EncodeReportText with %25 restored last. For example, typed text "%3B" is saved as
    ''' "%253B" and, since that holds no "%3B" until "%25" is turned back into "%", it decodes to
    ''' "%3B" again.
    ''' </summary>
    Private Function DecodeReportText(ByVal sText As String) As String
        Return sText.Replace("%0A", vbLf).Replace("%0D", vbCr).Replace("%3B", ";").Replace("%25", "%")
    End Function

    ''' <summary>
    ''' arrCommands holds the report lines as strings; arrDS and arrSH are cleared and refilled in
    ''' file order. The machine object returned is new and is filled only from the file.
    ''' </summary>
    Function LoadReport(ByVal arrCommands As ArrayList, ByRef arrDS As ArrayList, ByRef arrSH As ArrayList) As MachinesOnSystem_type
        Dim istart As Integer
        Dim sResult As String
        Dim scmd As String
        Dim iCommandIndex As Integer
        Dim iHistoricIndex As Integer
        Dim theMachineKeyClass As New MachinesOnSystem_type

        istart = 0
        iCommandIndex = 0

        ' A leading "<SYSTEM>" line is skipped. The next line is always taken as the version line,
        ' so a list without it throws on indexing.
        If CStr(arrCommands(iCommandIndex)).StartsWith("<SYSTEM>") Then iCommandIndex += 1

        Dim sdatafromsystem As String
        sdatafromsystem = CStr(arrCommands(iCommandIndex))
        iCommandIndex += 1

        '<Machine_Version>
        Dim iindex As Integer
        iindex = 71
        sResult = GetTextBetween(sdatafromsystem, ">", ";")
        scmd = GetTextBetween(sdatafromsystem, "<", ">")
        ' The version is applied only if the tag equals command 71's tx text; otherwise
        ' InfoVersion keeps its defaults for GetCommands below.
        If scmd = stcmd_serialport.scmd_machine(71).scmd_tx Then HandlerCommandReport(iindex, sResult, theMachineKeyClass)

        arrDS.Clear()
        arrSH.Clear()

        Dim theCommands As System.Array
        Dim theCommandsCopy As Integer()
        theCommands = GetCommands(theMachineKeyClass.InfoVersion.iModel, theMachineKeyClass.InfoVersion.iVersion)
        ReDim theCommandsCopy(theCommands.Length - 1)
        Array.Copy(theCommands, theCommandsCopy, theCommands.Length)

        iHistoricIndex = 0
        Do While iCommandIndex < arrCommands.Count
            sdatafromsystem = CStr(arrCommands(iCommandIndex))
            iCommandIndex += 1

            ' Tag and value are cut out with the same "<", ">" and ";" markers SaveReportIntoFile
            ' writes.
            sResult = GetTextBetween(sdatafromsystem, ">", ";")
            scmd = GetTextBetween(sdatafromsystem, "<", ">")
            Select Case scmd
                ' "!SC" and "!SH" values share arrSH, so their relative file order is what
                ' distinguishes them there.
                Case "!DS" : arrDS.Add(sResult)
                Case "!SC" : arrSH.Add(sResult)
                Case "!SH" : arrSH.Add(sResult)
                ' CInt throws if a saved setup value is not numeric.
                Case "Configuration" : theMachineKeyClass.iConfiguration = CInt(sResult)
                Case "View1" : theMachineKeyClass.iAntennasPositionView1 = CInt(sResult)
                Case "View2" : theMachineKeyClass.iAntennasPositionView2 = CInt(sResult)
                Case "PC1Rx1A" : theMachineKeyClass.InfoPC1.sSystemRx1A = sResult
                Case "PC1Rx1B" : theMachineKeyClass.InfoPC1.sSystemRx1B = sResult
                Case "PC1Rx2A" : theMachineKeyClass.InfoPC1.sSystemRx2A = sResult
                Case "PC1Rx2B" : theMachineKeyClass.InfoPC1.sSystemRx2B = sResult
                Case "PC2Rx1A" : theMachineKeyClass.InfoPC2.sSystemRx1A = sResult
                Case "PC2Rx1B" : theMachineKeyClass.InfoPC2.sSystemRx1B = sResult
                Case "PC2Rx2A" : theMachineKeyClass.InfoPC2.sSystemRx2A = sResult
                Case "PC2Rx2B" : theMachineKeyClass.InfoPC2.sSystemRx2B = sResult

                ' Decoding restores any ";", "%" or line breaks the text had when saved.
                Case "Store" : FormShowReportClass.txtStore.Text = DecodeReportText(sResult)
                Case "Location" : FormShowReportClass.txtStoreLocation.Text = DecodeReportText(sResult)
                Case "Model" : FormShowReportClass.txtAntenasModel.Text = DecodeReportText(sResult)
                Case "Distance" : FormShowReportClass.txtAntenasDistance.Text = DecodeReportText(sResult)
                Case "Tag" : FormShowReportClass.txtTag.Text = DecodeReportText(sResult)
                Case "Technician" : FormShowReportClass.txtTechnicianName.Text = DecodeReportText(sResult)
                Case "Phone" : FormShowReportClass.txtPhone.Text = DecodeReportText(sResult)
                Case "Problem" : FormShowReportClass.txtProblemDescription.Text = DecodeReportText(sResult)

                Case Else
                    If sResult <> "" Then
                        ' Repeated "!TH" lines are told apart only by their order: the first three
                        ' go to command indexes 85, 86 and 63. A fourth one changes nothing, so it
                        ' is handled with whatever iindex was last set, 63 if no other line came
                        ' between.
                        If scmd = "!TH" Then
                            iHistoricIndex += 1
                            If iHistoricIndex = 1 Then iindex = 85
                            If iHistoricIndex = 2 Then iindex = 86
                            If iHistoricIndex = 3 Then iindex = 63
                        Else
                            ' Other tags are looked up by exact text in the keyboard form's
                            ' command list, and the item position is used as the command index; a
                            ' tag not found gives -1.
                            iindex = FormKeyboardClass.cmbCommands.FindStringExact(scmd)
                        End If

                        ' Only indexes 1 to 182 are handled, so unknown tags (-1) and item 0 are
                        ' skipped. Lines with an empty value never reach here.
                        If iindex > 0 And iindex <= 182 Then
                            HandlerCommandReport(iindex, sResult, theMachineKeyClass)
                        End If

                    End If

            End Select

            istart += 1
        Loop

        ' Fields with no matching line in the file keep their values from a new
        ' MachinesOnSystem_type.
        Return theMachineKeyClass
    End Function
#End Region

End Module
