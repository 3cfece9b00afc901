' Fills the report form's configuration area on FormShowReportClass from a machine record. One
' routine picks a system picture and shows antenna and people-counter icons for a configuration
' number. Another rebuilds the alarm tree with captions from the language grid, and a third sets
' the date and time pickers from a fixed-layout timestamp string. The routines share no state of
' their own; they write straight to the form's controls and read the globals iPixelX and stconfig.
' The icon routine reads each icon label's Tag when it runs, so the Tags decide which icon images
' appear.
Partial Module ModuleReport

    Public Sub DisplayReportConfigurationPeopleCounter(ByVal InfoMachineActual As MachinesOnSystem_type, ByVal iView As Integer)
        '
        Dim a As Integer = 0
        ' The offset a is subtracted from both Left and Top of every icon label, so the whole icon
        ' group moves diagonally as one block.
        Dim b As Integer = 0
        ' The table's width and left edge scale with iPixelX. For example, with iPixelX = 0.8 the
        ' width becomes 560 and the left edge 56.
        FormShowReportClass.tblPeopleCounter.Width = 700 * iPixelX
        FormShowReportClass.tblPeopleCounter.Left = 70 * iPixelX
        ' Every icon label is hidden first, so each Case below only has to turn on what it uses. A
        ' configuration number outside 0 to 15 leaves all icons hidden and the previous background
        ' image in place.
        FormShowReportClass.lblPeopleCounterTitle.Visible = False
        FormShowReportClass.lblAntRx1Side1.Visible = False
        FormShowReportClass.lblAntRx1Side2.Visible = False
        FormShowReportClass.lblAntRx2Side1.Visible = False
        FormShowReportClass.lblAntRx2Side2.Visible = False
        FormShowReportClass.lblIcoPCounter1.Visible = False
        FormShowReportClass.lblIcoPCounter2.Visible = False

        ' Below full scale the icon positions are not multiplied by iPixelX; they are shifted up
        ' and left by a fixed 75 instead. For example, lblIcoPCounter1 moves from (263, 113) to
        ' (188, 38).
        If iPixelX < 1 Then
            a = 75
            b = 10
        End If
        ' The counter icons keep the same Top in every layout. Only Left changes, which places
        ' them at fixed horizontal slots over the system picture.
        FormShowReportClass.lblIcoPCounter1.Left = 263 - a
        FormShowReportClass.lblIcoPCounter1.Top = 113 - a
        FormShowReportClass.lblIcoPCounter2.Left = 398 - a
        FormShowReportClass.lblIcoPCounter2.Top = 113 - a
        '
        FormShowReportClass.lblAntRx1Side1.Left = 435 - a
        FormShowReportClass.lblAntRx1Side1.Top = 113 - a
        FormShowReportClass.lblAntRx1Side2.Left = 567 - a
        FormShowReportClass.lblAntRx1Side2.Top = 113 - a
        '
        FormShowReportClass.lblAntRx2Side1.Left = 76 - a
        FormShowReportClass.lblAntRx2Side1.Top = 113 - a
        FormShowReportClass.lblAntRx2Side2.Left = 214 - a
        FormShowReportClass.lblAntRx2Side2.Top = 113 - a
        '
        Select Case InfoMachineActual.iConfiguration
            '
            Case 0  'TUNING TX
                FormShowReportClass.lblPeopleCounterTitle.Visible = True
                FormShowReportClass.pctSystems.BackgroundImage = My.Resources.TX
                FormShowReportClass.lblIcoPCounter1.Visible = True
                FormShowReportClass.lblIcoPCounter2.Visible = True
                ' The image index comes from the label's Tag. Side 1 labels use 1 when the Tag is
                ' the string ON and 3 otherwise, while side 2 labels use 0 and 2. A missing or
                ' different Tag therefore shows the off image.
                FormShowReportClass.lblIcoPCounter1.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter1.Tag) = "ON", 1, 3)
                FormShowReportClass.lblIcoPCounter2.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter2.Tag) = "ON", 0, 2)
                '
            Case 1, 5  'TUNING PC ON EACH SIDE OR PC ON RX2 SIDE 1 TX SIDE 2
                FormShowReportClass.lblPeopleCounterTitle.Visible = True
                FormShowReportClass.lblIcoPCounter1.Visible = True
                FormShowReportClass.lblIcoPCounter2.Visible = True
                ' Configuration 1 shows the RX1 antenna pair, and 5 shows the RX2 pair with its
                ' own picture. The counter icons use the same Tag rule in both.
                If InfoMachineActual.iConfiguration = 1 Then
                    FormShowReportClass.pctSystems.BackgroundImage = My.Resources.TX_RX1
                    FormShowReportClass.lblAntRx1Side1.Visible = True
                    FormShowReportClass.lblAntRx1Side2.Visible = True
                    FormShowReportClass.lblAntRx1Side1.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx1Side1.Tag) = "ON", 1, 3)
                    FormShowReportClass.lblAntRx1Side2.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx1Side2.Tag) = "ON", 0, 2)
                    FormShowReportClass.lblIcoPCounter1.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter1.Tag) = "ON", 1, 3)
                    FormShowReportClass.lblIcoPCounter2.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter2.Tag) = "ON", 0, 2)
                Else        '(5) TUNING RX2 SIDE1 TX SIDE 2
                    FormShowReportClass.lblAntRx2Side1.Visible = True
                    FormShowReportClass.lblAntRx2Side2.Visible = True
                    FormShowReportClass.pctSystems.BackgroundImage = My.Resources.RX2_TX
                    FormShowReportClass.lblAntRx2Side1.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx2Side1.Tag) = "ON", 1, 3)
                    FormShowReportClass.lblAntRx2Side2.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx2Side2.Tag) = "ON", 0, 2)
                    FormShowReportClass.lblIcoPCounter1.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter1.Tag) = "ON", 1, 3)
                    FormShowReportClass.lblIcoPCounter2.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter2.Tag) = "ON", 0, 2)
                End If
                '
            Case 2, 3, 4
                ' Configurations 2 to 4 share this branch. It shows the counter icons together
                ' with an error picture.
                FormShowReportClass.lblPeopleCounterTitle.Visible = True
                FormShowReportClass.lblIcoPCounter1.Visible = True
                FormShowReportClass.lblIcoPCounter2.Visible = True
                If InfoMachineActual.iConfiguration = 1 Then
                    FormShowReportClass.pctSystems.BackgroundImage = My.Resources.TX_RX1_ERROR
                    FormShowReportClass.lblAntRx1Side1.Visible = True
                    FormShowReportClass.lblAntRx1Side2.Visible = True
                    FormShowReportClass.lblAntRx1Side1.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx1Side1.Tag) = "ON", 1, 3)
                    FormShowReportClass.lblAntRx1Side2.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx1Side2.Tag) = "ON", 0, 2)
                    FormShowReportClass.lblIcoPCounter1.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter1.Tag) = "ON", 1, 3)
                    FormShowReportClass.lblIcoPCounter2.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter2.Tag) = "ON", 0, 2)
                Else
                    FormShowReportClass.pctSystems.BackgroundImage = My.Resources.RX2_TX_ERROR
                    FormShowReportClass.lblAntRx2Side1.Visible = True
                    FormShowReportClass.lblAntRx2Side2.Visible = True
                    FormShowReportClass.lblAntRx2Side1.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx2Side1.Tag) = "ON", 1, 3)
                    FormShowReportClass.lblAntRx2Side2.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx2Side2.Tag) = "ON", 0, 2)
                    FormShowReportClass.lblIcoPCounter1.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter1.Tag) = "ON", 1, 3)
                    FormShowReportClass.lblIcoPCounter2.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter2.Tag) = "ON", 0, 2)
                End If
                '
            Case 6
                ' Configuration 6 is the only non-error layout that shows both antenna pairs and
                ' both counters at once.
                FormShowReportClass.pctSystems.BackgroundImage = My.Resources.RX2_TX_RX1
                FormShowReportClass.lblPeopleCounterTitle.Visible = True
                FormShowReportClass.lblIcoPCounter1.Visible = True
                FormShowReportClass.lblIcoPCounter2.Visible = True
                FormShowReportClass.lblAntRx1Side1.Visible = True
                FormShowReportClass.lblAntRx1Side2.Visible = True
                FormShowReportClass.lblAntRx2Side1.Visible = True
                FormShowReportClass.lblAntRx2Side2.Visible = True
                '
                FormShowReportClass.lblAntRx2Side1.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx2Side1.Tag) = "ON", 1, 3)
                FormShowReportClass.lblAntRx2Side2.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx2Side2.Tag) = "ON", 0, 2)
                FormShowReportClass.lblAntRx1Side1.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx1Side1.Tag) = "ON", 1, 3)
                FormShowReportClass.lblAntRx1Side2.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx1Side2.Tag) = "ON", 0, 2)
                FormShowReportClass.lblIcoPCounter1.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter1.Tag) = "ON", 1, 3)
                FormShowReportClass.lblIcoPCounter2.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter2.Tag) = "ON", 0, 2)
                '
            Case 7, 8, 9, 10, 11, 12, 13, 14
                ' Configurations 7 to 14 all use the same layout as 6, but with the error picture.
                FormShowReportClass.pctSystems.BackgroundImage = My.Resources.RX2_TX_RX1_ERROR
                FormShowReportClass.lblPeopleCounterTitle.Visible = True
                FormShowReportClass.lblIcoPCounter1.Visible = True
                FormShowReportClass.lblIcoPCounter2.Visible = True
                FormShowReportClass.lblAntRx1Side1.Visible = True
                FormShowReportClass.lblAntRx1Side2.Visible = True
                FormShowReportClass.lblAntRx2Side1.Visible = True
                FormShowReportClass.lblAntRx2Side2.Visible = True
                '
                FormShowReportClass.lblAntRx2Side1.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx2Side1.Tag) = "ON", 1, 3)
                FormShowReportClass.lblAntRx2Side2.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx2Side2.Tag) = "ON", 0, 2)
                FormShowReportClass.lblAntRx1Side1.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx1Side1.Tag) = "ON", 1, 3)
                FormShowReportClass.lblAntRx1Side2.ImageIndex = IIf(CStr(FormShowReportClass.lblAntRx1Side2.Tag) = "ON", 0, 2)
                FormShowReportClass.lblIcoPCounter1.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter1.Tag) = "ON", 1, 3)
                FormShowReportClass.lblIcoPCounter2.ImageIndex = IIf(CStr(FormShowReportClass.lblIcoPCounter2.Tag) = "ON", 0, 2)
                '
            Case 15
                ' These hides repeat the ones done before the Select, so 15 ends with only the
                ' unavailable picture showing.
                FormShowReportClass.lblPeopleCounterTitle.Visible = False
                FormShowReportClass.lblAntRx1Side1.Visible = False
                FormShowReportClass.lblAntRx1Side2.Visible = False
                FormShowReportClass.lblAntRx2Side1.Visible = False
                FormShowReportClass.lblAntRx2Side2.Visible = False
                FormShowReportClass.lblIcoPCounter1.Visible = False
                FormShowReportClass.lblIcoPCounter2.Visible = False
                FormShowReportClass.pctSystems.BackgroundImage = My.Resources.UNAVAILABLE
                '
        End Select
        '
    End Sub

    ''' <summary>
    ''' Rebuilds the alarm tree from scratch. The first root always holds four children; a second
    ''' root with three children is added only for models 4 and 8. Every caption is read from the
    ''' language grid at row stconfig.ilanguage and a fixed column, and each node's Name and Text
    ''' are set to the same caption.
    ''' </summary>
    Public Sub LoadReportTreviewAlarmsConfiguration(ByVal InfoMachineActual As MachinesOnSystem_type)
        '
        Dim iStartup As New TreeNode
        Dim iErrorsInstant As New TreeNode
        Dim iPC2Tuning As New TreeNode
        Dim iPC3Tuning As New TreeNode
        '
        Dim iErrorsCumulativos As New TreeNode
        Dim iAlineacion As New TreeNode
        Dim iJitter As New TreeNode
        '
        Dim iPC1Tuning As New TreeNode
        Dim iPrbErrase As New TreeNode
        '
        FormShowReportClass.TreeViewAlarms_report.Nodes.Clear()
        '
        iStartup.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 183).Value
        iStartup.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 183).Value

        '
        iErrorsInstant.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 236).Value
        iErrorsInstant.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 236).Value
        '
        iPC2Tuning.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 30).Value
        iPC2Tuning.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 30).Value
        '
        iPC3Tuning.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 100).Value
        iPC3Tuning.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 100).Value
        '
        iPrbErrase.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 258).Value
        iPrbErrase.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 258).Value
        '
        iStartup.Nodes.Add(iErrorsInstant)
        iStartup.Nodes.Add(iPC2Tuning)
        iStartup.Nodes.Add(iPC3Tuning)
        iStartup.Nodes.Add(iPrbErrase)
        '
        FormShowReportClass.TreeViewAlarms_report.Nodes.Add(iStartup)

        ' Only the model-specific root is guarded. If reading any of its captions throws, the
        ' error is discarded and, because the node is added to the tree last, the tree keeps just
        ' the first root.
        Try
            If InfoMachineActual.InfoVersion.iModel = 4 Or InfoMachineActual.InfoVersion.iModel = 8 Then '
                iErrorsCumulativos.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 101).Value
                iErrorsCumulativos.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 101).Value
                '
                iAlineacion.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 27).Value
                iAlineacion.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 27).Value
                '
                iJitter.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 28).Value
                iJitter.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 28).Value
                '
                iPC1Tuning.Name = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 259).Value
                iPC1Tuning.Text = FormLanguagesClass.DataGridLanguages(stconfig.ilanguage, 259).Value
                '
                iErrorsCumulativos.Nodes.Add(iAlineacion)
                iErrorsCumulativos.Nodes.Add(iJitter)
                iErrorsCumulativos.Nodes.Add(iPC1Tuning)
                '
                FormShowReportClass.TreeViewAlarms_report.Nodes.Add(iErrorsCumulativos)
            End If
        Catch
        End Try
        '
        FormShowReportClass.TreeViewAlarms_report.ExpandAll()
        FormShowReportClass.TreeViewAlarms_report.SelectedNode = FormShowReportClass.TreeViewAlarms_report.Nodes(0)
        '
    End Sub

    ''' <summary>
    ''' Reads two-digit fields at fixed 1-based positions: 5–6 year (prefixed with 20), 7–8 month,
    ''' 9–10 day, 11–12 hour, 13–14 minute, 15–16 second. For example, if characters 5 to 16 are
    ''' 240315142530, the result is 15 March 2024 at 14:25:30.
    ''' </summary>
    Public Sub UpdateReportTime(ByVal strama As String)
        '
        Dim stramin As Integer
        Dim stramd As Integer
        Dim strams As Integer
        Dim stramh As Integer
        Dim stramm As Integer
        Dim stramy As Integer
        ' Val gives 0 for missing or non-numeric text, so a short string yields month 0 and New
        ' Date throws. The exception is swallowed, and both pickers keep their earlier values.
        Try
            ' With an empty field the year text is just 20. That is still a valid year, so a
            ' string that is too short fails at the month or day, not at the year.
            stramy = Val("20" & Mid(strama, 5, 2))
            stramd = Val(Mid(strama, 7, 2))
            strams = Val(Mid(strama, 9, 2))
            stramh = Val(Mid(strama, 11, 2))
            stramm = Val(Mid(strama, 13, 2))
            stramin = Val(Mid(strama, 15, 2))
            ' The date picker is set before the time picker. If the date part is valid but the
            ' hour, minute or second is out of range (for example hour 25), only the date picker
            ' changes.
            FormShowReportClass.pickerDate.Value = New Date(stramy, stramd, strams)
            FormShowReportClass.pickerTime.Value = New Date(stramy, stramd, strams, stramh, stramm, stramin)
        Catch ex As Exception
        End Try
    End Sub

End Module
