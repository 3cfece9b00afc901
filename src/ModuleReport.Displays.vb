' Turns the hex payload of a received frame into the report form's receiver displays: antenna
' panel visibility, slide bars, the discovery graph and the digital scope. The parsing methods
' read 128 two-digit hex bytes starting at character 5 of the frame and turn each into a signed
' value from -128 to 127. The parsed lists and the form's controls are handed to shared drawing
' routines. Every method works directly on the controls of FormShowReportClass.
Option Strict Off
Option Explicit On
Partial Module ModuleReport
    ''' <summary>
    ''' Shows only the level and digital-value panels of the antenna whose tab is selected, and
    ''' titles the slide-bar group box after that tab. Models other than 3, 4 and 8, and any
    ''' selected index outside 0 to 2, leave the form unchanged.
    ''' </summary>
    Public Sub UpdateReportAntennasRxVisualization(ByVal InfoMachineActual As MachinesOnSystem_type)

        ' Models 3 and 4 only switch the three antenna panel pairs. Model 8 also toggles the
        ' second signal/noise row.
        If InfoMachineActual.InfoVersion.iModel = 3 Or _
        InfoMachineActual.InfoVersion.iModel = 4 Then
            'NOU si NOU 19.05.2010
            If FormShowReportClass.TabControlAntennasRX.SelectedIndex = 0 Then
                ' The group box caption copies the selected tab's text, so renaming a tab also
                ' changes this caption.
                FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlAntennasRX.TabPages(0).Text
                FormShowReportClass.pnlRxLedsLevelsAnt1.Visible = True
                FormShowReportClass.pnlDigitalValuesA1.Visible = True
                FormShowReportClass.pnlRxLedsLevelsAnt2.Visible = False
                FormShowReportClass.pnlDigitalValuesA2.Visible = False
                FormShowReportClass.pnlRxLedsLevelsAnt3.Visible = False
                FormShowReportClass.pnlDigitalValuesA3.Visible = False
            ElseIf FormShowReportClass.TabControlAntennasRX.SelectedIndex = 1 Then
                FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlAntennasRX.TabPages(1).Text
                FormShowReportClass.pnlRxLedsLevelsAnt1.Visible = False
                FormShowReportClass.pnlDigitalValuesA1.Visible = False
                FormShowReportClass.pnlRxLedsLevelsAnt2.Visible = True
                FormShowReportClass.pnlDigitalValuesA2.Visible = True
                FormShowReportClass.pnlRxLedsLevelsAnt3.Visible = False
                FormShowReportClass.pnlDigitalValuesA3.Visible = False
            ElseIf FormShowReportClass.TabControlAntennasRX.SelectedIndex = 2 Then
                FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlAntennasRX.TabPages(2).Text
                FormShowReportClass.pnlRxLedsLevelsAnt1.Visible = False
                FormShowReportClass.pnlDigitalValuesA1.Visible = False
                FormShowReportClass.pnlRxLedsLevelsAnt2.Visible = False
                FormShowReportClass.pnlDigitalValuesA2.Visible = False
                FormShowReportClass.pnlRxLedsLevelsAnt3.Visible = True
                FormShowReportClass.pnlDigitalValuesA3.Visible = True
            End If
        ElseIf InfoMachineActual.InfoVersion.iModel = 8 Then
            If FormShowReportClass.TabControlAntennasRX.SelectedIndex = 0 Then
                FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlAntennasRX.TabPages(0).Text
                FormShowReportClass.pnlRxLedsLevelsAnt1.Visible = True
                FormShowReportClass.pnlDigitalValuesA1.Visible = True
                FormShowReportClass.pnlRxLedsLevelsAnt2.Visible = False
                FormShowReportClass.pnlDigitalValuesA2.Visible = False
                FormShowReportClass.pnlRxLedsLevelsAnt3.Visible = False
                FormShowReportClass.pnlDigitalValuesA3.Visible = False
                'ADD new 14.12.2011
                FormShowReportClass.lblS2.Visible = False
                FormShowReportClass.lblN2.Visible = False
                ' On the first antenna tab of model 8, the second signal/noise labels, values and
                ' bar panels are hidden. The label panel shrinks to 50 so that no empty row is
                ' left.
                FormShowReportClass.pnlRxLabels.Height = 50
                FormShowReportClass.lblS2ValueAnt1.Visible = False
                FormShowReportClass.lblN2ValueAnt1.Visible = False
                FormShowReportClass.PanelR1L2Signal.Visible = False
                FormShowReportClass.PanelR1L2Noise.Visible = False
            ElseIf FormShowReportClass.TabControlAntennasRX.SelectedIndex = 1 Then
                FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlAntennasRX.TabPages(1).Text
                FormShowReportClass.pnlRxLedsLevelsAnt1.Visible = False
                FormShowReportClass.pnlDigitalValuesA1.Visible = False
                FormShowReportClass.pnlRxLedsLevelsAnt2.Visible = True
                FormShowReportClass.pnlDigitalValuesA2.Visible = True
                FormShowReportClass.pnlRxLedsLevelsAnt3.Visible = False
                FormShowReportClass.pnlDigitalValuesA3.Visible = False
                'ADD new 14.12.2011
                FormShowReportClass.lblS2.Visible = True
                FormShowReportClass.lblN2.Visible = True
                ' Tabs 1 and 2 of model 8 show the second row again and restore the label panel to
                ' 100. These lines mirror the tab 0 branch, so the two must be changed together.
                FormShowReportClass.pnlRxLabels.Height = 100
                FormShowReportClass.lblS2ValueAnt1.Visible = True
                FormShowReportClass.lblN2ValueAnt1.Visible = True
                FormShowReportClass.PanelR1L2Signal.Visible = True
                FormShowReportClass.PanelR1L2Noise.Visible = True
            ElseIf FormShowReportClass.TabControlAntennasRX.SelectedIndex = 2 Then
                FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlAntennasRX.TabPages(2).Text
                FormShowReportClass.pnlRxLedsLevelsAnt1.Visible = False
                FormShowReportClass.pnlDigitalValuesA1.Visible = False
                FormShowReportClass.pnlRxLedsLevelsAnt2.Visible = False
                FormShowReportClass.pnlDigitalValuesA2.Visible = False
                FormShowReportClass.pnlRxLedsLevelsAnt3.Visible = True
                FormShowReportClass.pnlDigitalValuesA3.Visible = True
                'ADD new 14.12.2011
                FormShowReportClass.lblS2.Visible = True
                FormShowReportClass.lblN2.Visible = True
                FormShowReportClass.pnlRxLabels.Height = 100
                FormShowReportClass.lblS2ValueAnt1.Visible = True
                FormShowReportClass.lblN2ValueAnt1.Visible = True
                FormShowReportClass.PanelR1L2Signal.Visible = True
                FormShowReportClass.PanelR1L2Noise.Visible = True
            End If
        End If

    End Sub
    'NOU si NOU 19.05.2010
    Public Sub DrawReportSlidebars(ByVal strama As String)


        ' Passes the frame unchanged to the shared slide-bar routine, together with the report
        ' form's own voltage, temperature and per-antenna signal/noise controls.
        DrawSlidebars(strama, _
                      FormShowReportClass.lblVL2, _
                      FormShowReportClass.pnlV2Buttons, _
                      FormShowReportClass.lblVL1, _
                      FormShowReportClass.pnlV1Buttons, _
                      FormShowReportClass.lblTemp, _
                      FormShowReportClass.pnlTempButtons, _
                      FormShowReportClass.GroupBoxSlideBarsRx, _
                      FormShowReportClass.lblS1ValueAnt1, _
                      FormShowReportClass.lblN1ValueAnt1, _
                      FormShowReportClass.lblS2ValueAnt1, _
                      FormShowReportClass.lblN2ValueAnt1, _
                      FormShowReportClass.lblS1ValueAnt2, _
                      FormShowReportClass.lblN1ValueAnt2, _
                      FormShowReportClass.lblS2ValueAnt2, _
                      FormShowReportClass.lblN2ValueAnt2, _
                      FormShowReportClass.lblS1ValueAnt3, _
                      FormShowReportClass.lblN1ValueAnt3, _
                      FormShowReportClass.lblS2ValueAnt3, _
                      FormShowReportClass.lblN2ValueAnt3)
    End Sub
    'DISCOVERY
    Public Sub DrawReportDiscovery(ByVal strama As String)
        ' citeste o mostra frecventele captate cat si puterile corespunzatoare
        'implementeaza discovery process
        Dim DiscoveryCompletArrayList As New ArrayList
        ' The first list keeps the signed samples in order for drawing. The second keeps their
        ' absolute values, used only to find the largest magnitude for the vertical scale.
        Dim DiscoveryCompletArrayList2 As New ArrayList
        Dim minim As Integer
        Dim increm As Single
        Dim index As Integer
        Dim jindex As Integer
        Dim VLabel2 As Label
        Dim VLabel1 As Label

        ' Any exception while parsing ends the loop silently, and the samples read so far are
        ' still drawn.
        Try
            jindex = 0

            DiscoveryCompletArrayList.Clear()
            DiscoveryCompletArrayList2.Clear()

            'Get Full Discovery from Rx
            For index = 0 To 127

                ' Mid is 1-based, so the first four characters of the frame are skipped and sample
                ' n comes from characters 5+2n and 6+2n. For example, "F6" gives 246.
                minim = Val("&H" & Mid(strama, 5 + jindex, 2))
                ' Reads the byte as two's complement, so 246 becomes -10 and values up to 127 stay
                ' positive.
                If minim > 127 Then minim = minim - 256

                ' In discovery mode, from the third sample on, stored values of 0 or 1 at the end
                ' of the list are overwritten by the current sample. If both of the last two are
                ' in 0..1, both are replaced; if only the last one is, only that one is. This
                ' happens before the current sample is appended, and index > 1 guarantees the list
                ' already holds two items.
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
                ' The magnitude list gets the raw sample, not the smoothed one, so the scale comes
                ' from what was actually received.
                DiscoveryCompletArrayList2.Add(Math.Abs(minim))

                jindex = jindex + 2
            Next
        Catch ex As Exception
        End Try

        ' After an ascending sort, the last item is the largest absolute sample.
        DiscoveryCompletArrayList2.Sort()
        minim = DiscoveryCompletArrayList2.Item(DiscoveryCompletArrayList2.Count - 1)

        ' Assigning to an Integer rounds the product. A peak of 20 gives 26, and a peak below 5 is
        ' raised to 6.
        minim = minim * 1.3
        If minim < 6 Then minim = 6

        ' Increments at least once and stops at the next multiple of 6. Because seven steps always
        ' cross one, 26 ends at 30 and 6 ends at 12. The scale is therefore always divisible into
        ' six equal divisions.
        For index = 0 To 6
            minim = minim + 1
            If minim Mod 6 = 0 Then
                Exit For
            End If
        Next index

        If minim = 0 Then
            Exit Sub
        End If

        VLabel1 = New Label
        VLabel2 = New Label

        ClearGraficsAction(VLabel1, VLabel2, _
            FormShowReportClass.lblDiscoverySystem, FormShowReportClass.Line0ms, _
            FormShowReportClass.Line5ms, FormShowReportClass.Line10ms, FormShowReportClass.Line15ms)

        ' Because minim is a multiple of 6 here, Fix gives the exact division size: 30 / 6 = 5.
        increm = Fix(minim / 6)

        FormShowReportClass.lblDiscYP0.Text = "0"
        ' Each label is k times the division, rounded to two decimals. With a division of 5, the
        ' labels read 5, 10, 15 up to 30.
        FormShowReportClass.lblDiscYP1.Text = CInt(increm * 100) / 100
        FormShowReportClass.lblDiscYP2.Text = CInt(increm * 200) / 100
        FormShowReportClass.lblDiscYP3.Text = CInt(increm * 300) / 100
        FormShowReportClass.lblDiscYP4.Text = CInt(increm * 400) / 100
        FormShowReportClass.lblDiscYP5.Text = CInt(increm * 500) / 100
        FormShowReportClass.lblDiscYP6.Text = CInt(increm * 600) / 100

        ' The negative axis reuses the positive label texts with a minus sign, so the graph is
        ' symmetric around zero.
        FormShowReportClass.lblDiscYN1.Text = "-" & FormShowReportClass.lblDiscYP1.Text
        FormShowReportClass.lblDiscYN2.Text = "-" & FormShowReportClass.lblDiscYP2.Text
        FormShowReportClass.lblDiscYN3.Text = "-" & FormShowReportClass.lblDiscYP3.Text
        FormShowReportClass.lblDiscYN4.Text = "-" & FormShowReportClass.lblDiscYP4.Text
        FormShowReportClass.lblDiscYN5.Text = "-" & FormShowReportClass.lblDiscYP5.Text
        FormShowReportClass.lblDiscYN6.Text = "-" & FormShowReportClass.lblDiscYP6.Text

        ' The Linear option picks the line plot. Otherwise, the graphical plot also receives the
        ' three colour-legend labels. Both plots get the signed, smoothed samples and the rounded
        ' scale.
        If FormShowReportClass.optLinear.Checked Then
            DrawLinearDiscovery(DiscoveryCompletArrayList, minim, _
                                                FormShowReportClass.lblDiscoverySystem)
        Else
            DrawGraphicalDiscovery(DiscoveryCompletArrayList, minim, _
                                                FormShowReportClass.lblDiscoverySystem, _
                                                FormShowReportClass.lblColorSystemTx, _
                                                FormShowReportClass.lblColorOtherSystems, _
                                                FormShowReportClass.lblColorNoise)
        End If

    End Sub
    ''' <summary>
    ''' Parses the frame the same way as discovery, but without smoothing or scaling. It then passes
    ''' the samples and the machine info to the shared scope routine with the report form's
    ''' signal/noise labels.
    ''' </summary>
    Public Sub DrawReportScope(ByVal strama As String, _
                                      ByVal InfoMachineActual As MachinesOnSystem_type)
        Dim ScopeVListByteSingle As New ArrayList
        Dim minim, index, jindex As Integer

        Try
            jindex = 0

            'Alocati datele din slave
            ScopeVListByteSingle.Clear()

            'epuizat toata bufferul
            For index = 0 To 127
                ' Same layout as discovery: 128 hex byte pairs starting at character 5.
                minim = Val("&H" & Mid(strama, 5 + jindex, 2))
                If minim > 127 Then
                    minim = minim - 256
                End If

                ScopeVListByteSingle.Add(minim)

                jindex = jindex + 2
            Next
        Catch ex As Exception
        End Try

        ' If parsing failed partway, the list holds only the samples read before the failure.
        DrawDigitalScope(ScopeVListByteSingle, InfoMachineActual, _
                                 FormShowReportClass.GroupBoxSlideBarsRx, _
                                 FormShowReportClass.lblS1ValueAnt1, FormShowReportClass.lblN1ValueAnt1, _
                                 FormShowReportClass.lblS2ValueAnt1, FormShowReportClass.lblN2ValueAnt1, _
                                 FormShowReportClass.lblS1ValueAnt2, FormShowReportClass.lblN1ValueAnt2, _
                                 FormShowReportClass.lblS2ValueAnt2, FormShowReportClass.lblN2ValueAnt2, _
                                 FormShowReportClass.lblS1ValueAnt3, FormShowReportClass.lblN1ValueAnt3, _
                                 FormShowReportClass.lblS2ValueAnt3, FormShowReportClass.lblN2ValueAnt3)

    End Sub

End Module
