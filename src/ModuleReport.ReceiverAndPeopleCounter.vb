' Lays out the report form's receiver tab and people-counter panel to suit the connected machine,
' chosen by the model code in InfoVersion.iModel and, for some options, by the firmware number in
' InfoVersion.iVersion. Each routine first forces every control it touches into a fixed baseline
' state and then overrides that baseline for the recognised model codes. Both write straight to
' the shared FormShowReportClass instance, so that form must already exist. The people-counter
' routine passes models 4 and 8 on to DisplayReportConfigurationPeopleCounter once their group
' boxes are enabled.
Imports System.Drawing.Imaging.PixelFormat
Imports System.Drawing.Drawing2D

Partial Module ModuleReport

    ''' <summary>
    ''' Model codes not matched below (5, 6, 7 or above 8) keep the baseline set at the top: antenna
    ''' tab shown, mono tab hidden, threshold combo and every background checkbox disabled.
    ''' </summary>
    Private Sub SetUpReportControlsReceiverTab(ByVal InfoMachineActual As MachinesOnSystem_type)
        ' Hands over the slide-bar labels and button panels plus all twelve per-antenna
        ' S1/N1/S2/N2 value labels before the model-specific layout is applied.
        ClearSlideBars(FormShowReportClass.lblVL2, FormShowReportClass.pnlV2Buttons, FormShowReportClass.lblVL1, FormShowReportClass.pnlV1Buttons, FormShowReportClass.lblTemp, FormShowReportClass.pnlTempButtons, FormShowReportClass.GroupBoxSlideBarsRx, FormShowReportClass.lblS1ValueAnt1, FormShowReportClass.lblN1ValueAnt1, FormShowReportClass.lblS2ValueAnt1, FormShowReportClass.lblN2ValueAnt1, FormShowReportClass.lblS1ValueAnt2, FormShowReportClass.lblN1ValueAnt2, FormShowReportClass.lblS2ValueAnt2, FormShowReportClass.lblN2ValueAnt2, FormShowReportClass.lblS1ValueAnt3, FormShowReportClass.lblN1ValueAnt3, FormShowReportClass.lblS2ValueAnt3, FormShowReportClass.lblN2ValueAnt3)
        ' Baseline: only antenna 1's LED and digital panels are shown, the second-loop signal and
        ' noise elements are visible, and the label panel is 100 high to fit both loops.
        FormShowReportClass.TabControlAntennasRX.Visible = True
        FormShowReportClass.TabControlRxMono.Visible = False
        FormShowReportClass.pnlRxLedsLevelsAnt1.Visible = True
        FormShowReportClass.pnlDigitalValuesA1.Visible = True
        FormShowReportClass.pnlRxLedsLevelsAnt2.Visible = False
        FormShowReportClass.pnlRxLedsLevelsAnt3.Visible = False
        FormShowReportClass.cmbMultThreshold.Enabled = False
        FormShowReportClass.chkBackGroundAnt1.Enabled = False
        FormShowReportClass.chkBackGroundAnt2.Enabled = False
        FormShowReportClass.chkBackGroundAnt3.Enabled = False
        FormShowReportClass.chkReceiverLoop2Ant1.Visible = True
        FormShowReportClass.GroupBoxRxNoiseMono.Enabled = True
        FormShowReportClass.PanelR1L2Signal.Visible = True
        FormShowReportClass.PanelR1L2Noise.Visible = True
        FormShowReportClass.lblS2ValueAnt1.Visible = True
        FormShowReportClass.lblN2ValueAnt1.Visible = True
        FormShowReportClass.lblS2.Visible = True
        FormShowReportClass.lblN2.Visible = True
        FormShowReportClass.pnlRxLabels.Height = 100

        ' Models 0 and 1 both show the mono tab titled with language entry 128; the antenna tab
        ' stays visible from the baseline.
        If InfoMachineActual.InfoVersion.iModel = 0 Then
            FormShowReportClass.TabControlRxMono.Visible = True
            FormShowReportClass.TabControlRxMono.TabPages(0).Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 128).Value
            FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlRxMono.TabPages(0).Text
        ElseIf InfoMachineActual.InfoVersion.iModel = 1 Then
            FormShowReportClass.TabControlRxMono.Visible = True
            FormShowReportClass.GroupBoxRxNoiseMono.Enabled = True
            FormShowReportClass.TabControlRxMono.TabPages(0).Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 128).Value
            FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlRxMono.TabPages(0).Text
        ElseIf InfoMachineActual.InfoVersion.iModel = 2 Then
            ' Model 2 takes its title from language entry 198 and brings the mono tab to the
            ' front. It is a single-loop layout: the noise group is disabled, the second-loop
            ' panels and labels are hidden, and the label panel shrinks to 50.
            FormShowReportClass.TabControlRxMono.TabPages(0).Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 198).Value
            FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlRxMono.TabPages(0).Text
            FormShowReportClass.TabControlRxMono.Visible = True
            FormShowReportClass.TabControlRxMono.BringToFront()
            FormShowReportClass.GroupBoxRxNoiseMono.Enabled = False
            FormShowReportClass.PanelR1L2Signal.Visible = False
            FormShowReportClass.PanelR1L2Noise.Visible = False
            FormShowReportClass.lblS2ValueAnt1.Visible = False
            FormShowReportClass.lblN2ValueAnt1.Visible = False
            FormShowReportClass.lblS2.Visible = False
            FormShowReportClass.lblN2.Visible = False
            FormShowReportClass.pnlRxLabels.Height = 50
        ElseIf InfoMachineActual.InfoVersion.iModel = 3 Or InfoMachineActual.InfoVersion.iModel = 4 Then
            ' Models 3 and 4 use the antenna tab, and the slide-bar group takes the title of its
            ' first page.
            FormShowReportClass.TabControlAntennasRX.Visible = True
            FormShowReportClass.cmbMultThreshold.Enabled = True
            FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlAntennasRX.TabPages(0).Text

            ' Inside this branch iModel is 3 or 4, so only iVersion decides here. Version 6 or
            ' later enables antenna 1's background checkbox, and 144 or later also enables
            ' antennas 2 and 3. For example, version 100 enables antenna 1 only.
            If InfoMachineActual.InfoVersion.iVersion >= 6 Or InfoMachineActual.InfoVersion.iModel = 8 Then
                FormShowReportClass.chkBackGroundAnt1.Enabled = True

            End If
            If InfoMachineActual.InfoVersion.iVersion >= 144 Or InfoMachineActual.InfoVersion.iModel = 8 Then
                FormShowReportClass.chkBackGroundAnt2.Enabled = True
                FormShowReportClass.chkBackGroundAnt3.Enabled = True
            End If

        ElseIf InfoMachineActual.InfoVersion.iModel = 8 Then

            ' Model 8 combines the antenna-tab layout with the single-loop label layout of model
            ' 2. It enables the background checkbox on all three antennas whatever the version and
            ' hides antenna 1's second-loop checkbox.
            FormShowReportClass.TabControlAntennasRX.Visible = True
            FormShowReportClass.cmbMultThreshold.Enabled = True
            FormShowReportClass.GroupBoxSlideBarsRx.Text = FormShowReportClass.TabControlAntennasRX.TabPages(0).Text

            FormShowReportClass.lblS2.Visible = False
            FormShowReportClass.lblN2.Visible = False

            FormShowReportClass.PanelR1L2Signal.Visible = False
            FormShowReportClass.PanelR1L2Noise.Visible = False
            FormShowReportClass.lblS2ValueAnt1.Visible = False
            FormShowReportClass.lblN2ValueAnt1.Visible = False
            FormShowReportClass.pnlRxLabels.Height = 50

            FormShowReportClass.PanelR1L2Signal.Visible = False
            FormShowReportClass.PanelR1L2Noise.Visible = False
            FormShowReportClass.lblS2ValueAnt1.Visible = False
            FormShowReportClass.lblN2ValueAnt1.Visible = False
            FormShowReportClass.lblS2.Visible = False
            FormShowReportClass.lblN2.Visible = False
            FormShowReportClass.pnlRxLabels.Height = 50

            FormShowReportClass.chkBackGroundAnt1.Enabled = True
            FormShowReportClass.chkReceiverLoop2Ant1.Visible = False
            FormShowReportClass.chkBackGroundAnt2.Enabled = True
            FormShowReportClass.chkBackGroundAnt3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Baseline: the auto-config button, the four antenna-side labels and both people-counter
    ''' groups are disabled, and the labels and counter icons are hidden. Only models 4 and 8
    ''' re-enable anything. The empty Catch discards any exception, so a failure partway leaves the
    ''' controls in whatever state had been reached.
    ''' </summary>
    Private Sub SetUpReportControlsPeopleCounter(ByVal InfoMachineActual As MachinesOnSystem_type)
        Try
            FormShowReportClass.bttPCAutoConfig.Enabled = False
            FormShowReportClass.lblAntRx1Side1.Enabled = False
            FormShowReportClass.lblAntRx1Side2.Enabled = False
            FormShowReportClass.lblAntRx2Side1.Enabled = False
            FormShowReportClass.lblAntRx2Side2.Enabled = False
            FormShowReportClass.GroupBoxPC1.Enabled = False
            FormShowReportClass.GroupBoxPC2.Enabled = False
            FormShowReportClass.lblAntRx1Side1.Visible = False
            FormShowReportClass.lblAntRx1Side2.Visible = False
            FormShowReportClass.lblAntRx2Side1.Visible = False
            FormShowReportClass.lblAntRx2Side2.Visible = False
            FormShowReportClass.lblIcoPCounter1.Visible = False
            FormShowReportClass.lblIcoPCounter2.Visible = False
            FormShowReportClass.pctSystems.BackgroundImage = My.Resources.UNAVAILABLE
            ' Collapsing the first column to zero width hides its contents without removing them
            ' from the table.
            FormShowReportClass.tblPeopleCounter.ColumnStyles(0).Width = 0
            ' The 700 design width is scaled by iPixelX, and CInt rounds to the nearest integer,
            ' so an iPixelX of 1.25 gives 875.
            FormShowReportClass.tblPeopleCounter.Width = CInt(700 * iPixelX)
            FormShowReportClass.tblPeopleCounter.Left = FormShowReportClass.tblPC1.Left
            If InfoMachineActual.InfoVersion.iModel = 4 Or InfoMachineActual.InfoVersion.iModel = 8 Then
                FormShowReportClass.GroupBoxPC1.Enabled = True
                FormShowReportClass.GroupBoxPC2.Enabled = True
                ' Firmware 21 or later, or any model 8, enables the four antenna-side labels.
                ' Their Visible flags stay False from the baseline, so this routine leaves them
                ' hidden.
                If InfoMachineActual.InfoVersion.iVersion >= 21 Or InfoMachineActual.InfoVersion.iModel = 8 Then  'CAL 2.1 Arreglat agregar ModeL
                    FormShowReportClass.lblAntRx1Side1.Enabled = True
                    FormShowReportClass.lblAntRx1Side2.Enabled = True
                    FormShowReportClass.lblAntRx2Side1.Enabled = True
                    FormShowReportClass.lblAntRx2Side2.Enabled = True
                End If
                ' Reached only for models 4 and 8, after both group boxes have been enabled.
                DisplayReportConfigurationPeopleCounter(InfoMachineActual, 0)
            End If
        Catch
        End Try
    End Sub

End Module
