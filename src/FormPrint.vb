''' <summary>
''' Print choice of the history window: whether the title goes on the pages, and what to do: 1 print the table,
''' 2 page setup, 3 preview (of the table or of the chart, after the tab shown). Cancel leaves Result 0.
''' </summary>
Public Class FormPrint

    ' Title to print and whether to print it. Shared: DataGridPrinter prints them for whichever window set them.
    Public Shared bTitle As Boolean
    Public Shared Title As String = ""
    Public Result As Integer = 0

    Private Sub FormPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Result = 0
        chkTitle.Checked = bTitle
        txtTitle.Text = Title
    End Sub

    Private Sub bttOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttOk.Click
        bTitle = chkTitle.Checked
        If optPrint.Checked Then
            Result = 1
        ElseIf optPageSetup.Checked Then
            Result = 2
        Else
            Result = 3
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
