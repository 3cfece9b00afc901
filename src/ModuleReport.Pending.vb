' PENDING, branch report only: local placeholders for routines and globals that other branches bring
' (command table and GetCommands, FormKeyboard, SendSequenceToSystem, cmbDecimalValues199, the drawing
' routines). They do nothing useful; this file is deleted as soon as the real ones are on main.
Module ModuleReportPending

    Public cmbDecimalValues199(4095) As String

    Public FormKeyboardClass As New FormKeyboardPending

    Public Class FormKeyboardPending
        Public cmbCommands As New ComboBox
        Public Sub New()
            If stcmd_serialport.scmd_machine Is Nothing Then
                ReDim stcmd_serialport.scmd_machine(182)
                For i As Integer = 0 To 182
                    stcmd_serialport.scmd_machine(i).scmd_tx = "C" & Format(i, "000")
                    stcmd_serialport.scmd_machine(i).scmd_rx = "!A"
                Next
                stcmd_serialport.scmd_machine(48).scmd_rx = "!C"
                stcmd_serialport.scmd_machine(81).scmd_rx = "!S"
                stcmd_serialport.scmd_machine(13).scmd_rx = "!O3F"
            End If
            For i As Integer = 0 To 182
                cmbCommands.Items.Add(stcmd_serialport.scmd_machine(i).scmd_tx)
            Next
            For i As Integer = 0 To 4095
                cmbDecimalValues199(i) = CStr(i)
            Next
        End Sub
    End Class

    Public Function GetCommands(ByVal iModel As Integer, ByVal iVersion As Integer) As Integer()
        Return New Integer() {59, 69, 67, 127, 42, 85, 86, 63, 98, 64, 65, 66}
    End Function

    Public Function SendSequenceToSystem(ByVal oKey As Object, ByVal icmd_squence() As Integer, Optional ByVal bProgresBarVisible As Boolean = True) As Boolean
        Return False
    End Function

    Public Sub DrawSlidebars(ByVal strama As String, ByVal a1 As Label, ByVal a2 As Panel, ByVal a3 As Label, ByVal a4 As Panel, ByVal a5 As Label, ByVal a6 As Panel, ByVal g As GroupBox, ParamArray l() As Label)
        a1.Text = Mid(strama, 5, 4)
    End Sub
    Public Sub ClearSlideBars(ByVal a1 As Label, ByVal a2 As Panel, ByVal a3 As Label, ByVal a4 As Panel, ByVal a5 As Label, ByVal a6 As Panel, ByVal g As GroupBox, ParamArray l() As Label)
    End Sub
    Public Sub DrawLinearDiscovery(ByVal arr As ArrayList, ByVal minim As Integer, ByVal lbl As Label)
    End Sub
    Public Sub DrawGraphicalDiscovery(ByVal arr As ArrayList, ByVal minim As Integer, ByVal lbl As Label, ByVal c1 As Label, ByVal c2 As Label, ByVal c3 As Label)
    End Sub
    Public Sub DrawDigitalScope(ByVal arr As ArrayList, ByVal info As MachinesOnSystem_type, ByVal g As GroupBox, ParamArray l() As Label)
    End Sub
    Public Sub ClearGraficsAction(ByVal l1 As Label, ByVal l2 As Label, ByVal l3 As Label, ByVal l4 As Label, ByVal l5 As Label, ByVal l6 As Label, ByVal l7 As Label)
    End Sub

End Module
