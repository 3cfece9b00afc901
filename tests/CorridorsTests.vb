' The corridors window's job: the systems found on the link, grouped by the corridors file, checked when the
' controller accepts their password, and moved between corridors from the window.
<Collection("Program")>
Public Class CorridorsTests

    Public Sub New()
        ProgramFixture.Start()
    End Sub

    <Fact>
    Public Sub CorridorsFileGroupsTheFoundSystemsCheckedByPassword()
        Dim iPort As Integer = FreePort()
        Using oController As Process = StartController("listen", iPort)
            ConnectAndSearch(iPort)
            Try
            File.WriteAllLines(spathCorridors, {LINE_0815, LINE_0145})
            FormCorridorClass.Show()
            Dim tv As TreeView = FormCorridorClass.TreeViewCorridors
            Assert.Equal(1, tv.Nodes.Count)
            Assert.Equal("Main entrance", tv.Nodes(0).Text)
            Assert.True(tv.Nodes(0).Checked)
            Assert.Equal(2, tv.Nodes(0).Nodes.Count)
            Assert.Equal("Gate left (S/N:0815 - ID:0002)", tv.Nodes(0).Nodes(1).Text)
            Assert.All(tv.Nodes(0).Nodes.Cast(Of TreeNode), Sub(n) Assert.True(n.Checked))

            ' The node text gives back name, serial and ID (the history window reads it so).
            Dim sName As String = "", sSerial As String = "", sID As String = ""
            GetSystemSerialIDFromNode(tv.Nodes(0).Nodes(1).Text, sName, sSerial, sID)
            Assert.Equal({"Gate left", "0815", "0002"}, {sName, sSerial, sID})

            ' A wrong password in the file leaves its system unchecked, and so its corridor.
            File.WriteAllLines(spathCorridors, {LINE_0815.Replace("00001234", "00009999"), LINE_0145})
            SetPassword("0815", "")
            LoadTreeviewCorridorsFromFile(tv)
            Assert.False(tv.Nodes(0).Nodes(1).Checked)
            Assert.Equal(2, tv.Nodes(0).Nodes(1).ImageIndex)
            Assert.False(tv.Nodes(0).Checked)

            ' Moving a system to a new corridor from the window rewrites its line only, even where another line
            ' holds its serial in a name.
            Dim sLine0815 As String = LINE_0815.Replace("Gate left", "Gate left of 0145")
            File.WriteAllLines(spathCorridors, {sLine0815, LINE_0145})
            LoadTreeviewCorridorsFromFile(tv)
            tv.SelectedNode = tv.Nodes(0).Nodes(0)
            DialogAnswerer.Answer("Exit", "Gate right")
            FormCorridorClass.MenuSystemCorridor.PerformClick()
            Assert.Equal({sLine0815, LINE_0145.Replace("Main entrance", "Exit")}, File.ReadAllLines(spathCorridors))
            Assert.Equal({"Exit", "Main entrance"}, tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).OrderBy(Function(s) s).ToArray())
            FormCorridorClass.Hide()
            Assert.False(bFormCorridorVisible)
            Finally
                FormCorridorClass.Hide()
                FormMainClass.MenuDisconnect.PerformClick()
                oController.Kill()
            End Try
        End Using
    End Sub

    Private Sub SetPassword(ByVal sSerial As String, ByVal sPass As String)
        Dim m As MachinesOnSystem_type = MachinesOnSystem(sSerial)
        m.InfoPassword.sPassword = sPass
        MachinesOnSystem(sSerial) = m
    End Sub

End Class
