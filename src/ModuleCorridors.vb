Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.IO
Imports System.IO.Ports
Imports Tuning.ModuleGeneral
Imports Microsoft.VisualBasic

Module ModuleCorridors
    ''' <summary>
    ''' Counts only nodes exactly two levels deep, the systems under each root corridor node.
    ''' Corridor check states and deeper nodes are ignored. For example, two corridors with 3 and 1
    ''' checked systems return 4.
    ''' </summary>
    Public Function iSystemsCheckedTreeViewCorridors(ByVal MyTreeView As TreeView) As Integer
        Dim iTotalSystemsChecked As Integer
        iTotalSystemsChecked = 0
        Dim nMyCorridor As TreeNode
        Dim nMySystem As TreeNode
        For Each nMyCorridor In MyTreeView.Nodes
            For Each nMySystem In nMyCorridor.Nodes
                If nMySystem.Checked Then
                    iTotalSystemsChecked = iTotalSystemsChecked + 1
                End If
            Next
        Next
        Return iTotalSystemsChecked
    End Function

    ''' <summary>
    ''' Reads the corridors file line by line. It fills the three ByRef outputs from the first line
    ''' that holds this serial's SN tag.
    ''' </summary>
    Public Sub GetSystemFromFile(ByVal sSerie As String, _
        ByRef sCorridorName As String, _
        ByRef sSystemName As String, _
        ByRef sPassword As String)

        ' These are the defaults. The corridor name comes from language entry 293 and the other
        ' two values are empty, so a missing file or an unmatched serial still returns usable
        ' values.
        sCorridorName = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 293).Value
        sSystemName = ""
        sPassword = ""

        If IO.File.Exists(spathCorridors) = False Then Exit Sub

        Dim strTemp As String
        Dim oMyFile As StreamReader
        oMyFile = IO.File.OpenText(spathCorridors)

        Do While oMyFile.Peek >= 0
            strTemp = oMyFile.ReadLine
            ' The test looks for the whole "<SN>serial</SN>" tag, so serial "12" does not match a
            ' line holding <SN>1234</SN>.
            If strTemp.Contains("<SN>" & sSerie & "</SN>") Then

                Dim sInicioCorridorName As String = "<CorridorName>"
                Dim sInicioSystemName As String = "<SystemName>"
                Dim sInicioPW As String = "<PW>"

                Dim sFinCorridorName As String = "</CorridorName>"
                Dim sFinSystemName As String = "</SystemName>"
                Dim sFinPW As String = "</PW>"

                sCorridorName = GetTextBetween(strTemp, sInicioCorridorName, sFinCorridorName)
                sSystemName = GetTextBetween(strTemp, sInicioSystemName, sFinSystemName)
                sPassword = GetTextBetween(strTemp, sInicioPW, sFinPW)
                ' Only the first matching line is used, and later lines for the same serial are
                ' ignored.
                Exit Do
            End If
        Loop
        oMyFile.Close()
    End Sub

    ''' <summary>
    ''' Rewrites the corridors file so it keeps one record for this serial. All other nonblank lines
    ''' stay in their order, and the new record is appended last, which replaces any earlier record
    ''' for the serial.
    ''' </summary>
    Public Sub AddNodeCorridorAndNodeSystemIntoFile(ByVal sCorridorName As String, _
        ByVal sSystemName As String, _
        ByVal sSerial As String, _
        ByVal sPassword As String)

        ' Creating an empty file first lets FileMode.Open succeed the first time a record is
        ' saved.
        If IO.File.Exists(spathCorridors) = False Then
            IO.File.WriteAllText(spathCorridors, "")
        End If
        Dim filestream As New FileStream(spathCorridors, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)

        Dim sw As New StringWriter
        Dim fw As New StreamWriter(filestream)
        ' The reader and the writer share one FileStream, so all reading must finish before the
        ' stream is rewound and truncated.
        Dim fr As New StreamReader(filestream)
        Dim strTemp As String
        Do While fr.Peek >= 0
            strTemp = fr.ReadLine
            ' Drops this serial's old line and any blank lines, so each save also compacts the
            ' file.
            If Not strTemp.Contains("<SN>" & sSerial & "</SN>") And strTemp <> "" Then
                sw.WriteLine(strTemp)
            End If
        Loop

        Dim sInicioCorridorName As String = "<CorridorName>"
        Dim sInicioSystemName As String = "<SystemName>"
        Dim sInicioSN As String = "<SN>"
        Dim sInicioPW As String = "<PW>"

        Dim sFinCorridorName As String = "</CorridorName>"
        Dim sFinSystemName As String = "</SystemName>"
        Dim sFinSN As String = "</SN>"
        Dim sFinPW As String = "</PW>"

        Dim sLine As String
        sLine = sInicioCorridorName & sCorridorName & sFinCorridorName
        sLine = sLine & sInicioSystemName & sSystemName & sFinSystemName
        sLine = sLine & sInicioSN & sSerial & sFinSN
        ' A Nothing password is written as an empty PW element, so every line keeps the four tags
        ' that GetSystemFromFile extracts.
        If sPassword Is Nothing Then sPassword = ""
        sLine = sLine & sInicioPW & sPassword & sFinPW
        sw.WriteLine(sLine)
        ' Rewinds and truncates to zero length, so the new text replaces the old content instead
        ' of overwriting only its start.
        filestream.Position = 0
        filestream.SetLength(0)
        ' Write(Object) writes the StringWriter's ToString, which is all the kept lines plus the
        ' new record.
        fw.Write(sw)
        fw.Flush()
        fw.Close()

        sw.Flush()
        sw.Close()
        fr.Close()
        filestream.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from empty. Each node in the main form's channel tree adds one system,
    ''' taking the last four characters of the node's text as the serial. The tree is then expanded,
    ''' and corridor checks are derived from their systems.
    ''' </summary>
    Public Sub LoadTreeviewCorridorsFromFile(ByRef MyTreeView As TreeView)
        Dim MyNodeCorridor As TreeNode
        Dim strTemp As String
        MyTreeView.Nodes.Clear()
        For Each MyNodeCorridor In FormMainClass.TreeViewChannels.Nodes

            strTemp = Right(MyNodeCorridor.Text, 4)
            AddSystemIntoTreeViewFromFile(MyTreeView, strTemp)
        Next
        MyTreeView.ExpandAll()
        SetNodeCorridorStatusCheck(MyTreeView)
    End Sub

    ''' <summary>
    ''' A corridor is checked only when it has at least one system and every system is checked.
    ''' Corridors without systems keep their current state.
    ''' </summary>
    Public Sub SetNodeCorridorStatusCheck(ByRef MyTreeViewCorridors As TreeView)
        Dim MyCorridorNode As TreeNode
        Dim MySystemNode As TreeNode

        For Each MyCorridorNode In MyTreeViewCorridors.Nodes
            If MyCorridorNode.Nodes.Count > 0 Then
                MyCorridorNode.Checked = True
                For Each MySystemNode In MyCorridorNode.Nodes
                    If MySystemNode.Checked = False Then
                        MyCorridorNode.Checked = False
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one system node under its corridor. The corridor name is also set as the node key, so
    ''' later systems in the same corridor find and reuse that root node.
    ''' </summary>
    Public Sub AddSystemIntoTreeViewFromFile(ByRef MyTreeView As TreeView, _
        ByVal sSerie As String)

        Dim InfoMachine As MachinesOnSystem_type
        Dim NodeCorridor As TreeNode
        Dim NodeSystem As TreeNode

        Dim sNameCorridor As String = ""
        Dim sNameMachine As String = ""
        Dim sClave As String
        Dim sNodeSystem As String
        Dim bFormatPwCorrect As Boolean

        sClave = ""

        GetSystemFromFile(sSerie, sNameCorridor, sNameMachine, sClave)

        ' Item(key) returns Nothing when no node has this key, and only then is a new corridor
        ' node created.
        NodeCorridor = MyTreeView.Nodes.Item(sNameCorridor)
        If NodeCorridor Is Nothing Then
            NodeCorridor = New TreeNode(sNameCorridor)
            NodeCorridor.Name = NodeCorridor.Text
            NodeCorridor.ImageIndex = 0
            NodeCorridor.SelectedImageIndex = 0
            MyTreeView.Nodes.Add(NodeCorridor)
        End If

        InfoMachine = MachinesOnSystem.Item(sSerie)
        ' The displayed text is the file's system name followed by the value from
        ' GetSerialIDBrands for this serial and its ID in MachinesOnSystem.
        sNodeSystem = sNameMachine & GetSerialIDBrands(sSerie, InfoMachine.sID)
        NodeSystem = NodeCorridor.Nodes.Item(sNodeSystem)
        If NodeSystem Is Nothing Then
            NodeSystem = New TreeNode(sNodeSystem)
            bFormatPwCorrect = False
            ' The password from the file takes priority. The one stored in MachinesOnSystem for
            ' this serial is used only when the file gave none.
            If sClave = "" Then
                sClave = InfoMachine.InfoPassword.sPassword
            End If

            If sClave <> "" Then
                ' Only a password that passes IsPasswordCorrect gives image 1, a checked node and
                ' the options tooltip. Any other outcome, including having no password, falls to
                ' the block below: image 2, unchecked, with a prompt tooltip.
                If IsPasswordCorrect(sClave, sSerie, True, True, False, False) = True Then
                    NodeSystem.ImageIndex = 1
                    NodeSystem.SelectedImageIndex = 1
                    NodeSystem.Checked = True
                    NodeSystem.ToolTipText = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 197).Value  ' "Pulsar con boton derecho del Raton para mas opciones"
                    bFormatPwCorrect = True
                End If
            End If
            If bFormatPwCorrect = False Then
                NodeSystem.ImageIndex = 2
                NodeSystem.SelectedImageIndex = 2
                NodeSystem.Checked = False
                NodeSystem.ToolTipText = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 14).Value & "?"  ' "Inserte Clave"
            End If


            NodeCorridor.Nodes.Add(NodeSystem)
        End If
    End Sub

    ''' <summary>
    ''' Resolves the serial from the node's text, then runs the password entry through
    ''' bOpenChanelAndEntryPass. The node gets the same verified or unverified states as in
    ''' AddSystemIntoTreeViewFromFile, except that the prompt tooltip uses language entry 218
    ''' instead of 14.
    ''' </summary>
    Public Sub GetNodePassword(ByRef nMyNode As TreeNode)
        Dim sNameCorridor As String = ""
        Dim sSerialOBuscar As String = ""
        Dim sNameSystem As String = ""
        GetSystemSerialIDFromNode(nMyNode.Text, sNameCorridor, sSerialOBuscar, sNameSystem)

        If bOpenChanelAndEntryPass(sSerialOBuscar, enumFormTypeClave.Password, True, True) Then
            nMyNode.ImageIndex = 1
            nMyNode.SelectedImageIndex = 1
            nMyNode.Checked = True
            nMyNode.ToolTipText = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 197).Value  ' " Pulsar con boton derecho del Raton para mas opciones"
        Else
            nMyNode.ImageIndex = 2
            nMyNode.SelectedImageIndex = 2
            nMyNode.Checked = False
            nMyNode.ToolTipText = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 218).Value & "?"  ' " Inserte Clave"
        End If
    End Sub
End Module
