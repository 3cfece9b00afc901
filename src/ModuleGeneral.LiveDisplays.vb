Option Strict Off
Option Explicit On
Partial Module ModuleGeneral

    ' Drawing routines shared by the main window and the report (FormShowReport): the controls come in as
    ' arguments. Surfaces are Labels whose Image is a bitmap drawn here, so the drawing stays until it is cleared.
    '
    ' Discovery and scope frames ("!O3F"): 128 samples, two hex digits each from position 5, read as signed bytes.
    ' The sign tells where the energy comes from: positive = inside the system's own transmitter window, negative =
    ' outside it (other systems). A sample within the first step of the Y axis (full scale / 6) counts as noise.
    '
    ' Slide-bar frame (reply head of command 81): 15 data words of 4 hex digits from position 5, in the
    ' order of DrawSlidebars' arguments:
    '   1 loop-2 transmitter voltage (Vpp)  2 loop-1 transmitter voltage (Vpp)  3 temperature (°C)
    '   4..15 for antennas 1, 2, 3: signal loop 1, noise loop 1, signal loop 2, noise loop 2 (receiver level 0..255)
    ' LED bars have 16 buttons named <prefix>_0 (bottom) .. <prefix>_15: voltages light one per 100 Vpp, the
    ' temperature one per 5 °C from 10 °C, the receiver bars (btt_R<antenna>L<loop><S|N>_k) one per 16 levels.
    Const SLIDEBAR_WORDS As Integer = 15
    ReadOnly LedOnColor As Color = Color.Lime
    ReadOnly LedNoiseOnColor As Color = Color.Red
    ReadOnly LedOffColor As Color = Color.DimGray
    ReadOnly TraceColor As Color = Color.Lime

    Public Sub DrawSlidebars(ByVal strama As String, _
                             ByVal lblVL2 As Label, ByVal pnlV2Buttons As Panel, _
                             ByVal lblVL1 As Label, ByVal pnlV1Buttons As Panel, _
                             ByVal lblTemp As Label, ByVal pnlTempButtons As Panel, _
                             ByVal GroupBoxSlideBarsRx As GroupBox, _
                             ByVal lblS1ValueAnt1 As Label, ByVal lblN1ValueAnt1 As Label, _
                             ByVal lblS2ValueAnt1 As Label, ByVal lblN2ValueAnt1 As Label, _
                             ByVal lblS1ValueAnt2 As Label, ByVal lblN1ValueAnt2 As Label, _
                             ByVal lblS2ValueAnt2 As Label, ByVal lblN2ValueAnt2 As Label, _
                             ByVal lblS1ValueAnt3 As Label, ByVal lblN1ValueAnt3 As Label, _
                             ByVal lblS2ValueAnt3 As Label, ByVal lblN2ValueAnt3 As Label)
        Dim iValue(SLIDEBAR_WORDS - 1) As Integer
        Dim index As Integer

        ' A frame too short for the 15 words is not a slide-bar frame: nothing changes.
        If Len(strama) < 4 + SLIDEBAR_WORDS * 4 Then Exit Sub
        Try
            For index = 0 To SLIDEBAR_WORDS - 1
                iValue(index) = Convert.ToInt32(Mid(strama, 5 + index * 4, 4), 16)
            Next
        Catch ex As Exception
            Exit Sub
        End Try

        lblVL2.Text = CStr(iValue(0))
        SetLedBar(pnlV2Buttons, iValue(0) \ 100, LedOnColor)
        lblVL1.Text = CStr(iValue(1))
        SetLedBar(pnlV1Buttons, iValue(1) \ 100, LedOnColor)
        lblTemp.Text = CStr(iValue(2))
        If iValue(2) < 10 Then
            SetLedBar(pnlTempButtons, 0, LedOnColor)
        Else
            SetLedBar(pnlTempButtons, (iValue(2) - 10) \ 5 + 1, LedOnColor)
        End If

        Dim lblValues() As Label = {lblS1ValueAnt1, lblN1ValueAnt1, lblS2ValueAnt1, lblN2ValueAnt1, _
                                    lblS1ValueAnt2, lblN1ValueAnt2, lblS2ValueAnt2, lblN2ValueAnt2, _
                                    lblS1ValueAnt3, lblN1ValueAnt3, lblS2ValueAnt3, lblN2ValueAnt3}
        Dim iRxLeds(11) As Integer
        For index = 0 To 11
            lblValues(index).Text = CStr(iValue(3 + index))
            iRxLeds(index) = (iValue(3 + index) + 15) \ 16
        Next
        SetRxLedBars(GroupBoxSlideBarsRx, iRxLeds)
    End Sub

    Public Sub ClearSlideBars(ByVal lblVL2 As Label, ByVal pnlV2Buttons As Panel, _
                              ByVal lblVL1 As Label, ByVal pnlV1Buttons As Panel, _
                              ByVal lblTemp As Label, ByVal pnlTempButtons As Panel, _
                              ByVal GroupBoxSlideBarsRx As GroupBox, _
                              ByVal lblS1ValueAnt1 As Label, ByVal lblN1ValueAnt1 As Label, _
                              ByVal lblS2ValueAnt1 As Label, ByVal lblN2ValueAnt1 As Label, _
                              ByVal lblS1ValueAnt2 As Label, ByVal lblN1ValueAnt2 As Label, _
                              ByVal lblS2ValueAnt2 As Label, ByVal lblN2ValueAnt2 As Label, _
                              ByVal lblS1ValueAnt3 As Label, ByVal lblN1ValueAnt3 As Label, _
                              ByVal lblS2ValueAnt3 As Label, ByVal lblN2ValueAnt3 As Label)
        Dim lbl As Label

        For Each lbl In New Label() {lblVL2, lblVL1, lblTemp, _
                                     lblS1ValueAnt1, lblN1ValueAnt1, lblS2ValueAnt1, lblN2ValueAnt1, _
                                     lblS1ValueAnt2, lblN1ValueAnt2, lblS2ValueAnt2, lblN2ValueAnt2, _
                                     lblS1ValueAnt3, lblN1ValueAnt3, lblS2ValueAnt3, lblN2ValueAnt3}
            lbl.Text = ""
        Next
        SetLedBar(pnlV2Buttons, 0, LedOnColor)
        SetLedBar(pnlV1Buttons, 0, LedOnColor)
        SetLedBar(pnlTempButtons, 0, LedOnColor)
        SetRxLedBars(GroupBoxSlideBarsRx, New Integer(11) {})
    End Sub

    ' Lights the buttons <name>_0 .. <name>_(iCount-1) of a voltage or temperature bar and turns the others off.
    Private Sub SetLedBar(ByVal pnlButtons As Panel, ByVal iCount As Integer, ByVal OnColor As Color)
        Dim ctrl As Control
        For Each ctrl In pnlButtons.Controls
            If TypeOf ctrl Is Button Then
                If LedIndex(ctrl.Name) < iCount Then
                    ctrl.BackColor = OnColor
                Else
                    ctrl.BackColor = LedOffColor
                End If
            End If
        Next
    End Sub

    ' Receiver bars btt_R<antenna>L<loop><S|N>_k anywhere under the group box, hidden antenna panels included.
    ' iCount holds the 12 readings in frame order (per antenna: S loop 1, N loop 1, S loop 2, N loop 2).
    Private Sub SetRxLedBars(ByVal container As Control, ByVal iCount() As Integer)
        Dim ctrl As Control
        Dim sName As String
        Dim iReading As Integer
        For Each ctrl In container.Controls
            sName = ctrl.Name
            If TypeOf ctrl Is Button AndAlso sName Like "btt_R[1-3]L[12][SN]_*" Then
                iReading = (Val(Mid(sName, 6, 1)) - 1) * 4 + (Val(Mid(sName, 8, 1)) - 1) * 2
                If Mid(sName, 9, 1) = "N" Then iReading = iReading + 1
                If LedIndex(sName) < iCount(iReading) Then
                    If Mid(sName, 9, 1) = "N" Then ctrl.BackColor = LedNoiseOnColor Else ctrl.BackColor = LedOnColor
                Else
                    ctrl.BackColor = LedOffColor
                End If
            ElseIf ctrl.Controls.Count > 0 Then
                SetRxLedBars(ctrl, iCount)
            End If
        Next
    End Sub

    ' The number after the last "_" of an LED button's name; a name without one is never lit.
    Private Function LedIndex(ByVal sName As String) As Integer
        Dim iPos As Integer = InStrRev(sName, "_")
        If iPos = 0 OrElse Not IsNumeric(Mid(sName, iPos + 1)) Then Return Integer.MaxValue
        Return CInt(Mid(sName, iPos + 1))
    End Function

    ' Linear view: the trace of the 128 samples, +minim at the top, 0 in the middle, -minim at the bottom.
    Public Sub DrawLinearDiscovery(ByVal DiscoveryCompletArrayList As ArrayList, ByVal minim As Integer, _
                                   ByVal lblDiscoverySystem As Label)
        Dim bmp As Bitmap = NewSurface(lblDiscoverySystem)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim points(DiscoveryCompletArrayList.Count - 1) As PointF
        Dim index As Integer

        g.Clear(lblDiscoverySystem.BackColor)
        g.DrawLine(Pens.Gray, 0, CSng(bmp.Height / 2), bmp.Width, CSng(bmp.Height / 2))
        For index = 0 To DiscoveryCompletArrayList.Count - 1
            points(index) = New PointF(SampleX(index, DiscoveryCompletArrayList.Count, bmp.Width), _
                                       SampleY(DiscoveryCompletArrayList.Item(index), minim, bmp.Height))
        Next
        If points.Length > 1 Then
            Using pen As New Pen(TraceColor)
                g.DrawLines(pen, points)
            End Using
        End If
        g.Dispose()
        SetSurface(lblDiscoverySystem, bmp)
    End Sub

    ' Graphical view: one bar per sample from the middle line, coloured as the legend swatches: own transmitter
    ' (positive), other systems (negative), noise (within the first Y step, minim / 6).
    Public Sub DrawGraphicalDiscovery(ByVal DiscoveryCompletArrayList As ArrayList, ByVal minim As Integer, _
                                      ByVal lblDiscoverySystem As Label, ByVal lblColorSystemTx As Label, _
                                      ByVal lblColorOtherSystems As Label, ByVal lblColorNoise As Label)
        Dim bmp As Bitmap = NewSurface(lblDiscoverySystem)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim index, iSample As Integer
        Dim x0, x1, y, yMiddle As Single
        Dim BlockColor As Color

        g.Clear(lblDiscoverySystem.BackColor)
        yMiddle = CSng(bmp.Height / 2)
        For index = 0 To DiscoveryCompletArrayList.Count - 1
            iSample = DiscoveryCompletArrayList.Item(index)
            If Math.Abs(iSample) <= minim \ 6 Then
                BlockColor = lblColorNoise.BackColor
            ElseIf iSample > 0 Then
                BlockColor = lblColorSystemTx.BackColor
            Else
                BlockColor = lblColorOtherSystems.BackColor
            End If
            x0 = SampleX(index, DiscoveryCompletArrayList.Count + 1, bmp.Width + 1)
            x1 = SampleX(index + 1, DiscoveryCompletArrayList.Count + 1, bmp.Width + 1)
            y = SampleY(iSample, minim, bmp.Height)
            Using brush As New SolidBrush(BlockColor)
                g.FillRectangle(brush, x0, Math.Min(y, yMiddle), Math.Max(x1 - x0, 1), Math.Max(Math.Abs(y - yMiddle), 1))
            End Using
        Next
        g.Dispose()
        SetSurface(lblDiscoverySystem, bmp)
    End Sub

    ' Scope frame (reply head of command 48 while scope_on): the same 128 samples, one mains period of the
    ' receiver, loop 1 in samples 0-63 and loop 2 in 64-127. The trace is drawn on the receiver group box; each
    ' loop's signal is its largest positive sample and its noise its largest negative magnitude, shown on the
    ' antenna 1 labels (the other antennas' labels are blanked).
    Public Sub DrawDigitalScope(ByVal ScopeVListByteSingle As ArrayList, ByVal InfoMachineActual As MachinesOnSystem_type, _
                                ByVal GroupBoxSlideBarsRx As GroupBox, _
                                ByVal lblS1ValueAnt1 As Label, ByVal lblN1ValueAnt1 As Label, _
                                ByVal lblS2ValueAnt1 As Label, ByVal lblN2ValueAnt1 As Label, _
                                ByVal lblS1ValueAnt2 As Label, ByVal lblN1ValueAnt2 As Label, _
                                ByVal lblS2ValueAnt2 As Label, ByVal lblN2ValueAnt2 As Label, _
                                ByVal lblS1ValueAnt3 As Label, ByVal lblN1ValueAnt3 As Label, _
                                ByVal lblS2ValueAnt3 As Label, ByVal lblN2ValueAnt3 As Label)
        Dim iSignal(1), iNoise(1) As Integer
        Dim index, iSample, iLoop As Integer
        Dim lbl As Label

        For index = 0 To ScopeVListByteSingle.Count - 1
            iSample = ScopeVListByteSingle.Item(index)
            iLoop = If(index < 64, 0, 1)
            If iSample > iSignal(iLoop) Then iSignal(iLoop) = iSample
            If -iSample > iNoise(iLoop) Then iNoise(iLoop) = -iSample
        Next
        lblS1ValueAnt1.Text = CStr(iSignal(0))
        lblN1ValueAnt1.Text = CStr(iNoise(0))
        lblS2ValueAnt1.Text = CStr(iSignal(1))
        lblN2ValueAnt1.Text = CStr(iNoise(1))
        For Each lbl In New Label() {lblS1ValueAnt2, lblN1ValueAnt2, lblS2ValueAnt2, lblN2ValueAnt2, _
                                     lblS1ValueAnt3, lblN1ValueAnt3, lblS2ValueAnt3, lblN2ValueAnt3}
            lbl.Text = ""
        Next

        Dim bmp As Bitmap = NewSurface(GroupBoxSlideBarsRx)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim points(ScopeVListByteSingle.Count - 1) As PointF
        g.Clear(GroupBoxSlideBarsRx.BackColor)
        For index = 0 To ScopeVListByteSingle.Count - 1
            points(index) = New PointF(SampleX(index, ScopeVListByteSingle.Count, bmp.Width), _
                                       SampleY(ScopeVListByteSingle.Item(index), 128, bmp.Height))
        Next
        If points.Length > 1 Then
            Using pen As New Pen(TraceColor)
                g.DrawLines(pen, points)
            End Using
        End If
        g.Dispose()
        Dim old As Image = GroupBoxSlideBarsRx.BackgroundImage
        GroupBoxSlideBarsRx.BackgroundImageLayout = ImageLayout.Stretch
        GroupBoxSlideBarsRx.BackgroundImage = bmp
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ' Empties the drawing surfaces (the report passes throw-away labels for the first two: no handle is created
    ' for them) and keeps the 0/5/10/15 ms markers above the discovery surface.
    Public Sub ClearGraficsAction(ByVal lblRxScope As Label, ByVal lblDeactivatorScope As Label, _
                                  ByVal lblDiscoverySystem As Label, _
                                  ByVal Line0ms As Label, ByVal Line5ms As Label, _
                                  ByVal Line10ms As Label, ByVal Line15ms As Label)
        Dim lbl As Label
        Dim old As Image

        For Each lbl In New Label() {lblRxScope, lblDeactivatorScope, lblDiscoverySystem}
            old = lbl.Image
            lbl.Image = Nothing
            If old IsNot Nothing Then old.Dispose()
        Next
        For Each lbl In New Label() {Line0ms, Line5ms, Line10ms, Line15ms}
            If lbl.Parent IsNot Nothing Then lbl.BringToFront()
        Next
    End Sub

    Private Function NewSurface(ByVal ctrl As Control) As Bitmap
        Return New Bitmap(Math.Max(ctrl.ClientSize.Width, 1), Math.Max(ctrl.ClientSize.Height, 1))
    End Function

    Private Sub SetSurface(ByVal lbl As Label, ByVal bmp As Bitmap)
        Dim old As Image = lbl.Image
        lbl.Image = bmp
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ' X of sample index out of iCount across iWidth pixels (first at 0, last at the right edge).
    Private Function SampleX(ByVal index As Integer, ByVal iCount As Integer, ByVal iWidth As Integer) As Single
        If iCount < 2 Then Return 0
        Return CSng(index * (iWidth - 1) / (iCount - 1))
    End Function

    ' Y of a sample for full scale minim: +minim at the top, 0 in the middle, -minim at the bottom (clipped).
    Private Function SampleY(ByVal iSample As Integer, ByVal minim As Integer, ByVal iHeight As Integer) As Single
        Dim y As Single = CSng((iHeight - 1) / 2 - iSample * (iHeight - 1) / (2 * minim))
        Return Math.Max(0, Math.Min(iHeight - 1, y))
    End Function

    ''' <summary>
    ''' A display frame received from the open system (HandlerCommandReceived calls this first). True when the frame
    ''' was only drawn; False when it must go on to be matched with the pending command (it may be drawn too: the
    ''' replies to 13, 48 and 81 themselves). The replies to 13, 87 and 89 switch discovery and scope on and off.
    ''' </summary>
    Public Function DrawLiveFrame(ByVal sTrama As String) As Boolean
        Dim iptr As Integer = stcmd_serialport.iptr_cmd_tx

        If IsFrameOf(sTrama, COMMAND.CS_SLEEP) AndAlso iptr = COMMAND.CS_SLEEP Then
            discovery_on = True
            FormMainClass.bttDiscovery.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 113).Value
            DrawSystemDiscovery(sTrama)
            Return False
        End If
        If IsFrameOf(sTrama, 81) Then
            DrawSlidebars(sTrama, _
                          FormMainClass.lblVL2, FormMainClass.pnlV2Buttons, _
                          FormMainClass.lblVL1, FormMainClass.pnlV1Buttons, _
                          FormMainClass.lblTemp, FormMainClass.pnlTempButtons, _
                          FormMainClass.GroupBoxSlideBarsRx, _
                          FormMainClass.lblS1ValueAnt1, FormMainClass.lblN1ValueAnt1, _
                          FormMainClass.lblS2ValueAnt1, FormMainClass.lblN2ValueAnt1, _
                          FormMainClass.lblS1ValueAnt2, FormMainClass.lblN1ValueAnt2, _
                          FormMainClass.lblS2ValueAnt2, FormMainClass.lblN2ValueAnt2, _
                          FormMainClass.lblS1ValueAnt3, FormMainClass.lblN1ValueAnt3, _
                          FormMainClass.lblS2ValueAnt3, FormMainClass.lblN2ValueAnt3)
            Return iptr <> 81
        End If
        If IsFrameOf(sTrama, 48) Then
            If scope_on Then
                DrawSystemScope(sTrama)
                Return iptr <> 48
            End If
            If discovery_on Then
                DrawSystemDiscovery(sTrama)
                Return iptr <> 48
            End If
        End If
        If IsFrameOf(sTrama, 87) AndAlso iptr = 87 Then
            discovery_on = False
            bClearGraphics = True
            FormMainClass.bttDiscovery.Text = FormLanguagesClass.DataGridLanguages.Item(stconfig.ilanguage, 112).Value
        ElseIf IsFrameOf(sTrama, 89) AndAlso iptr = 89 Then
            scope_on = False
            bClearGraphics = True
        End If
        Return False
    End Function

    ' True when the frame starts with the reply head of command iCmd (an empty head matches nothing).
    Private Function IsFrameOf(ByVal sTrama As String, ByVal iCmd As Integer) As Boolean
        Dim sHead As String = stcmd_serialport.scmd_machine(iCmd).scmd_rx
        Return Len(sHead) > 0 AndAlso Left(sTrama, Len(sHead)) = sHead
    End Function

    ' DISCOVERY on the main window: the twin of DrawReportDiscovery (ModuleReport.Displays.vb), same samples and scale.
    Public Sub DrawSystemDiscovery(ByVal sTrama As String)
        Dim DiscoveryCompletArrayList As New ArrayList
        Dim DiscoveryCompletArrayList2 As New ArrayList
        Dim minim As Integer
        Dim increm As Single
        Dim index As Integer
        Dim jindex As Integer

        Try
            jindex = 0
            For index = 0 To 127
                ' Two hex digits per sample from position 5, as signed bytes ("F6" is -10).
                minim = Val("&H" & Mid(sTrama, 5 + jindex, 2))
                If minim > 127 Then minim = minim - 256

                ' A 0 or 1 in the last entry, or in the last two, takes the current sample.
                If discovery_on AndAlso index > 1 Then
                    If (CType(DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 1), Integer) >= 0 And _
                            CType(DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 1), Integer) <= 1) And _
                            (CType(DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 2), Integer) >= 0 And _
                            CType(DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 2), Integer) <= 1) Then
                        DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 1) = minim
                        DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 2) = minim
                    ElseIf (CType(DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 1), Integer) >= 0 And CType(DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 1), Integer) <= 1) Then
                        DiscoveryCompletArrayList.Item(DiscoveryCompletArrayList.Count - 1) = minim
                    End If
                End If

                DiscoveryCompletArrayList.Add(minim)
                DiscoveryCompletArrayList2.Add(Math.Abs(minim))
                jindex = jindex + 2
            Next
        Catch ex As Exception
        End Try

        ' Full scale: the peak magnitude times 1.3, at least 6, then up to the next multiple of 6 (52 → 54, 6 → 12).
        DiscoveryCompletArrayList2.Sort()
        minim = DiscoveryCompletArrayList2.Item(DiscoveryCompletArrayList2.Count - 1)
        minim = minim * 1.3
        If minim < 6 Then minim = 6
        For index = 0 To 6
            minim = minim + 1
            If minim Mod 6 = 0 Then
                Exit For
            End If
        Next index

        ClearGraficsAction(FormMainClass.lblRxScope, FormMainClass.lblDeactivatorScope, _
            FormMainClass.lblDiscoverySystem, FormMainClass.Line0ms, _
            FormMainClass.Line5ms, FormMainClass.Line10ms, FormMainClass.Line15ms)

        increm = Fix(minim / 6)
        FormMainClass.lblDiscYP0.Text = "0"
        FormMainClass.lblDiscYP1.Text = CInt(increm * 100) / 100
        FormMainClass.lblDiscYP2.Text = CInt(increm * 200) / 100
        FormMainClass.lblDiscYP3.Text = CInt(increm * 300) / 100
        FormMainClass.lblDiscYP4.Text = CInt(increm * 400) / 100
        FormMainClass.lblDiscYP5.Text = CInt(increm * 500) / 100
        FormMainClass.lblDiscYP6.Text = CInt(increm * 600) / 100
        FormMainClass.lblDiscYN1.Text = "-" & FormMainClass.lblDiscYP1.Text
        FormMainClass.lblDiscYN2.Text = "-" & FormMainClass.lblDiscYP2.Text
        FormMainClass.lblDiscYN3.Text = "-" & FormMainClass.lblDiscYP3.Text
        FormMainClass.lblDiscYN4.Text = "-" & FormMainClass.lblDiscYP4.Text
        FormMainClass.lblDiscYN5.Text = "-" & FormMainClass.lblDiscYP5.Text
        FormMainClass.lblDiscYN6.Text = "-" & FormMainClass.lblDiscYP6.Text

        If FormMainClass.optLinear.Checked Then
            DrawLinearDiscovery(DiscoveryCompletArrayList, minim, FormMainClass.lblDiscoverySystem)
        Else
            DrawGraphicalDiscovery(DiscoveryCompletArrayList, minim, FormMainClass.lblDiscoverySystem, _
                                   FormMainClass.lblColorSystemTx, FormMainClass.lblColorOtherSystems, _
                                   FormMainClass.lblColorNoise)
        End If
    End Sub

    ' Scope on the main window: the twin of DrawReportScope.
    Private Sub DrawSystemScope(ByVal sTrama As String)
        Dim ScopeVListByteSingle As New ArrayList
        Dim minim, index As Integer

        Try
            For index = 0 To 127
                minim = Val("&H" & Mid(sTrama, 5 + index * 2, 2))
                If minim > 127 Then minim = minim - 256
                ScopeVListByteSingle.Add(minim)
            Next
        Catch ex As Exception
        End Try

        DrawDigitalScope(ScopeVListByteSingle, MachinesOnSystem.Item(sMachineSelected), _
                         FormMainClass.GroupBoxSlideBarsRx, _
                         FormMainClass.lblS1ValueAnt1, FormMainClass.lblN1ValueAnt1, _
                         FormMainClass.lblS2ValueAnt1, FormMainClass.lblN2ValueAnt1, _
                         FormMainClass.lblS1ValueAnt2, FormMainClass.lblN1ValueAnt2, _
                         FormMainClass.lblS2ValueAnt2, FormMainClass.lblN2ValueAnt2, _
                         FormMainClass.lblS1ValueAnt3, FormMainClass.lblN1ValueAnt3, _
                         FormMainClass.lblS2ValueAnt3, FormMainClass.lblN2ValueAnt3)
    End Sub

End Module
