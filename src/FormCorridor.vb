Public Class FormCorridor

    ' While the window is shown the main window stops polling the open system (Timer_1seg).
    Private Sub FormCorridor_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        bFormCorridorVisible = Me.Visible
        If Me.Visible Then LoadTreeviewCorridorsFromFile(TreeViewCorridors)
    End Sub

    Private Sub FormCorridor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The window is kept (the history lists its checked systems): closing only hides it.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ' A right click selects the node that the menu acts on; only system nodes have the menu.
    Private Sub TreeViewCorridors_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeViewCorridors.NodeMouseClick
        TreeViewCorridors.SelectedNode = e.Node
    End Sub

    Private Sub ContextMenuSystem_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuSystem.Opening
        e.Cancel = TreeViewCorridors.SelectedNode Is Nothing OrElse TreeViewCorridors.SelectedNode.Level = tyNivelTree.Root
    End Sub

    Private Sub MenuSystemPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSystemPassword.Click
        GetNodePassword(TreeViewCorridors.SelectedNode)
        SetNodeCorridorStatusCheck(TreeViewCorridors)
    End Sub

    ' Puts the system into a corridor (new or existing) under a name, in the corridors file, and shows the new grouping.
    Private Sub MenuSystemCorridor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSystemCorridor.Click
        Dim sName As String = ""
        Dim sSerial As String = ""
        Dim sID As String = ""
        Dim sCorridor As String = ""
        Dim sPass As String = ""
        GetSystemSerialIDFromNode(TreeViewCorridors.SelectedNode.Text, sName, sSerial, sID)
        GetSystemFromFile(sSerial, sCorridor, sName, sPass)
        sCorridor = InputBox(CStr(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 29).Value) & ":", Me.Text, sCorridor)
        If sCorridor = "" Then Exit Sub
        sName = InputBox(CStr(FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 66).Value) & ":", Me.Text, sName)
        If sPass = "" Then sPass = CType(MachinesOnSystem(sSerial), MachinesOnSystem_type).InfoPassword.sPassword
        AddNodeCorridorAndNodeSystemIntoFile(sCorridor, sName, sSerial, sPass)
        LoadTreeviewCorridorsFromFile(TreeViewCorridors)
    End Sub

End Class
