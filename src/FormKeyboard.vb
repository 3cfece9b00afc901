Public Class FormKeyboard

    Public Sub New()
        InitializeComponent()
        LoadCommands()
    End Sub

    ' Item i is the text of command i of the table, so a command's index is found by FindStringExact on its text.
    Public Sub LoadCommands()
        Dim i As Integer
        cmbCommands.Items.Clear()
        For i = 0 To 182
            cmbCommands.Items.Add(If(stcmd_serialport.scmd_machine(i).scmd_tx, ""))
        Next
    End Sub

    ' Sends the picked or typed command text to the link, ended by CR LF as the commands of the table are.
    Private Sub bttSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttSend.Click
        If cmbCommands.Text = "" Then Exit Sub
        SendData(cmbCommands.Text & Chr(13) & Chr(10))
    End Sub

End Class
