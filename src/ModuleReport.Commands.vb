Partial Module ModuleReport

    ''' <summary>
    ''' Handles one reply from the gate's controller. iptr_cmd_tx is the index of the pending
    ''' command in stcmd_serialport.scmd_machine, and strama is the whole reply. Replies read below
    ''' keep a 4-character head, so their data starts at position 5. The return value tells the
    ''' caller whether the pending command counts as answered. InfoReportMachineActual is ByRef, so
    ''' the model, version, password and access flags written here reach the caller.
    ''' </summary>
    Private Function HandlerCommandReport(ByVal iptr_cmd_tx As Integer, ByVal strama As String, ByRef InfoReportMachineActual As MachinesOnSystem_type) As Boolean
        ' This stays False unless the function runs to its end, which is the path the early GoTo
        ' exits skip.
        Dim bRetErr As Boolean = False
        ' An exception raised anywhere inside this Try is swallowed by the empty Catch at the end,
        ' and execution then falls through to bRetErr = True. That includes a throw inside
        ' DrawReportSlidebars, DrawReportScope, DrawReportDiscovery or one of the Update helpers,
        ' and a throw that happens before the head check. In each of those cases the caller is
        ' told that the pending command was answered.
        Try
            ' Every branch reuses these three locals. iValue and iValue2 are Integer, so the 0 to
            ' 65535 range that CUShort produces always fits. A Double result of / or Fix is
            ' converted back to Integer when assigned, and a fractional quotient is rounded to the
            ' nearest even whole number, so 256.5 becomes 256 and 257.5 becomes 258.
            Dim iValue, iValue2 As Integer, strvalue As String

            'bRetErr=TRUE COMUNICA CHE IL COMANDO HA OTTENUTO RISPOSTA, CON bRetErr = FALSE DEVO RIPETERE IL COMANDO
            If stcmd_serialport.scmd_machine(81).scmd_rx = Mid(strama, 1, Len(stcmd_serialport.scmd_machine(81).scmd_rx)) Then 'respopnse FOR SLIDEBAR
                ' Slidebar replies are checked before the pending command, so they are drawn
                ' whatever command is waiting. They leave through Check_Error with bRetErr still
                ' False, so they never count as the answer to the pending command.
                DrawReportSlidebars(strama)
                GoTo Check_Error
            End If
            ' A reply with the head of command 48 is only taken here while scope or discovery is
            ' on. Otherwise it falls through and is matched against the pending command like any
            ' other reply.
            If stcmd_serialport.scmd_machine(48).scmd_rx = Mid(strama, 1, Len(stcmd_serialport.scmd_machine(48).scmd_rx)) Then
                ' Scope is tested before discovery. When both flags are set, only DrawReportScope
                ' sees the reply.
                If scope_on Then
                    ' Of the three drawing routines called here, only DrawReportScope is also
                    ' given InfoReportMachineActual. The other two get the reply text alone.
                    DrawReportScope(strama, InfoReportMachineActual)
                    ' This exit returns False even when the pending command is 48 itself. So while
                    ' scope is on, a reply with that head is drawn but never counts as the answer.
                    GoTo Check_Error
                End If
                ' When neither scope_on nor discovery_on is set, a reply with command 48's head
                ' goes on to the normal check. There it answers the pending command only if that
                ' command's own expected head also matches.
                If discovery_on Then
                    DrawReportDiscovery(strama)
                    GoTo Check_Error
                End If
            End If

            'rx18c = INFO COMMAND
            Dim strcmp_rx As String = stcmd_serialport.scmd_machine(iptr_cmd_tx).scmd_rx

            ' If the reply does not start with the expected head, the function returns False and
            ' the command is sent again.
            If Left(strama, Len(strcmp_rx)) <> strcmp_rx Then
                ' If the reply is shorter than the expected head, Left returns the whole reply.
                ' That cannot equal the longer head, so a truncated reply also leaves through this
                ' exit and the command is repeated.
                GoTo Check_Error
            End If

            ' The raw reply is stored before any parsing, so it is kept even when a later field
            ' fails to parse.
            stcmd_serialport.scmd_machine(iptr_cmd_tx).sdata_rx = strama
            'ACQUISISCO IL TIPO DI MACCHINA
            If iptr_cmd_tx = 71 Then 'VERSIONE
                ' Positions 5-6 hold the model and 7-8 hold the firmware version, both in hex. For
                ' example, data "0391" gives model 3 and version 145. The model and version checks
                ' below rely on these values, so command 71 has to be answered before them.
                InfoReportMachineActual.InfoVersion.iModel = Val("&H" & Mid(strama, 5, 2))
                ' Val does not throw on text it cannot read; it returns 0 instead. A short reply,
                ' or a field without hex digits, therefore stores model 0 and version 0. The model
                ' 0-2 handling of commands 8, 17, 41 and 118 then applies until a good command 71
                ' reply arrives.
                InfoReportMachineActual.InfoVersion.iVersion = (Val("&H" & Mid(strama, 7, 2)))

            Else
                ' Command 32 is the only command in this chain that can still return False after
                ' its head has matched.
                If iptr_cmd_tx = 32 Then 'MODIFICA DELLA PASSWORD
                    ' The password change is accepted only if the 4 characters at position 5 echo
                    ' what was sent, or the reply is exactly "!A0000000000". Any other reply
                    ' returns False, so the command is repeated.
                    If Not (Mid(strama, 5, 4) = stcmd_serialport.scmd_machine(32).sdata_tx) And strama <> "!A0000000000" Then
                        ' The raw reply was already written to sdata_rx above. A rejected echo
                        ' therefore replaces the stored reply before the command goes out again.
                        bRetErr = False : GoTo Check_Error
                    End If
                ElseIf iptr_cmd_tx = 22 Then
                    ' Command 22 grants maintenance access. Command 60 below records a password
                    ' without it.
                    InfoReportMachineActual.InfoPassword.bPasswordAsked = True
                    ' Both flags are written from the same reply, so after command 22 a password
                    ' counts as asked and maintenance access is open. sPassword is not touched by
                    ' this branch.
                    InfoReportMachineActual.bAccessMaintenance = True

                ElseIf iptr_cmd_tx = 60 Then
                    InfoReportMachineActual.InfoPassword.bPasswordAsked = True
                    ' Answering command 60 closes any maintenance access that an earlier command
                    ' 22 reply opened. It also marks a password as asked.
                    InfoReportMachineActual.bAccessMaintenance = False
                    ' The password stored is the one that was sent, not text taken from the reply.
                    InfoReportMachineActual.InfoPassword.sPassword = stcmd_serialport.scmd_machine(60).sdata_tx
                ElseIf iptr_cmd_tx = 23 Then
                    ' Commands 23 and 61 only replace the stored password with the text that was
                    ' sent. bPasswordAsked and bAccessMaintenance keep whatever values they
                    ' already had.
                    InfoReportMachineActual.InfoPassword.sPassword = stcmd_serialport.scmd_machine(23).sdata_tx
                ElseIf iptr_cmd_tx = 61 Then
                    InfoReportMachineActual.InfoPassword.sPassword = stcmd_serialport.scmd_machine(61).sdata_tx

                ElseIf iptr_cmd_tx = 69 Then
                    ' The whole reply, head included, is passed on. Any offset into the data part
                    ' is left to the helper.
                    UpdateReportTime(strama)
                ElseIf iptr_cmd_tx = 127 Then
                    ' This helper, like UpdateReportTotalCounters below, receives the machine
                    ' record as well as the full reply. UpdateReportTime receives only the reply.
                    UpdateReportPeopleCounter(InfoReportMachineActual, strama)

                ElseIf iptr_cmd_tx = 67 Then
                    UpdateReportTotalCounters(InfoReportMachineActual, strama)

                ElseIf iptr_cmd_tx = 59 Then
                    ' Serial number and hardware and software levels are shown as raw 4-character
                    ' text. Only the hardware level is also parsed from hex into the model record.
                    FormShowReportClass.lblTxtSerial.Text = Mid(strama, 5, 4)
                    ' The three fields are four characters each, at positions 5, 9 and 13, so a
                    ' complete reply has at least 16 characters. Mid on a shorter reply returns a
                    ' shorter or empty string without throwing, so a truncated reply leaves
                    ' partial or blank labels.
                    FormShowReportClass.lblTxtHardLevel.Text = Mid(strama, 9, 4)
                    FormShowReportClass.lblTxtSoftLevel.Text = Mid(strama, 13, 4)
                    ' Val quietly gives 0 for an empty or non-hex field, so a bad hardware level
                    ' stores 0 instead of failing the reply. For example, a field of 0102 is
                    ' stored as 258.
                    InfoReportMachineActual.InfoVersion.iHardwareLevel = Val("&H" + Mid(strama, 9, 4))

                ElseIf iptr_cmd_tx = 109 Then
                    ' This field is read as decimal, unlike most fields here, which are hex.
                    FormShowReportClass.cmbTxt1Voltage.Text = Val(Mid(strama, 5, 4))

                ElseIf iptr_cmd_tx = 134 Then
                    ' The flag is the last character of the 4-character field at positions 5-8.
                    ' Only the text "1" checks the box. "0", any other character, or a missing
                    ' character clears it.
                    FormShowReportClass.chkSynchro.Checked = (IIf(Mid(strama, 8, 1) = "1", True, False))

                ElseIf iptr_cmd_tx = 5 Then
                    Try
                        ' CUShort throws on a short or non-hex field, and each local Catch
                        ' substitutes its own default, 0 or 1.
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 1
                    End Try

                ElseIf iptr_cmd_tx = 62 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    If iValue >= 0 And iValue <= 8 Then
                    Else
                        If iValue > 8 Then
                        End If
                    End If

                ElseIf iptr_cmd_tx = 129 Then
                    ' The value is read as a decimal digit. A non-digit throws into the outer
                    ' Catch, which skips the remaining antennas and still returns True.
                    iValue = CType(Mid(strama, 7, 1), Integer)

                    ' In commands 129 and 82, ImageIndex holds two flags. Indexes 0-1 mean on and
                    ' 2-3 mean off, and the even or odd choice is kept from the current image. Tag
                    ' mirrors the state as "ON" or "OFF".
                    FormShowReportClass.lblAntRx2Side2.Tag = IIf(Fix(iValue / 2) > 0, "ON", "OFF")

                    'label rx 2 lato 1=destro
                    If Fix(iValue / 2) > 0 Then
                        ' Fix(iValue / 2) > 0 holds for any digit from 2 upward. So digit 3 turns
                        ' both sides of receiver 2 on, digit 2 turns on only side 2, digit 1 only
                        ' side 1, and digit 0 neither.
                        If (FormShowReportClass.lblAntRx2Side2.ImageIndex = 1 Or FormShowReportClass.lblAntRx2Side2.ImageIndex = 3) Then
                            ' When the side is on, indexes 1 and 3 both become 1, and every other
                            ' index becomes 0. That includes a label that has no image yet. The
                            ' odd or even variant therefore survives each on/off change.
                            FormShowReportClass.lblAntRx2Side2.ImageIndex = 1
                        Else
                            FormShowReportClass.lblAntRx2Side2.ImageIndex = 0
                        End If
                    Else

                        ' When the side is off, odd indexes 1 and 3 become 3 and every other index
                        ' becomes 2. The pairing is the same as in the on case.
                        If FormShowReportClass.lblAntRx2Side2.ImageIndex = 1 Or FormShowReportClass.lblAntRx2Side2.ImageIndex = 3 Then
                            FormShowReportClass.lblAntRx2Side2.ImageIndex = 3
                        Else
                            FormShowReportClass.lblAntRx2Side2.ImageIndex = 2
                        End If
                    End If

                    ' Mod 2 tests bit 0 of the same digit. Side 1 is therefore on for odd digits
                    ' such as 1, 3 and 5, and off for even digits.
                    FormShowReportClass.lblAntRx2Side1.Tag = IIf(iValue Mod 2 > 0, "ON", "OFF")
                    'label rx 2 lato 1=sinistro
                    If (iValue Mod 2 > 0) Then
                        ' Side 1 tests the even indexes first, the reverse of side 2, but the
                        ' pairing is the same. An index outside 0-3 ends up at 1 or 3 here,
                        ' whereas side 2 sends it to 0 or 2.
                        If FormShowReportClass.lblAntRx2Side1.ImageIndex = 0 Or FormShowReportClass.lblAntRx2Side1.ImageIndex = 2 Then
                            FormShowReportClass.lblAntRx2Side1.ImageIndex = 0
                        Else
                            FormShowReportClass.lblAntRx2Side1.ImageIndex = 1
                        End If
                    Else

                        If FormShowReportClass.lblAntRx2Side1.ImageIndex = 0 Or FormShowReportClass.lblAntRx2Side1.ImageIndex = 2 Then
                            FormShowReportClass.lblAntRx2Side1.ImageIndex = 2
                        Else
                            FormShowReportClass.lblAntRx2Side1.ImageIndex = 3
                        End If
                    End If

                    ' Position 8 carries the same two flags for receiver 1.
                    iValue = CType(Mid(strama, 8, 1), Integer)

                    ' If the character at position 8 is not a digit, the conversion just above
                    ' throws after receiver 2 has already been updated. Receiver 1's labels then
                    ' keep their old state, and the reply still returns True.
                    FormShowReportClass.lblAntRx1Side2.Tag = IIf(Fix(iValue / 2) > 0, "ON", "OFF")

                    'label rx 1 lato 1=destro
                    If Fix(iValue / 2) > 0 Then
                        If (FormShowReportClass.lblAntRx1Side2.ImageIndex = 1 Or FormShowReportClass.lblAntRx1Side2.ImageIndex = 3) Then
                            FormShowReportClass.lblAntRx1Side2.ImageIndex = 1
                        Else
                            FormShowReportClass.lblAntRx1Side2.ImageIndex = 0

                        End If
                    Else
                        ' Receiver 1 side 2 uses the same odd/even pairing as receiver 2 side 2.
                        ' Indexes 1 and 3 go to 3 when off, and every other index goes to 2.
                        If (FormShowReportClass.lblAntRx1Side2.ImageIndex = 3 Or FormShowReportClass.lblAntRx1Side2.ImageIndex = 1) Then
                            FormShowReportClass.lblAntRx1Side2.ImageIndex = 3
                        Else
                            FormShowReportClass.lblAntRx1Side2.ImageIndex = 2
                        End If
                    End If
                    FormShowReportClass.lblAntRx1Side1.Tag = IIf(iValue Mod 2 > 0, "ON", "OFF")
                    'label rx 1 lato 1=sinistro
                    If (iValue Mod 2 > 0) Then
                        If FormShowReportClass.lblAntRx1Side1.ImageIndex = 0 Or FormShowReportClass.lblAntRx1Side1.ImageIndex = 2 Then
                            FormShowReportClass.lblAntRx1Side1.ImageIndex = 0
                        Else
                            FormShowReportClass.lblAntRx1Side1.ImageIndex = 1
                        End If
                    Else

                        If FormShowReportClass.lblAntRx1Side1.ImageIndex = 2 Or FormShowReportClass.lblAntRx1Side1.ImageIndex = 0 Then
                            FormShowReportClass.lblAntRx1Side1.ImageIndex = 2
                        Else
                            FormShowReportClass.lblAntRx1Side1.ImageIndex = 3
                        End If
                    End If

                ElseIf iptr_cmd_tx = 114 Then
                    ' Positions 5-6 fill the "To" box and 7-8 the "From" box. Values outside 0-24
                    ' are ignored. Non-numeric text throws into the outer Catch.
                    iValue = CType(Mid(strama, 5, 2), Integer)
                    ' The box receives the two characters exactly as they arrived. A field of 07
                    ' is therefore shown with its leading zero, not as 7.
                    If iValue >= 0 And iValue <= 24 Then
                        FormShowReportClass.UpDownTo.Text = Mid(strama, 5, 2)
                    End If
                    ' The From field is only reached if the To field converted. A non-numeric To
                    ' field sends execution to the outer Catch before this line, so From keeps its
                    ' old text.
                    iValue = CType(Mid(strama, 7, 2), Integer)
                    If iValue >= 0 And iValue <= 24 Then
                        FormShowReportClass.UpDownFrom.Text = Mid(strama, 7, 2)
                    End If


                ElseIf iptr_cmd_tx = 118 Then
                    ' Command 118 is parsed only for models 0-2. For other models the reply is
                    ' accepted unchanged.
                    If (InfoReportMachineActual.InfoVersion.iModel = 0 Or InfoReportMachineActual.InfoVersion.iModel = 1 Or _
                        InfoReportMachineActual.InfoVersion.iModel = 2) Then

                        'aggiornamento del 21 gennaio 2011
                        Try
                            iValue = CUShort("&H" & Mid(strama, 5, 4))

                            ' Only the low 5 bits hold the times, so the range is 0-31.
                            iValue = iValue And (2 ^ 5) - 1
                        Catch
                            iValue = 1
                        End Try
                        ' After the 5-bit mask, the times box ranges from 1 to 32. For example,
                        ' field 0025 is 37, which masks to 5 and is shown as 6.
                        FormShowReportClass.cmbTimesTagAlarm.Text = iValue + 1

                        Try
                            ' The delay fields at positions 9 and 13 are not masked. Their whole
                            ' 16-bit value plus one is used as the index into cmbDecimalValues199.
                            iValue = CUShort("&H" & Mid(strama, 9, 4))
                        Catch
                            iValue = 1
                        End Try
                        ' In this older layout, the times and both delays are shown as raw + 1. If
                        ' a field fails to parse, it falls back to 1, which shows as 2.
                        FormShowReportClass.cmbFirstBeepTimeTagAlarm.Text = cmbDecimalValues199(iValue + 1)

                        Try
                            iValue = CUShort("&H" & Mid(strama, 13, 4))
                        Catch
                            iValue = 1
                        End Try
                        FormShowReportClass.cmbOffTimeTagAlarm.Text = cmbDecimalValues199(iValue + 1)
                    End If

                ElseIf iptr_cmd_tx = 33 Then
                    ' A field that fails to parse falls back to 0, which selects optLedsRx, the
                    ' same as a real 0.
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    If iValue = 0 Then
                        ' Values outside 0-3 leave the current LED option selected.
                        FormShowReportClass.optLedsRx.Checked = True
                    End If
                    ' These four tests are independent. Because iValue holds a single number, at
                    ' most one of them selects an option.
                    If iValue = 1 Then
                        FormShowReportClass.optLedsV1.Checked = True
                    End If
                    If iValue = 2 Then
                        FormShowReportClass.optLedsV2.Checked = True
                    End If
                    If iValue = 3 Then
                        FormShowReportClass.optLedsT1.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 165 Then
                    Try
                        ' Each capacitor value is one hex digit: position 5 for antenna 3, 6 for
                        ' antenna 2 and 8 for loop 1. Position 7 is not read.
                        iValue = CUShort("&H" & Mid(strama, 5, 1))
                    Catch
                        iValue = 0
                    End Try
                    ' Assigning the Integer to Text shows it in decimal, so the hex digit A
                    ' appears as 10.
                    FormShowReportClass.cmbCapacitorsRxAnt3.Text = iValue
                    Try
                        iValue = CUShort("&H" & Mid(strama, 6, 1))
                    Catch
                        iValue = 0
                    End Try
                    FormShowReportClass.cmbCapacitorsRxAnt2.Text = iValue
                    Try
                        iValue = CUShort("&H" & Mid(strama, 8, 1))
                    Catch
                        iValue = 0
                    End Try
                    FormShowReportClass.cmbCapLoop1.Text = iValue

                ElseIf iptr_cmd_tx = 170 Then
                    ' Command 170 reads the same position 8 that command 165 uses for the loop 1
                    ' capacitor. Here that position is used for the loop 1 coil.
                    Try
                        iValue = CUShort("&H" & Mid(strama, 8, 1))
                    Catch
                        iValue = 0
                    End Try
                    FormShowReportClass.cmbCoilLoop1.Text = iValue

                ElseIf iptr_cmd_tx = 10 Then
                    ' A 12-character reply uses the single-digit layout of command 165. A longer
                    ' reply carries two 4-digit fields, with antenna 2 first at position 5 and
                    ' antenna 3 at position 9.
                    If strama.Length = 12 Then
                        Try
                            iValue = CUShort("&H" & Mid(strama, 5, 1))
                        Catch
                            iValue = 0
                        End Try
                        ' cmbCapacitorsRxAnt3, cmbCapacitorsRxAnt2 and cmbCapLoop1 are also
                        ' written by commands 165, 96 and 97. Whichever of those replies is
                        ' handled last decides what the boxes show.
                        FormShowReportClass.cmbCapacitorsRxAnt3.Text = iValue
                        Try
                            iValue = CUShort("&H" & Mid(strama, 6, 1))
                        Catch
                            iValue = 0
                        End Try
                        FormShowReportClass.cmbCapacitorsRxAnt2.Text = iValue
                        Try
                            iValue = CUShort("&H" & Mid(strama, 8, 1))
                        Catch
                            iValue = 0
                        End Try
                        FormShowReportClass.cmbCapLoop1.Text = iValue
                    Else
                        ' This layout leaves cmbCapLoop1 unchanged. Any length other than exactly
                        ' 12, shorter replies included, takes this path, and a field that fails to
                        ' parse shows 0.
                        Try
                            iValue = CUShort("&H" & Mid(strama, 5, 4))
                        Catch
                            iValue = 0
                        End Try
                        FormShowReportClass.cmbCapacitorsRxAnt2.Text = iValue
                        Try
                            iValue = CUShort("&H" & Mid(strama, 9, 4))
                        Catch
                            iValue = 0
                        End Try
                        FormShowReportClass.cmbCapacitorsRxAnt3.Text = iValue
                    End If

                ElseIf iptr_cmd_tx = 96 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Command 96 reads antenna 2 at position 5 and command 97 reads antenna 3 at
                    ' position 9. These are the same positions as in the long layout of command
                    ' 10.
                    FormShowReportClass.cmbCapacitorsRxAnt2.Text = iValue

                ElseIf iptr_cmd_tx = 97 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 9, 4))
                    Catch
                        iValue = 0
                    End Try
                    FormShowReportClass.cmbCapacitorsRxAnt3.Text = iValue

                ElseIf iptr_cmd_tx = 99 Then
                    ' A failed parse falls back to 0, which shows the remote receivers of both
                    ' antennas as on.
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Here a set bit means the remote receiver is off. Bit 0 is for antenna 2 and
                    ' bit 1 for antenna 3.
                    If (iValue And 1) = 1 Then
                        FormShowReportClass.optRemoteReceiverOFFAnt2.Checked = True
                    Else
                        FormShowReportClass.optRemoteReceiverONAnt2.Checked = True
                    End If
                    ' For example, a value of 2 has bit 0 clear and bit 1 set. That shows antenna
                    ' 2 as on and antenna 3 as off.
                    If (iValue And 2) = 2 Then
                        FormShowReportClass.optRemoteReceiverOFFAnt3.Checked = True
                    Else
                        FormShowReportClass.optRemoteReceiverONAnt3.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 100 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Command 100 reads only bit 0 and sets only antenna 2. Command 101 below also
                    ' reads bit 0, but applies it to antenna 3.
                    If (iValue And 1) = 1 Then
                        FormShowReportClass.optRemoteReceiverOFFAnt2.Checked = True
                    Else
                        FormShowReportClass.optRemoteReceiverONAnt2.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 101 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    If (iValue And 1) = 1 Then
                        FormShowReportClass.optRemoteReceiverOFFAnt3.Checked = True
                    Else
                        FormShowReportClass.optRemoteReceiverONAnt3.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 15 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' chkHardFilter is also set from bit 5 of command 42, and chkNarrowFilter
                    ' below from bit 7 of the same word. Whichever reply is handled last decides
                    ' each box.
                    FormShowReportClass.chkHardFilter.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 30 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Any non-zero value checks the narrow filter box. A failed parse falls back
                    ' to 0 and clears it.
                    FormShowReportClass.chkNarrowFilter.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 82 Then
                    ' Only the value 1 counts as on. Any other digit, 2 included, shows the
                    ' counter as off.
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    ' Val returns 0 for a missing or non-hex character, so such a reply shows
                    ' counter 1 as off.
                    If iValue = 1 Then
                        FormShowReportClass.lblIcoPCounter1.Tag = "ON"
                        ' The image pairing follows the antenna labels of command 129. Indexes 0
                        ' and 2 keep the even variant and 1 and 3 keep the odd one. An index
                        ' outside 0-3 ends up at 1 when on or 3 when off.
                        If FormShowReportClass.lblIcoPCounter1.ImageIndex = 0 Or FormShowReportClass.lblIcoPCounter1.ImageIndex = 2 Then
                            FormShowReportClass.lblIcoPCounter1.ImageIndex = 0
                        Else
                            FormShowReportClass.lblIcoPCounter1.ImageIndex = 1
                        End If
                    Else
                        FormShowReportClass.lblIcoPCounter1.Tag = "OFF"
                        If FormShowReportClass.lblIcoPCounter1.ImageIndex = 2 Or FormShowReportClass.lblIcoPCounter1.ImageIndex = 0 Then
                            FormShowReportClass.lblIcoPCounter1.ImageIndex = 2
                        Else
                            FormShowReportClass.lblIcoPCounter1.ImageIndex = 3
                        End If
                    End If
                    ' Position 6 belongs to counter 2 and position 8 to counter 1, the same as in
                    ' commands 115, 120 and 121.
                    iValue = CInt(Val("&H" & Mid(strama, 6, 1)))
                    If iValue = 1 Then
                        FormShowReportClass.lblIcoPCounter2.Tag = "ON"
                        ' Counter 2 tests the odd indexes first, so an index outside 0-3 ends up
                        ' at 0 when on or 2 when off. Counter 1 sends the same index to 1 or 3.
                        If FormShowReportClass.lblIcoPCounter2.ImageIndex = 1 Or FormShowReportClass.lblIcoPCounter2.ImageIndex = 3 Then
                            FormShowReportClass.lblIcoPCounter2.ImageIndex = 1
                        Else
                            FormShowReportClass.lblIcoPCounter2.ImageIndex = 0
                        End If
                    Else
                        FormShowReportClass.lblIcoPCounter2.Tag = "OFF"
                        If FormShowReportClass.lblIcoPCounter2.ImageIndex = 3 Or FormShowReportClass.lblIcoPCounter2.ImageIndex = 1 Then
                            FormShowReportClass.lblIcoPCounter2.ImageIndex = 3
                        Else
                            FormShowReportClass.lblIcoPCounter2.ImageIndex = 2
                        End If
                    End If

                ElseIf iptr_cmd_tx = 115 Then
                    ' Only 0 and 1 change the boxes. Other digits leave them as they are.
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    If iValue = 1 Then
                        FormShowReportClass.chkPeopleCounter1Order.Checked = True
                    End If
                    ' Val returns 0 for a missing or non-hex character. Such a reply therefore
                    ' clears the box instead of leaving it as it was.
                    If iValue = 0 Then
                        FormShowReportClass.chkPeopleCounter1Order.Checked = False
                    End If
                    iValue = CInt(Val("&H" & Mid(strama, 6, 1)))
                    If iValue = 1 Then
                        FormShowReportClass.chkPeopleCounter2Order.Checked = True
                    End If
                    If iValue = 0 Then
                        FormShowReportClass.chkPeopleCounter2Order.Checked = False
                    End If

                ElseIf iptr_cmd_tx = 116 Then
                    ' Command 116 updates only counter 1 and command 117 below only counter 2.
                    ' Both read the digit at position 8, unlike command 115, which reads counter 2
                    ' from position 6.
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    If iValue = 0 Then
                        FormShowReportClass.chkPeopleCounter1Order.Checked = False
                    End If
                    If iValue = 1 Then
                        FormShowReportClass.chkPeopleCounter1Order.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 117 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    If iValue = 0 Then
                        FormShowReportClass.chkPeopleCounter2Order.Checked = False
                    End If
                    If iValue = 1 Then
                        FormShowReportClass.chkPeopleCounter2Order.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 124 Then
                    ' Commands 124 and 125 check the box on 0 and clear it on 1. Other digits
                    ' leave it unchanged.
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    If iValue = 0 Then
                        ' chkSilenceInsPC2 is also written by command 120 from position 6, where a
                        ' non-zero digit checks it. That is the opposite sense to this branch.
                        FormShowReportClass.chkSilenceInsPC2.Checked = True
                    End If
                    If iValue = 1 Then
                        FormShowReportClass.chkSilenceInsPC2.Checked = False
                    End If

                ElseIf iptr_cmd_tx = 125 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    If iValue = 0 Then
                        ' chkSilenceOutsPC2 is also written by command 121 from position 6, where
                        ' a non-zero digit checks it.
                        FormShowReportClass.chkSilenceOutsPC2.Checked = True
                    End If
                    If iValue = 1 Then
                        FormShowReportClass.chkSilenceOutsPC2.Checked = False
                    End If

                ElseIf iptr_cmd_tx = 41 Then
                    ' Command 41 is ignored for models 0-2.
                    If InfoReportMachineActual.InfoVersion.iModel = 0 Or InfoReportMachineActual.InfoVersion.iModel = 1 Or InfoReportMachineActual.InfoVersion.iModel = 2 Then
                    Else
                        ' For models other than 0-2, the box follows the digit at position 8. Bit
                        ' 3 of command 42 writes the same chkRs232TagAlarm box.
                        iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                        FormShowReportClass.chkRs232TagAlarm.Checked = iValue <> 0
                    End If

                ElseIf iptr_cmd_tx = 137 Then
                    ' Commands 137 to 153 in this run share one rule. The digit at position 8 is
                    ' read with Val, so a bad or missing character counts as 0, and any non-zero
                    ' value checks its box.
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkRs232JammerAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 140 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkRs232NearTagAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 143 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkRs232BadSyncAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 148 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkRs232InsAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 146 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkRs232OutsAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 150 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkRs232PCounterLockedAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 153 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    ' chkSilenceTagAlarm is also set from the times field of command 8 on older
                    ' models. The order in which the two replies arrive decides the final state.
                    FormShowReportClass.chkSilenceTagAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 141 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    ' chkSilenceNearTagAlarm is also set by command 29, but only for models 3-4
                    ' below version 144.
                    FormShowReportClass.chkSilenceNearTagAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 138 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    ' chkSilenceJammerAlarm is also set by command 17 on older firmware. That
                    ' branch then refreshes the box image from the checked state.
                    FormShowReportClass.chkSilenceJammerAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 144 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkSilenceBadSyncAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 120 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    ' Command 120 sets the PC1 and PC2 insertion boxes in one reply. Command 122
                    ' below sets only PC1, and command 124 above only PC2.
                    FormShowReportClass.chkSilenceInsPC1.Checked = iValue <> 0
                    iValue = CInt(Val("&H" & Mid(strama, 6, 1)))
                    FormShowReportClass.chkSilenceInsPC2.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 121 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    ' Command 121 does the same for the PC1 and PC2 exit boxes. Command 123 below
                    ' covers only PC1, and command 125 above only PC2.
                    FormShowReportClass.chkSilenceOutsPC1.Checked = iValue <> 0
                    iValue = CInt(Val("&H" & Mid(strama, 6, 1)))
                    FormShowReportClass.chkSilenceOutsPC2.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 122 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkSilenceInsPC1.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 123 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkSilenceOutsPC1.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 152 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    FormShowReportClass.chkSilencePCounterLockedAlarm.Checked = iValue <> 0

                ElseIf iptr_cmd_tx = 136 Then
                    iValue = InStr(strama, "*")
                    If iValue > 0 Then
                        strvalue = Left(strama, iValue - 1)
                        strvalue = Mid(strvalue, 5)
                        FormShowReportClass.txtLCDLine1TagAlarm.Text = strvalue
                        strvalue = Mid(strama, iValue + 1)
                        iValue = InStr(strvalue, "*")
                        If iValue > 0 Then
                            strvalue = Left(strvalue, iValue - 1)
                            FormShowReportClass.txtLCDLine2TagAlarm.Text = strvalue
                        End If
                    End If

                ElseIf iptr_cmd_tx = 142 Then
                    ' The near-tag lines use the same two-marker layout as command 136.
                    iValue = InStr(strama, "*")
                    If iValue > 0 Then
                        strvalue = Left(strama, iValue - 1)
                        strvalue = Mid(strvalue, 5)
                        FormShowReportClass.txtLCDLine1NearTagAlarm.Text = strvalue
                        strvalue = Mid(strama, iValue + 1)
                        iValue = InStr(strvalue, "*")
                        If iValue > 0 Then
                            strvalue = Left(strvalue, iValue - 1)
                            FormShowReportClass.txtLCDLine2NearTagAlarm.Text = strvalue
                        End If
                    End If

                ElseIf iptr_cmd_tx = 139 Then
                    iValue = InStr(strama, "*")
                    If iValue > 0 Then
                        strvalue = Left(strama, iValue - 1)
                        strvalue = Mid(strvalue, 5)
                        FormShowReportClass.txtLCDLine1JammerAlarm.Text = strvalue
                        strvalue = Mid(strama, iValue + 1)
                        iValue = InStr(strvalue, "*")
                        If iValue > 0 Then
                            strvalue = Left(strvalue, iValue - 1)
                            FormShowReportClass.txtLCDLine2JammerAlarm.Text = strvalue
                        End If
                    End If

                ElseIf iptr_cmd_tx = 145 Then
                    ' Sync alarm text uses the same two-marker layout as command 136.
                    iValue = InStr(strama, "*")
                    If iValue > 0 Then
                        strvalue = Left(strama, iValue - 1)
                        strvalue = Mid(strvalue, 5)
                        FormShowReportClass.txtLCDLine1SyncAlarm.Text = strvalue
                        strvalue = Mid(strama, iValue + 1)
                        iValue = InStr(strvalue, "*")
                        If iValue > 0 Then
                            strvalue = Left(strvalue, iValue - 1)
                            FormShowReportClass.txtLCDLine2SyncAlarm.Text = strvalue
                        End If
                    End If

                ElseIf iptr_cmd_tx = 149 Then
                    ' Commands 149, 147 and 151 repeat the same layout for the insertion, exit and
                    ' locked-counter texts.
                    iValue = InStr(strama, "*")
                    If iValue > 0 Then
                        strvalue = Left(strama, iValue - 1)
                        strvalue = Mid(strvalue, 5)
                        FormShowReportClass.txtLCDLine1Ins.Text = strvalue
                        strvalue = Mid(strama, iValue + 1)
                        iValue = InStr(strvalue, "*")
                        If iValue > 0 Then
                            strvalue = Left(strvalue, iValue - 1)
                            FormShowReportClass.txtLCDLine2Ins.Text = strvalue
                        End If
                    End If

                ElseIf iptr_cmd_tx = 147 Then
                    iValue = InStr(strama, "*")
                    If iValue > 0 Then
                        strvalue = Left(strama, iValue - 1)
                        strvalue = Mid(strvalue, 5)
                        FormShowReportClass.txtLCDLine1Outs.Text = strvalue
                        strvalue = Mid(strama, iValue + 1)
                        iValue = InStr(strvalue, "*")
                        If iValue > 0 Then
                            strvalue = Left(strvalue, iValue - 1)
                            FormShowReportClass.txtLCDLine2Outs.Text = strvalue
                        End If
                    End If

                ElseIf iptr_cmd_tx = 151 Then
                    iValue = InStr(strama, "*")
                    If iValue > 0 Then
                        strvalue = Left(strama, iValue - 1)
                        strvalue = Mid(strvalue, 5)
                        FormShowReportClass.txtLCDLine1PCounterLocked.Text = strvalue
                        strvalue = Mid(strama, iValue + 1)
                        iValue = InStr(strvalue, "*")
                        If iValue > 0 Then
                            strvalue = Left(strvalue, iValue - 1)
                            FormShowReportClass.txtLCDLine2PCounterLocked.Text = strvalue
                        End If
                    End If

                ElseIf iptr_cmd_tx = 154 Then
                    ' Commands 154-160 share one layout: five 4-digit hex fields at positions 5,
                    ' 9, 13, 17 and 21. The times field is shown as raw + 1. The four delays index
                    ' cmbDecimalValues199 at raw / 16 truncated, so 0x0050 gives index 5.
                    iValue = CInt(Val("&H" & Mid(strama, 5, 4)))
                    ' Val does not throw, so a missing field reads as 0. The times box then shows
                    ' 1 and each delay uses index 0. Commands 118 and 154-160 show times as raw +
                    ' 1, while command 8 writes the raw count into the same cmbTimesTagAlarm.
                    FormShowReportClass.cmbTimesTagAlarm.Text = iValue + 1
                    iValue = CInt(Val("&H" & Mid(strama, 9, 4)))
                    ' For example, field 0058 is 88, and 88 / 16 = 5.5, which Fix truncates to
                    ' index 5.
                    FormShowReportClass.cmbFirstBeepTimeTagAlarm.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 13, 4)))
                    FormShowReportClass.cmbOffTimeTagAlarm.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 17, 4)))
                    FormShowReportClass.cmbEvensBeepTagAlarm.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 21, 4)))
                    FormShowReportClass.cmbOddsBeepTagAlarm.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))

                ElseIf iptr_cmd_tx = 155 Then
                    ' Commands 155 to 160 use the five-field layout of command 154 unchanged, each
                    ' for its own set of boxes: near tag, jammer, insertions, exits, bad sync and
                    ' locked counter.
                    iValue = CInt(Val("&H" & Mid(strama, 5, 4)))
                    FormShowReportClass.cmbTimesNearTag.Text = iValue + 1
                    iValue = CInt(Val("&H" & Mid(strama, 9, 4)))
                    FormShowReportClass.cmbFirstBeepTimeNearTag.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 13, 4)))
                    FormShowReportClass.cmbOffTimeNearTag.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 17, 4)))
                    FormShowReportClass.cmbEvensBeepTimeNearTag.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 21, 4)))
                    FormShowReportClass.cmbOddsBeepTimeNearTag.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))

                ElseIf iptr_cmd_tx = 156 Then
                    iValue = CInt(Val("&H" & Mid(strama, 5, 4)))
                    FormShowReportClass.cmbTimesJammerAlarm.Text = iValue + 1
                    iValue = CInt(Val("&H" & Mid(strama, 9, 4)))
                    FormShowReportClass.cmbFirstBeepTimeJammerAlarm.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 13, 4)))
                    FormShowReportClass.cmbOffTimeJammerAlarm.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 17, 4)))
                    FormShowReportClass.cmbEvensBeepTimeJammerAlarm.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 21, 4)))
                    FormShowReportClass.cmbOddsBeepTimeJammerAlarm.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))

                ElseIf iptr_cmd_tx = 157 Then
                    iValue = CInt(Val("&H" & Mid(strama, 5, 4)))
                    FormShowReportClass.cmbTimesIns.Text = iValue + 1
                    iValue = CInt(Val("&H" & Mid(strama, 9, 4)))
                    FormShowReportClass.cmbFirstBeepTimeIns.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 13, 4)))
                    FormShowReportClass.cmbOffTimeIns.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 17, 4)))
                    FormShowReportClass.cmbEvensBeepTimeIns.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 21, 4)))
                    FormShowReportClass.cmbOddsBeepTimeIns.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))

                ElseIf iptr_cmd_tx = 158 Then
                    iValue = CInt(Val("&H" & Mid(strama, 5, 4)))
                    FormShowReportClass.cmbTimesOuts.Text = iValue + 1
                    iValue = CInt(Val("&H" & Mid(strama, 9, 4)))
                    FormShowReportClass.cmbFirstBeepTimeOuts.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 13, 4)))
                    FormShowReportClass.cmbOffTimeOuts.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 17, 4)))
                    FormShowReportClass.cmbEvensBeepTimeOuts.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 21, 4)))
                    FormShowReportClass.cmbOddsBeepTimeOuts.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))

                ElseIf iptr_cmd_tx = 159 Then
                    iValue = CInt(Val("&H" & Mid(strama, 5, 4)))
                    FormShowReportClass.cmbTimesBadSync.Text = iValue + 1
                    iValue = CInt(Val("&H" & Mid(strama, 9, 4)))
                    FormShowReportClass.cmbFirstBeepTimeBadSync.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 13, 4)))
                    FormShowReportClass.cmbOffTimeBadSync.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 17, 4)))
                    FormShowReportClass.cmbEvensBeepTimeBadSync.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 21, 4)))
                    FormShowReportClass.cmbOddsBeepTimeBadSync.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))

                ElseIf iptr_cmd_tx = 160 Then
                    ' As in the other blocks, the four delays drop the low hex digit of each
                    ' field, so 0010 through 001F all map to index 1.
                    iValue = CInt(Val("&H" & Mid(strama, 5, 4)))
                    FormShowReportClass.cmbTimesPCounterLocked.Text = iValue + 1
                    iValue = CInt(Val("&H" & Mid(strama, 9, 4)))
                    FormShowReportClass.cmbFirstBeepTimePCounterLocked.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 13, 4)))
                    FormShowReportClass.cmbOffTimePCounterLocked.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 17, 4)))
                    FormShowReportClass.cmbEvensBeepTimePCounterLocked.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))
                    iValue = CInt(Val("&H" & Mid(strama, 21, 4)))
                    FormShowReportClass.cmbOddsBeepTimePCounterLocked.Text = cmbDecimalValues199(CInt(Fix(iValue / 16)))

                ElseIf iptr_cmd_tx = 93 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    ' Command 93 only sets the transmitter boxes. A 0 digit leaves a box as it is,
                    ' unlike commands 94 and 95.
                    If iValue = 1 Then
                        FormShowReportClass.chkTransmitterTx1.Checked = True
                    End If
                    ' Transmitter 2 is read from position 6 and transmitter 1 from position 8, the
                    ' same positions that command 82 uses for its two counters.
                    iValue = CInt(Val("&H" & Mid(strama, 6, 1)))
                    If iValue = 1 Then
                        FormShowReportClass.chkTransmitterTx2.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 94 Then
                    ' Command 94 covers only transmitter 1 and command 95 only transmitter 2. Both
                    ' read the digit at position 8.
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    If iValue = 0 Then
                        FormShowReportClass.chkTransmitterTx1.Checked = False
                    End If
                    If iValue = 1 Then
                        FormShowReportClass.chkTransmitterTx1.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 95 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    If iValue = 0 Then
                        FormShowReportClass.chkTransmitterTx2.Checked = False
                    End If
                    If iValue = 1 Then
                        FormShowReportClass.chkTransmitterTx2.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 92 Then
                    iValue = CInt(Val("&H" & Mid(strama, 8, 1)))
                    ' A digit other than 0 or 1 leaves both options as they were. A missing
                    ' character reads as 0 through Val and selects optMultimodoOff.
                    If iValue = 0 Then
                        FormShowReportClass.optMultimodoOff.Checked = True
                    End If
                    If iValue = 1 Then
                        FormShowReportClass.optMultimodoOn.Checked = True
                    End If

                ElseIf iptr_cmd_tx = 8 Then
                    Try
                        ' A failed parse leaves 0. On the older models that writes times 0, which
                        ' clears the silence box and shows the mute image.
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Command 8 packs three fields into 16 bits: bits 0-4 hold the times, bits 5-9
                    ' the off time, and bits 10-15 the first beep. For example, 0x0C43 = 3139
                    ' gives times 3, off 98 And 31 = 2, and first 3139/1024 -> 3.
                    Dim iTimes As Integer = iValue And 31
                    ' Only models 0-2, or models 3-4 below version 144, take this word. For other
                    ' models the reply is accepted but the form is left unchanged.
                    If (InfoReportMachineActual.InfoVersion.iModel = 0 Or InfoReportMachineActual.InfoVersion.iModel = 1 Or InfoReportMachineActual.InfoVersion.iModel = 2) Or _
                        ((InfoReportMachineActual.InfoVersion.iModel = 3 Or InfoReportMachineActual.InfoVersion.iModel = 4) And (InfoReportMachineActual.InfoVersion.iVersion < 144)) Then

                        ' The raw 5-bit count is written with no + 1, unlike commands 118 and
                        ' 154-160, which write raw + 1 into this same box.
                        FormShowReportClass.cmbTimesTagAlarm.Text = iTimes

                        ' The silence box follows the times field: 0 times clears it and shows the
                        ' mute image.
                        If FormShowReportClass.cmbTimesTagAlarm.Text = "0" Then
                            FormShowReportClass.chkSilenceTagAlarm.Checked = False
                        Else
                            FormShowReportClass.chkSilenceTagAlarm.Checked = True
                        End If

                        If FormShowReportClass.chkSilenceTagAlarm.Checked Then
                            FormShowReportClass.chkSilenceTagAlarm.Image = My.Resources.SoundSmall
                        Else
                            FormShowReportClass.chkSilenceTagAlarm.Image = My.Resources.sound_mute
                        End If

                        ' Only models 3 and 4 also carry the off time and first beep in the same
                        ' word.
                        If InfoReportMachineActual.InfoVersion.iModel = 3 Or InfoReportMachineActual.InfoVersion.iModel = 4 Then

                            ' Fix on a floating division acts as a right shift for these
                            ' non-negative values: 3139 / 32 = 98.09 gives 98.
                            iValue2 = Fix(iValue / 2 ^ 5)
                            ' Models 0-2 skip these two fields. On those models, the off time and
                            ' first beep come from command 118 instead.
                            iValue2 = iValue2 And (2 ^ 5) - 1

                            FormShowReportClass.cmbOffTimeTagAlarm.Text = (cmbDecimalValues199(iValue2))

                            iValue2 = Fix(iValue / 2 ^ 10)
                            ' Arithmetic is evaluated before And, so (2 ^ 6) - 1 becomes the mask
                            ' 63, which keeps the 6 bits 10-15.
                            iValue2 = iValue2 And (2 ^ 6) - 1

                            FormShowReportClass.cmbFirstBeepTimeTagAlarm.Text = (cmbDecimalValues199(iValue2))
                        End If
                    End If

                ElseIf iptr_cmd_tx = 49 Then
                    ' Val does not throw, so a bad field gives index 0. No range check is made
                    ' here, so the field's whole 16-bit value is used as the index.
                    iValue = CInt(Val("&H" & Mid(strama, 5, 4)))
                    ' Command 49 uses the raw hex value directly as the index, with no + 1 and no
                    ' / 16.
                    FormShowReportClass.cmbSetDelay.Text = cmbDecimalValues199(iValue)

                ElseIf iptr_cmd_tx = 85 Then
                    Try
                        ' Command 85 only stores the threshold value. Command 86 divides it by the
                        ' multiplier, so 85 must be answered first for the trackbar to match the
                        ' gate.
                        iReportThreshold_Val = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        ' A failed parse stores 0. When the multiplier is not 0, command 86 then
                        ' divides 0 by it, matches no step, and leaves the trackbar unchanged.
                        iReportThreshold_Val = 0
                    End Try

                ElseIf iptr_cmd_tx = 86 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))

                    Catch
                        iValue = 0
                    End Try

                    ' The multiplier is the raw value divided by 64. For example, raw 0x0080 gives
                    ' 2, and a stored threshold of 512 then gives 256, which is trackbar step 2.
                    iReportThreshold_Mult = iValue / 64
                    ' A zero multiplier, for example after a failed parse of this field, leaves
                    ' the division below with no Integer result. That division throws into the
                    ' outer Catch after the multiplier box has already been updated, so the
                    ' trackbar stays where it was.
                    FormShowReportClass.cmbMultThreshold.Text = iReportThreshold_Mult

                    'calcolo divisione
                    iValue2 = iReportThreshold_Val / iReportThreshold_Mult

                    ' Only the exact steps 64, 128, 256, 512, 1024 and 2048 move the trackbar. Any
                    ' other quotient leaves it where it was.
                    If iValue2 = 64 Then
                        FormShowReportClass.TrackBarThreshold.Value = 0
                    ElseIf iValue2 = 128 Then
                        FormShowReportClass.TrackBarThreshold.Value = 1
                    ElseIf iValue2 = 256 Then
                        FormShowReportClass.TrackBarThreshold.Value = 2
                    ElseIf iValue2 = 512 Then
                        FormShowReportClass.TrackBarThreshold.Value = 3
                    ElseIf iValue2 = 1024 Then
                        FormShowReportClass.TrackBarThreshold.Value = 4
                    ElseIf iValue2 = 2048 Then
                        FormShowReportClass.TrackBarThreshold.Value = 5
                    End If


                ElseIf iptr_cmd_tx = 63 Then
                    Try
                        ' The Double quotient is rounded to Integer, so command 86 has to be
                        ' answered before 63. For example, raw 0200 with multiplier 2 gives 256,
                        ' hex "100", step 2. A zero multiplier throws here, and the fallback 0
                        ' then puts the trackbar at step 0.
                        iValue = (CUShort("&H" & Mid(strama, 5, 4)) / iReportThreshold_Mult)

                    Catch
                        iValue = 0
                    End Try


                    ' These tests compare hex text, not numbers: "40" is 64, "80" is 128, "100" is
                    ' 256, "200" is 512, "400" is 1024 and "800" is 2048, giving steps 0 to 5.
                    If Hex(iValue) = CStr(40) Then
                        FormShowReportClass.TrackBarThreshold.Value = 0
                    ElseIf Hex(iValue) = CStr(80) Then
                        FormShowReportClass.TrackBarThreshold.Value = 1
                    ElseIf Hex(iValue) = CStr(100) Then
                        FormShowReportClass.TrackBarThreshold.Value = 2
                    ElseIf Hex(iValue) = CStr(200) Then
                        FormShowReportClass.TrackBarThreshold.Value = 3
                    ElseIf Hex(iValue) = CStr(400) Then
                        FormShowReportClass.TrackBarThreshold.Value = 4
                    ElseIf Hex(iValue) = CStr(800) Then
                        FormShowReportClass.TrackBarThreshold.Value = 5
                    Else
                        ' The < and > tests compare the numbers: below 0x40 sets step 0, above 0x800
                        ' step 5, and a value between two steps leaves the trackbar where it was.
                        If iValue < &H40 Then
                            FormShowReportClass.TrackBarThreshold.Value = 0

                        End If
                        If iValue > &H800 Then
                            FormShowReportClass.TrackBarThreshold.Value = 5

                        End If
                    End If

                ElseIf iptr_cmd_tx = 98 Then

                    ' Models 3, 4 and 8 below version 171, or at exactly 172, send one 4-digit
                    ' multiplier that is shown for all three antennas. Every other version sends
                    ' one hex digit per antenna: position 8 for antenna 1, 7 for antenna 2 and 6
                    ' for antenna 3.
                    If ((InfoReportMachineActual.InfoVersion.iModel = 3 Or InfoReportMachineActual.InfoVersion.iModel = 4 Or InfoReportMachineActual.InfoVersion.iModel = 8) And InfoReportMachineActual.InfoVersion.iVersion < 171) _
                    Or ((InfoReportMachineActual.InfoVersion.iModel = 3 Or InfoReportMachineActual.InfoVersion.iModel = 4 Or InfoReportMachineActual.InfoVersion.iModel = 8) And InfoReportMachineActual.InfoVersion.iVersion = 172) Then 'earlier comand
                        Try
                            ' For example, model 4 at version 172 takes this single-field layout.
                            ' At version 171 or 173 it takes the per-digit layout below.
                            iValue = CUShort("&H" & Mid(strama, 5, 4))
                        Catch
                            iValue = 0
                        End Try
                        FormShowReportClass.cmbMultThresholdAnt1.Text = iValue
                        FormShowReportClass.cmbMultThresholdAnt2.Text = iValue
                        FormShowReportClass.cmbMultThresholdAnt3.Text = iValue

                    Else
                        Try
                            iValue = CUShort("&H" & Mid(strama, 8, 1))
                        Catch
                            iValue = 0
                        End Try
                        ' Each digit is shown in decimal, so a C at position 8 shows 12 for
                        ' antenna 1.
                        FormShowReportClass.cmbMultThresholdAnt1.Text = iValue

                        Try
                            iValue = CUShort("&H" & Mid(strama, 7, 1))
                        Catch
                            iValue = 0
                        End Try
                        FormShowReportClass.cmbMultThresholdAnt2.Text = iValue

                        Try
                            iValue = CUShort("&H" & Mid(strama, 6, 1))
                        Catch
                            iValue = 0
                        End Try
                        FormShowReportClass.cmbMultThresholdAnt3.Text = iValue

                    End If

                ElseIf iptr_cmd_tx = 64 Then
                    Try
                        ' The divisor is the multiplier text now shown on the form, so command 98
                        ' should be answered before 64, 65 and 66. Empty or zero text makes this
                        ' line throw. iValue then becomes 0, and the trackbar goes to step 0.
                        iValue = (CUShort("&H" & Mid(strama, 5, 4)) / (CUShort(FormShowReportClass.cmbMultThresholdAnt1.Text)))

                    Catch
                        ' CUShort reads the box text as decimal, which is the form command 98
                        ' writes. With text "2" and raw 0200, the quotient 256 is hex "100" and
                        ' selects step 2.
                        iValue = 0
                    End Try
                    If Hex(iValue) = CStr(40) Then
                        FormShowReportClass.TrackBarThresholdAnt1.Value = 0
                    ElseIf Hex(iValue) = CStr(80) Then
                        FormShowReportClass.TrackBarThresholdAnt1.Value = 1
                    ElseIf Hex(iValue) = CStr(100) Then
                        FormShowReportClass.TrackBarThresholdAnt1.Value = 2
                    ElseIf Hex(iValue) = CStr(200) Then
                        FormShowReportClass.TrackBarThresholdAnt1.Value = 3
                    ElseIf Hex(iValue) = CStr(400) Then
                        FormShowReportClass.TrackBarThresholdAnt1.Value = 4
                    ElseIf Hex(iValue) = CStr(800) Then
                        FormShowReportClass.TrackBarThresholdAnt1.Value = 5
                    Else
                        If iValue < &H40 Then
                            FormShowReportClass.TrackBarThresholdAnt1.Value = 0

                        End If
                        If iValue > &H800 Then
                            FormShowReportClass.TrackBarThresholdAnt1.Value = 5

                        End If
                    End If

                ElseIf iptr_cmd_tx = 65 Then
                    Try
                        ' Antenna 2 divides by its own multiplier box. It falls back to step 0 in
                        ' the same way when that box is empty or 0.
                        iValue = (CUShort("&H" & Mid(strama, 5, 4)) / CUShort(FormShowReportClass.cmbMultThresholdAnt2.Text))

                    Catch
                        iValue = 0
                    End Try
                    If Hex(iValue) = CStr(40) Then
                        FormShowReportClass.TrackBarThresholdAnt2.Value = 0
                    ElseIf Hex(iValue) = CStr(80) Then
                        FormShowReportClass.TrackBarThresholdAnt2.Value = 1
                    ElseIf Hex(iValue) = CStr(100) Then
                        FormShowReportClass.TrackBarThresholdAnt2.Value = 2
                    ElseIf Hex(iValue) = CStr(200) Then
                        FormShowReportClass.TrackBarThresholdAnt2.Value = 3
                    ElseIf Hex(iValue) = CStr(400) Then
                        FormShowReportClass.TrackBarThresholdAnt2.Value = 4
                    ElseIf Hex(iValue) = CStr(800) Then
                        FormShowReportClass.TrackBarThresholdAnt2.Value = 5
                    Else
                        If iValue < &H40 Then
                            FormShowReportClass.TrackBarThresholdAnt2.Value = 0

                        End If
                        If iValue > &H800 Then
                            FormShowReportClass.TrackBarThresholdAnt2.Value = 5

                        End If
                    End If

                ElseIf iptr_cmd_tx = 66 Then
                    Try
                        ' Antenna 3 follows the same rule, using cmbMultThresholdAnt3.
                        iValue = (CUShort("&H" & Mid(strama, 5, 4)) / CUShort(FormShowReportClass.cmbMultThresholdAnt3.Text))

                    Catch
                        iValue = 0
                    End Try
                    If Hex(iValue) = CStr(40) Then
                        FormShowReportClass.TrackBarThresholdAnt3.Value = 0
                    ElseIf Hex(iValue) = CStr(80) Then
                        FormShowReportClass.TrackBarThresholdAnt3.Value = 1
                    ElseIf Hex(iValue) = CStr(100) Then
                        FormShowReportClass.TrackBarThresholdAnt3.Value = 2
                    ElseIf Hex(iValue) = CStr(200) Then
                        FormShowReportClass.TrackBarThresholdAnt3.Value = 3
                    ElseIf Hex(iValue) = CStr(400) Then
                        FormShowReportClass.TrackBarThresholdAnt3.Value = 4
                    ElseIf Hex(iValue) = CStr(800) Then
                        FormShowReportClass.TrackBarThresholdAnt3.Value = 5
                    Else
                        If iValue < &H40 Then
                            FormShowReportClass.TrackBarThresholdAnt3.Value = 0

                        End If
                        If iValue > &H800 Then
                            FormShowReportClass.TrackBarThresholdAnt3.Value = 5

                        End If
                    End If

                ElseIf iptr_cmd_tx = 80 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Any non-zero value checks the box. A failed parse falls back to 0 and clears
                    ' it.
                    FormShowReportClass.chkIgnoreSwitches.Checked = (iValue <> 0)

                ElseIf iptr_cmd_tx = 110 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        ' The fallback 0 therefore checks chkSkipTest1, the same as a real 0.
                        iValue = 0
                    End Try
                    ' Commands 110-113 check the box when the value is 0 and clear it otherwise.
                    FormShowReportClass.chkSkipTest1.Checked = Not (iValue <> 0)

                ElseIf iptr_cmd_tx = 111 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    FormShowReportClass.chkSkipTest2.Checked = Not (iValue <> 0)

                ElseIf iptr_cmd_tx = 112 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    FormShowReportClass.chkSkipTest3.Checked = Not (iValue <> 0)

                ElseIf iptr_cmd_tx = 113 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    FormShowReportClass.chkSkipTest4.Checked = Not (iValue <> 0)


                ElseIf iptr_cmd_tx = 29 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Near-tag silence is taken from command 29 only for models 3-4 below version
                    ' 144.
                    If (InfoReportMachineActual.InfoVersion.iModel = 3 Or InfoReportMachineActual.InfoVersion.iModel = 4) And (InfoReportMachineActual.InfoVersion.iVersion < 144) Then
                        FormShowReportClass.chkSilenceNearTagAlarm.Checked = iValue <> 0
                    End If


                ElseIf iptr_cmd_tx = 43 Then
                    ' Val accepts the lowercase "&h" prefix the same as "&H". As in command 49,
                    ' the raw value is the index, with no + 1 and no scaling.
                    iValue = CType(Val("&h" & Mid(strama, 5, 4)), Integer)
                    FormShowReportClass.cmbTimeRele.Text = cmbDecimalValues199(iValue)

                ElseIf iptr_cmd_tx = 17 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' The box shows the threshold in decimal, so 0100 appears as 256. A failed
                    ' parse shows 0, and on older firmware it also clears both jammer boxes.
                    FormShowReportClass.cmbThresholdJammer.Text = iValue
                    ' For models 0-2, or models 3-4 below version 144, the jammer alarm is enabled
                    ' and unsilenced exactly when the threshold is not zero. Newer firmware leaves
                    ' both boxes to their own commands.
                    If (InfoReportMachineActual.InfoVersion.iModel = 0 Or InfoReportMachineActual.InfoVersion.iModel = 1 Or InfoReportMachineActual.InfoVersion.iModel = 2) Or _
                        ((InfoReportMachineActual.InfoVersion.iModel = 3 Or InfoReportMachineActual.InfoVersion.iModel = 4) And (InfoReportMachineActual.InfoVersion.iVersion < 144)) Then

                        If iValue = 0 Then
                            FormShowReportClass.chkEnableJammerAlarm.Checked = False
                            FormShowReportClass.chkSilenceJammerAlarm.Checked = False
                        Else
                            FormShowReportClass.chkEnableJammerAlarm.Checked = True
                            FormShowReportClass.chkSilenceJammerAlarm.Checked = True
                        End If
                    End If

                    ' The image is refreshed on every model, so it always follows the checkbox
                    ' state.
                    If FormShowReportClass.chkSilenceJammerAlarm.Checked Then
                        FormShowReportClass.chkSilenceJammerAlarm.Image = My.Resources.SoundSmall
                    Else
                        FormShowReportClass.chkSilenceJammerAlarm.Image = My.Resources.sound_mute

                    End If

                ElseIf iptr_cmd_tx = 54 Then
                    iptr_cmd_tx = 107
                ElseIf iptr_cmd_tx = 67 Then
                    UpdateReportTotalCounters(InfoReportMachineActual, strama)

                ElseIf iptr_cmd_tx = 50 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Gain steps as hex text: 1, 2, 5, 10, 20, 50 and 100 map to positions 0-6.
                    ' For example, raw 0x0010 gives "10", which is position 3.
                    If Hex(iValue) = CStr(1) Then
                        FormShowReportClass.TrackBarGain.Value = 0
                    ElseIf Hex(iValue) = CStr(2) Then
                        FormShowReportClass.TrackBarGain.Value = 1
                    ElseIf Hex(iValue) = CStr(5) Then
                        FormShowReportClass.TrackBarGain.Value = 2
                    ElseIf Hex(iValue) = CStr(10) Then
                        FormShowReportClass.TrackBarGain.Value = 3
                    ElseIf Hex(iValue) = CStr(20) Then
                        FormShowReportClass.TrackBarGain.Value = 4
                    ElseIf Hex(iValue) = CStr(50) Then
                        FormShowReportClass.TrackBarGain.Value = 5
                    ElseIf Hex(iValue) = CStr(100) Then
                        FormShowReportClass.TrackBarGain.Value = 6
                    Else
                        ' A value between two steps leaves the trackbar where it was. For example,
                        ' 0030 gives hex "30", which matches nothing. Only 0, which is also the
                        ' fallback for a failed parse, and values above 0100 are forced to an end.
                        If iValue < &H1 Then
                            FormShowReportClass.TrackBarGain.Value = 0

                        End If
                        If iValue > &H100 Then
                            FormShowReportClass.TrackBarGain.Value = 6

                        End If
                    End If

                ElseIf iptr_cmd_tx = 51 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Commands 51, 52 and 53 apply the same gain mapping to the trackbars of
                    ' antennas 1, 2 and 3.
                    If Hex(iValue) = CStr(1) Then
                        FormShowReportClass.TrackBarGainAnt1.Value = 0
                    ElseIf Hex(iValue) = CStr(2) Then
                        FormShowReportClass.TrackBarGainAnt1.Value = 1
                    ElseIf Hex(iValue) = CStr(5) Then
                        FormShowReportClass.TrackBarGainAnt1.Value = 2
                    ElseIf Hex(iValue) = CStr(10) Then
                        FormShowReportClass.TrackBarGainAnt1.Value = 3
                    ElseIf Hex(iValue) = CStr(20) Then
                        FormShowReportClass.TrackBarGainAnt1.Value = 4
                    ElseIf Hex(iValue) = CStr(50) Then
                        FormShowReportClass.TrackBarGainAnt1.Value = 5
                    ElseIf Hex(iValue) = CStr(100) Then
                        FormShowReportClass.TrackBarGainAnt1.Value = 6
                    Else
                        If iValue < &H1 Then
                            FormShowReportClass.TrackBarGainAnt1.Value = 0

                        End If
                        If iValue > &H100 Then
                            FormShowReportClass.TrackBarGainAnt1.Value = 6

                        End If
                    End If

                ElseIf iptr_cmd_tx = 52 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    If Hex(iValue) = CStr(1) Then
                        FormShowReportClass.TrackBarGainAnt2.Value = 0
                    ElseIf Hex(iValue) = CStr(2) Then
                        FormShowReportClass.TrackBarGainAnt2.Value = 1
                    ElseIf Hex(iValue) = CStr(5) Then
                        FormShowReportClass.TrackBarGainAnt2.Value = 2
                    ElseIf Hex(iValue) = CStr(10) Then
                        FormShowReportClass.TrackBarGainAnt2.Value = 3
                    ElseIf Hex(iValue) = CStr(20) Then
                        FormShowReportClass.TrackBarGainAnt2.Value = 4
                    ElseIf Hex(iValue) = CStr(50) Then
                        FormShowReportClass.TrackBarGainAnt2.Value = 5
                    ElseIf Hex(iValue) = CStr(100) Then
                        FormShowReportClass.TrackBarGainAnt2.Value = 6
                    Else
                        If iValue < &H1 Then
                            FormShowReportClass.TrackBarGainAnt2.Value = 0

                        End If
                        If iValue > &H100 Then
                            FormShowReportClass.TrackBarGainAnt2.Value = 6

                        End If
                    End If

                ElseIf iptr_cmd_tx = 53 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    If Hex(iValue) = CStr(1) Then
                        FormShowReportClass.TrackBarGainAnt3.Value = 0
                    ElseIf Hex(iValue) = CStr(2) Then
                        FormShowReportClass.TrackBarGainAnt3.Value = 1
                    ElseIf Hex(iValue) = CStr(5) Then
                        FormShowReportClass.TrackBarGainAnt3.Value = 2
                    ElseIf Hex(iValue) = CStr(10) Then
                        FormShowReportClass.TrackBarGainAnt3.Value = 3
                    ElseIf Hex(iValue) = CStr(20) Then
                        FormShowReportClass.TrackBarGainAnt3.Value = 4
                    ElseIf Hex(iValue) = CStr(50) Then
                        FormShowReportClass.TrackBarGainAnt3.Value = 5
                    ElseIf Hex(iValue) = CStr(100) Then
                        FormShowReportClass.TrackBarGainAnt3.Value = 6
                    Else
                        If iValue < &H1 Then
                            FormShowReportClass.TrackBarGainAnt3.Value = 0

                        End If
                        If iValue > &H100 Then
                            FormShowReportClass.TrackBarGainAnt3.Value = 6

                        End If
                    End If

                ElseIf iptr_cmd_tx = 26 Then
                    Try
                        ' The hex field is shown in decimal, so 0x00FF appears as 255. If it fails
                        ' to parse, the box is left blank instead of showing 0.
                        FormShowReportClass.cmbNoiseRxAnt1.Text = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        FormShowReportClass.cmbNoiseRxAnt1.Text = ""
                    End Try

                ElseIf iptr_cmd_tx = 27 Then
                    Try
                        FormShowReportClass.cmbNoiseRxAnt2.Text = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        FormShowReportClass.cmbNoiseRxAnt2.Text = ""
                    End Try

                ElseIf iptr_cmd_tx = 28 Then
                    Try
                        FormShowReportClass.cmbNoiseRxAnt3.Text = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        FormShowReportClass.cmbNoiseRxAnt3.Text = ""
                    End Try

                ElseIf iptr_cmd_tx = 126 Then
                    ' This digit is read as decimal. Bits 0, 1 and 2 enable background for
                    ' antennas 1, 2 and 3, so 5 enables antennas 1 and 3.
                    iValue = Val(Mid(strama, 8, 1))
                    ' An Integer converts to Boolean as non-zero, so And 2 giving 2 still checks
                    ' the box. A non-digit reads as 0 and clears all three boxes. The digits 8 and
                    ' 9 set only bit 3, which is not read, so they clear all three boxes as well.
                    FormShowReportClass.chkBackGroundAnt1.Checked = (iValue And 1)
                    FormShowReportClass.chkBackGroundAnt2.Checked = (iValue And 2)

                    FormShowReportClass.chkBackGroundAnt3.Checked = (iValue And 4)

                ElseIf iptr_cmd_tx = 19 Then 'aggiornamento del 21 prile
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try

                    ' For antenna 1, bits 0-4 hold the blinks, bits 5-9 the off time, and bits
                    ' 10-15 the on time.
                    FormShowReportClass.cmbBlinksRxAnt1.Text = iValue And (2 ^ 5 - 1)
                    ' For example, 1465 in hex is 5221, which gives blinks 5. Then 5221 / 32 =
                    ' 163, and 163 And 31 gives off index 3. Finally 5221 / 1024 = 5, and 5 And 63
                    ' gives on index 5. Blinks are shown raw, while the off and on times go
                    ' through cmbDecimalValues199.
                    iValue2 = Fix(iValue / 2 ^ 5)

                    iValue2 = iValue2 And (2 ^ 5) - 1

                    FormShowReportClass.cmbOffTimeRxAnt1.Text = (cmbDecimalValues199(iValue2))
                    iValue2 = Fix(iValue / 2 ^ 10)
                    iValue2 = iValue2 And (2 ^ 6) - 1
                    FormShowReportClass.cmbOnTimeRxAnt1.Text = (cmbDecimalValues199(iValue2))

                ElseIf iptr_cmd_tx = 20 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Antennas 2 and 3 use narrower fields: bits 0-4 for blinks, bits 5-7 for off,
                    ' and bits 8-11 for on. For example, 0x0345 = 837 gives blinks 5, off 26 And 7
                    ' = 2, and on 3.
                    FormShowReportClass.cmbBlinksRxAnt2.Text = iValue And (2 ^ 5 - 1)
                    iValue2 = Fix(iValue / 2 ^ 5)

                    iValue2 = iValue2 And (2 ^ 3) - 1
                    FormShowReportClass.cmbOffTimeRxAnt2.Text = (cmbDecimalValues199(iValue2))

                    iValue2 = Fix(iValue / 2 ^ 8)

                    ' The 4-bit mask drops bits 12-15, so those bits never reach the on time.
                    iValue2 = iValue2 And (2 ^ 4) - 1
                    FormShowReportClass.cmbOnTimeRxAnt2.Text = (cmbDecimalValues199(iValue2))

                ElseIf iptr_cmd_tx = 21 Then
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))
                    Catch
                        iValue = 0
                    End Try
                    ' Command 21 uses the narrow layout of command 20 for antenna 3.
                    FormShowReportClass.cmbBlinksRxAnt3.Text = iValue And (2 ^ 5 - 1)

                    iValue2 = Fix(iValue / 2 ^ 5)

                    iValue2 = iValue2 And (2 ^ 3) - 1
                    FormShowReportClass.cmbOffTimeRxAnt3.Text = (cmbDecimalValues199(iValue2))
                    iValue2 = Fix(iValue / 2 ^ 8)
                    iValue2 = iValue2 And (2 ^ 4) - 1
                    FormShowReportClass.cmbOnTimeRxAnt3.Text = (cmbDecimalValues199(iValue2))

                ElseIf iptr_cmd_tx = 35 Then
                    ' Commands 35-40 take one decimal digit at position 8, and any non-zero value
                    ' checks the box.
                    FormShowReportClass.chkReceiverLoop1Ant1.Checked = Val(Mid(strama, 8, 1)) <> 0
                ElseIf iptr_cmd_tx = 36 Then
                    ' A missing or non-digit character reads as 0 through Val and clears the box.
                    FormShowReportClass.chkReceiverLoop2Ant1.Checked = Val(Mid(strama, 8, 1)) <> 0
                ElseIf iptr_cmd_tx = 37 Then
                    FormShowReportClass.chkReceiverLoop1Ant2.Checked = Val(Mid(strama, 8, 1)) <> 0
                ElseIf iptr_cmd_tx = 38 Then
                    FormShowReportClass.chkReceiverLoop2Ant2.Checked = Val(Mid(strama, 8, 1)) <> 0
                ElseIf iptr_cmd_tx = 39 Then
                    FormShowReportClass.chkReceiverLoop1Ant3.Checked = Val(Mid(strama, 8, 1)) <> 0
                ElseIf iptr_cmd_tx = 40 Then
                    FormShowReportClass.chkReceiverLoop2Ant3.Checked = Val(Mid(strama, 8, 1)) <> 0

                ElseIf iptr_cmd_tx = 42 Then 'rx42
                    Try
                        iValue = CUShort("&H" & Mid(strama, 5, 4))

                    Catch
                        iValue = 0
                    End Try

                    ' In command 42, bits 0-1 pick one of the four modes. Bit 2 is the alive
                    ' signal, bit 3 the RS232 tag alarm, bit 4 the mains frequency, bit 5 the hard
                    ' filter, bit 6 LSB or USB, bit 7 the narrow filter, bit 8 noise, bit 10
                    ' master and bit 11 net. For example, 0x0C15 gives mode 1, alive on, 60 Hz,
                    ' master and net.
                    iValue2 = iValue And 3

                    ' After the mask, iValue2 is between 0 and 3, so exactly one of the four mode
                    ' options is checked.
                    If iValue2 = 0 Then
                        FormShowReportClass.optMode0.Checked = True
                    End If
                    If iValue2 = 1 Then
                        FormShowReportClass.optMode1.Checked = True
                    End If
                    If iValue2 = 2 Then
                        FormShowReportClass.optMode2.Checked = True
                    End If
                    If iValue2 = 3 Then
                        FormShowReportClass.optMode3.Checked = True
                    End If

                    ' Dividing a masked bit by its own value gives 1 or 0. Each of these lines is
                    ' therefore a plain bit test.
                    FormShowReportClass.chkAliveSignal.Checked = (iValue And 4) / 4 <> 0

                    ' chkRs232TagAlarm is also written by command 41, and chkHardFilter and
                    ' chkNarrowFilter by commands 15 and 30. The reply handled last decides each
                    ' box.
                    FormShowReportClass.chkRs232TagAlarm.Checked = (iValue And 8) / 8 <> 0

                    iValue2 = ((iValue And 16) / ((2 ^ 4)))

                    ' The labels show one mains period and half a period: 20/10 ms at 50 Hz and
                    ' 16,6/8,3 ms at 60 Hz.
                    If iValue2 = 0 Then
                        FormShowReportClass.opt50Hz.Checked = True
                        FormShowReportClass.lblDisc_20ms.Text = "20ms"
                        FormShowReportClass.lblDisc_10ms.Text = "10ms"
                    Else
                        FormShowReportClass.opt60Hz.Checked = True
                        FormShowReportClass.lblDisc_20ms.Text = "16,6ms"
                        FormShowReportClass.lblDisc_10ms.Text = "8,3ms"
                    End If

                    FormShowReportClass.chkHardFilter.Checked = (iValue And 32) / 32 <> 0

                    iValue2 = ((iValue And 64) / ((2 ^ 6)))
                    ' Bit 6 clear selects USB for both the antenna 1 option and the general
                    ' option. Bit 6 set selects LSB for both.
                    If iValue2 = 0 Then
                        FormShowReportClass.optUSBAnt1.Checked = True
                        FormShowReportClass.optUSB.Checked = True
                    Else
                        FormShowReportClass.optLSBAnt1.Checked = True
                        FormShowReportClass.optLSB.Checked = True
                    End If

                    FormShowReportClass.chkNarrowFilter.Checked = (iValue And 128) / (2 ^ 7) <> 0
                    ' Bit 9 and bits 12-15 of the command 42 word are not read.
                    FormShowReportClass.chkNoise.Checked = (iValue And 256) / (2 ^ 8) <> 0

                    FormShowReportClass.chkMaster.Checked = (iValue And 1024) / (2 ^ 10) <> 0
                    FormShowReportClass.chkNet.Checked = (iValue And 2048) / (2 ^ 11) <> 0


                End If
            End If

        Catch ex As Exception

        End Try
        ' Every handled branch reaches this line. A reply whose head matched but whose body threw
        ' inside the outer Try also reaches it, so that reply still returns True. Only the GoTo
        ' exits above return False.
        bRetErr = True
' Every exit passes through this label. A GoTo arrives with bRetErr still False, and the
' fall-through path arrives after bRetErr was set to True.
Check_Error:
        Return bRetErr
    End Function

End Module
