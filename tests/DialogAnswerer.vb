' Answers the program's modal dialogs (MsgBox, InputBox) during a test: each dialog that opens gets the next answer
' of the queue (the text typed, then OK / the button pressed), and its texts are kept for the test to check.
Public Module DialogAnswerer
    Private WithEvents TimerDialogs As New Timer With {.Interval = 50}
    Private Answers As New Queue(Of String)
    Public Shown As New List(Of String)

    Public Sub Answer(ByVal ParamArray sAnswers() As String)
        Shown.Clear()
        For Each s As String In sAnswers
            Answers.Enqueue(s)
        Next
        TimerDialogs.Start()
    End Sub

    Private Sub TimerDialogs_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerDialogs.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso Answers.Count > 0 Then
                Dim sTexts As String = f.Text
                AddTexts(f, sTexts)
                Shown.Add(sTexts)
                Dim sAnswer As String = Answers.Dequeue()
                For Each t As TextBox In FindAll(Of TextBox)(f)
                    t.Text = sAnswer
                Next
                Dim bClicked As Boolean = False
                For Each b As Button In FindAll(Of Button)(f)
                    If Not bClicked AndAlso (b.Text.Replace("&", "") = sAnswer Or b.DialogResult = DialogResult.OK) Then
                        b.PerformClick()
                        bClicked = True
                    End If
                Next
                If Not bClicked Then f.Close()
                If Answers.Count = 0 Then TimerDialogs.Stop()
                Exit For
            End If
        Next
    End Sub

    Private Sub AddTexts(ByVal c As Control, ByRef sTexts As String)
        ' Mono's message box paints its text instead of holding it in a control.
        For Each field As Reflection.FieldInfo In c.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If field.FieldType Is GetType(String) AndAlso field.DeclaringType Is c.GetType() Then sTexts &= vbLf & CStr(field.GetValue(c))
        Next
        For Each child As Control In c.Controls
            sTexts &= vbLf & child.Text
            AddTexts(child, sTexts)
        Next
    End Sub

    Private Function FindAll(Of T As Control)(ByVal c As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each child As Control In c.Controls
            If TypeOf child Is T Then found.Add(CType(child, T))
            found.AddRange(FindAll(Of T)(child))
        Next
        Return found
    End Function
End Module
