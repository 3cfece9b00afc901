Public Class FormClave

    ' Set by the caller before ShowDialog: the system asked for and why (3, enumFormTypeClave.Historial or .Password).
    Public sSerialSystem As String = ""
    Public sIDSystem As String = ""
    Public iClaveFormType As Integer

    Private Sub FormClave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "SN: " & sSerialSystem & " - ID: " & sIDSystem
        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    ' The typed password goes to the global sPassword, which bOpenChanelAndEntryPass sends.
    Private Sub bttOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttOk.Click
        sPassword = txtPassword.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
