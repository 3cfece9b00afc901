''' <summary>
''' Places the antenna-state and people-counter labels of a form for each antenna layout (mono,
''' dual, split) in front and back views, and derives a numeric antenna position code for a machine.
''' Every placement routine subtracts the shared iScale800x600X/Y offsets, which Sub New fixes once,
''' from fixed design coordinates, and picks a left/right, on/off icon from each label's Tag.
''' GetAntennasPosition works through the shared stcmd_serialport command table in a set order: it
''' reads and saves current values, sends fixed payloads, runs the receiver configuration routines
''' chosen by iConfiguration, writes the saved values back, and then calls GetAntennasPosition_View1
''' and _View2. Results go both onto the caller's record and into MachinesOnSystem under the
''' machine's serial.
''' </summary>
Module ModuleAntenas


    ''' <summary>
    ''' Image indices used for ImageIndex on the antenna labels. A label gets the _ON index when its
    ''' Tag is "ON" and the _OFF index otherwise. Front-view routines give side 1 the LEFT icon, and
    ''' back-view routines give side 1 the RIGHT icon.
    ''' </summary>
    Public Const ICO_RIGHT_ON As Integer = 0
    Public Const ICO_LEFT_ON As Integer = 1
    Public Const ICO_RIGHT_OFF As Integer = 2
    Public Const ICO_LEFT_OFF As Integer = 3

    ''' <summary>
    ''' Indices 0 and 1 for the two views; the view results themselves are stored in
    ''' iAntennasPositionView1 and iAntennasPositionView2.
    ''' </summary>
    Public Const iVIEW1 As Integer = 0
    Public Const iVIEW2 As Integer = 1


    ''' <summary>
    ''' Position codes produced by GetAntennasPosition_View1: 0 for the DUAL configuration, 1 to 5
    ''' for the dual layouts, 6 to 14 for split, and 15 for any model other than 4.
    ''' </summary>
    Public Const POSITION_MONO As Integer = 0
    ''' <summary>
    ''' The digits follow the order of tests in View1. For DUAL_RXTX, a serial match on PC1.Rx1B
    ''' gives 11, PC1.Rx1A gives 10, PC2.Rx1B gives 01 and PC2.Rx1A gives 00. DUAL_TXRX tests the
    ''' Rx2 fields and yields 00, 10, 01 and 11 in that order. ERROR (5) means none of the four
    ''' fields equals the serial.
    ''' </summary>
    Public Const POSITION_DUAL_00 As Integer = 1
    Public Const POSITION_DUAL_01 As Integer = 2
    Public Const POSITION_DUAL_10 As Integer = 3
    Public Const POSITION_DUAL_11 As Integer = 4
    Public Const POSITION_DUAL_ERROR As Integer = 5

    ''' <summary>
    ''' For SPLIT_RX1TXRX2, the last two digits tell which Rx1 field holds the serial (PC2.Rx1A=00,
    ''' PC1.Rx1A=10, PC2.Rx1B=01, PC1.Rx1B=11). The first digit is 0 when the other PC's Rx2B also
    ''' holds it and 1 otherwise. Example: PC1.Rx1A and PC2.Rx2B both match, which gives 010, i.e.
    ''' 8.
    ''' </summary>
    Public Const POSITION_SPLIT_000 As Integer = 6
    Public Const POSITION_SPLIT_001 As Integer = 7
    Public Const POSITION_SPLIT_010 As Integer = 8
    Public Const POSITION_SPLIT_011 As Integer = 9
    Public Const POSITION_SPLIT_100 As Integer = 10
    Public Const POSITION_SPLIT_101 As Integer = 11
    Public Const POSITION_SPLIT_110 As Integer = 12
    Public Const POSITION_SPLIT_111 As Integer = 13
    Public Const POSITION_SPLIT_ERROR As Integer = 14

    ''' <summary>
    ''' Set by View1 whenever InfoVersion.iModel is not 4, whatever the configuration.
    ''' </summary>
    Public Const POSITION_NOT_AVAILABLE As Integer = 15


    ''' <summary>
    ''' Offsets subtracted from every design X and Y in this module. Both start at 0, so coordinates
    ''' are used as written unless Sub New changes them.
    ''' </summary>
    Private iScale800x600X As Integer = 0
    Private iScale800x600Y As Integer = 0

    ''' <summary>
    ''' In a Module, Sub New is the shared initializer and runs once, before the module's members
    ''' are first used. If iPixelX is below 1 at that moment, every later placement moves 75 left
    ''' and 10 up; for example, X 385 becomes 310 and Y 17 becomes 7. Later changes to iPixelX do
    ''' not alter the offsets.
    ''' </summary>
    Sub New()
        If iPixelX < 1 Then
            iScale800x600X = 75
            iScale800x600Y = 10
        End If
    End Sub


    ''' <summary>
    ''' Design coordinates (before the scale offset) for the mono front view. Enum members may share
    ''' a value, as LABEL_PC1_X and STATE_TXSIDE1_X do here.
    ''' </summary>
    Public Enum MONO_FRONT
        STATE_TXSIDE1_X = 385
        STATE_TXSIDE1_Y = 33


        STATE_TXSIDE2_X = 293
        STATE_TXSIDE2_Y = 33

        LABEL_PC1_X = 385
        LABEL_PC1_Y = 17

        LABEL_PC2_X = 263
        LABEL_PC2_Y = 17
    End Enum

    ''' <summary>
    ''' Transmitter coordinates for the DUAL_TXRX front view: counter labels at Y 58 with antenna
    ''' states below them at Y 75.
    ''' </summary>
    Public Enum DUAL_TXRX_TXFRONT
        LABEL_PC1_X = 314
        LABEL_PC1_Y = 58
        STATE_TXSIDE1_X = 314
        STATE_TXSIDE1_Y = 75

        LABEL_PC2_X = 239
        LABEL_PC2_Y = 58
        STATE_TXSIDE2_X = 244
        STATE_TXSIDE2_Y = 75
    End Enum

    ''' <summary>
    ''' Receiver state coordinates for the DUAL_TXRX front view.
    ''' </summary>
    Public Enum DUAL_TXRX_RXFRONT
        STATE_RXSIDE1_X = 81
        STATE_RXSIDE1_Y = 113
        STATE_RXSIDE2_X = 365
        STATE_RXSIDE2_Y = 45
    End Enum

    Public Enum DUAL_TXRX_RXBACK
        STATE_RXSIDE1_X = 365
        STATE_RXSIDE1_Y = 45
        STATE_RXSIDE2_X = 436
        STATE_RXSIDE2_Y = 45
    End Enum


    ''' <summary>
    ''' Holds the DUAL_TXRX_TXFRONT coordinates with side 1 and side 2 exchanged, mirroring the view
    ''' from the back.
    ''' </summary>
    Public Enum DUAL_TXRX_TXBACK
        LABEL_PC1_X = 239
        LABEL_PC1_Y = 58
        STATE_TXSIDE1_X = 244
        STATE_TXSIDE1_Y = 75

        LABEL_PC2_X = 314
        LABEL_PC2_Y = 58
        STATE_TXSIDE2_X = 314
        STATE_TXSIDE2_Y = 75
    End Enum

    ''' <summary>
    ''' In the SPLIT_RX1TXRX2 front enums the transmitter spans X 285 to 359, RX1 sits at 138 to 207
    ''' and RX2 at 468 to 533.
    ''' </summary>
    Public Enum SPLIT_RX1TXRX2_TXFRONT
        LABEL_PC1_X = 359
        LABEL_PC1_Y = 46

        LABEL_PC2_X = 285
        LABEL_PC2_Y = 46

        STATE_TXSIDE1_X = 359
        STATE_TXSIDE1_Y = 58

        STATE_TXSIDE2_X = 290
        STATE_TXSIDE2_Y = 58
    End Enum

    Public Enum SPLIT_RX1TXRX2_RX1FRONT
        STATE_RXSIDE1_X = 207
        STATE_RXSIDE1_Y = 75
        STATE_RXSIDE2_X = 138
        STATE_RXSIDE2_Y = 75
    End Enum
    Public Enum SPLIT_RX1TXRX2_RX2FRONT
        STATE_RXSIDE1_X = 533
        STATE_RXSIDE1_Y = 31
        STATE_RXSIDE2_X = 468
        STATE_RXSIDE2_Y = 31
    End Enum


    ''' <summary>
    ''' Back-view receiver enums swap the side 1 and side 2 X values of the matching front enum and
    ''' keep the same Y.
    ''' </summary>
    Public Enum SPLIT_RX1TXRX2_RX1BACK
        STATE_RXSIDE1_X = 138
        STATE_RXSIDE1_Y = 75
        STATE_RXSIDE2_X = 207
        STATE_RXSIDE2_Y = 75
    End Enum

    Public Enum SPLIT_RX1TXRX2_RX2BACK
        STATE_RXSIDE1_X = 468
        STATE_RXSIDE1_Y = 31
        STATE_RXSIDE2_X = 533
        STATE_RXSIDE2_Y = 31
    End Enum

    Public Enum SPLIT_RX1TXRX2_TXBACK
        LABEL_PC1_X = 285
        LABEL_PC1_Y = 46

        LABEL_PC2_X = 359
        LABEL_PC2_Y = 46

        STATE_TXSIDE1_X = 290
        STATE_TXSIDE1_Y = 58

        STATE_TXSIDE2_X = 359
        STATE_TXSIDE2_Y = 58
    End Enum

    ''' <summary>
    ''' The SPLIT_RX2TXRX1 enums reuse the RX1TXRX2 coordinates with RX1 and RX2 exchanged, so RX2
    ''' sits at 138 to 207 and RX1 at 468 to 533.
    ''' </summary>
    Public Enum SPLIT_RX2TXRX1_RX2FRONT
        STATE_RXSIDE1_X = 207
        STATE_RXSIDE1_Y = 75
        STATE_RXSIDE2_X = 138
        STATE_RXSIDE2_Y = 75
    End Enum
    Public Enum SPLIT_RX2TXRX1_RX1FRONT
        STATE_RXSIDE1_X = 533
        STATE_RXSIDE1_Y = 31
        STATE_RXSIDE2_X = 468
        STATE_RXSIDE2_Y = 31
    End Enum


    Public Enum SPLIT_RX2TXRX1_RX1BACK
        STATE_RXSIDE1_X = 468
        STATE_RXSIDE1_Y = 31
        STATE_RXSIDE2_X = 533
        STATE_RXSIDE2_Y = 31
    End Enum

    Public Enum SPLIT_RX2TXRX1_RX2BACK
        STATE_RXSIDE1_X = 138
        STATE_RXSIDE1_Y = 75
        STATE_RXSIDE2_X = 207
        STATE_RXSIDE2_Y = 75
    End Enum

    Public Enum SPLIT_RX2TXRX1_TXBACK
        LABEL_PC1_X = 285
        LABEL_PC1_Y = 46

        LABEL_PC2_X = 359
        LABEL_PC2_Y = 46

        STATE_TXSIDE1_X = 290
        STATE_TXSIDE1_Y = 58

        STATE_TXSIDE2_X = 359
        STATE_TXSIDE2_Y = 58
    End Enum
    Public Enum SPLIT_RX2TXRX1_TXFRONT
        LABEL_PC1_X = 359
        LABEL_PC1_Y = 46

        LABEL_PC2_X = 285
        LABEL_PC2_Y = 46

        STATE_TXSIDE1_X = 359
        STATE_TXSIDE1_Y = 58

        STATE_TXSIDE2_X = 290
        STATE_TXSIDE2_Y = 58
    End Enum

    ''' <summary>
    ''' DUAL_RXTX receivers occupy X 244 to 314 at Y 75, where DUAL_TXRX places its transmitter.
    ''' </summary>
    Public Enum DUAL_RXTX_RXFRONT
        STATE_RXSIDE1_X = 314
        STATE_RXSIDE1_Y = 75
        STATE_RXSIDE2_X = 244
        STATE_RXSIDE2_Y = 75
    End Enum


    Public Enum DUAL_RXTX_RXBACK
        STATE_RXSIDE1_X = 244
        STATE_RXSIDE1_Y = 75
        STATE_RXSIDE2_X = 314
        STATE_RXSIDE2_Y = 75
    End Enum

    ''' <summary>
    ''' The DUAL_RXTX transmitter sits higher (Y 37 and 52) and further right (360 to 436) than the
    ''' DUAL_TXRX one.
    ''' </summary>
    Public Enum DUAL_RXTX_TXFRONT
        LABEL_PC1_X = 436
        LABEL_PC1_Y = 37
        STATE_TXSIDE1_X = 436
        STATE_TXSIDE1_Y = 52

        LABEL_PC2_X = 360
        LABEL_PC2_Y = 37
        STATE_TXSIDE2_X = 365
        STATE_TXSIDE2_Y = 52
    End Enum

    Public Enum DUAL_RXTX_TXBACK
        LABEL_PC1_X = 360
        LABEL_PC1_Y = 37
        STATE_TXSIDE1_X = 365
        STATE_TXSIDE1_Y = 52

        LABEL_PC2_X = 436
        LABEL_PC2_Y = 37
        STATE_TXSIDE2_X = 436
        STATE_TXSIDE2_Y = 52
    End Enum

    ''' <summary>
    ''' Caption positions, all at Y 120, for the TX/RX name labels that the SetLabels routines
    ''' place.
    ''' </summary>
    Public Enum LABELS_MONO
        LABEL_TX_LEFT = 280
        LABEL_TX_TOP = 120
    End Enum
    Public Enum LABELS_DUAL
        LABEL_TX_LEFT = 239
        LABEL_TX_TOP = 120
        LABEL_RX_LEFT = 359
        LABEL_RX_TOP = 120
    End Enum

    Public Enum LABELS_SPLIT
        LABEL_TX_LEFT = 284
        LABEL_TX_TOP = 120
        LABEL_RX1_LEFT = 133
        LABEL_RX1_TOP = 120
        LABEL_RX2_LEFT = 463
        LABEL_RX2_TOP = 120
    End Enum

    ''' <summary>
    ''' Places the two people-counter labels and the two transmitter antenna labels for the mono
    ''' front view, then sets the antenna icons: side 1 shows a left icon and side 2 a right icon.
    ''' Only Left, Top and ImageIndex of the passed labels change.
    ''' </summary>
    Public Sub SetPeopleCounter_MonoFront(ByVal InfoMachineActual As MachinesOnSystem_type, _
                                          ByRef _lblPCounter1 As Label, _
                                          ByRef _lblPCounter2 As Label, _
                                          ByRef _lblAntTxSide1 As Label, _
                                          ByRef _lblAntTxSide2 As Label)

        _lblPCounter1.Left = 263 - iScale800x600X
        _lblPCounter1.Top = 17 - iScale800x600Y
        _lblPCounter2.Left = 385 - iScale800x600X
        _lblPCounter2.Top = 17 - iScale800x600Y

        _lblAntTxSide1.Left = 293 - iScale800x600X
        _lblAntTxSide1.Top = 33 - iScale800x600Y
        _lblAntTxSide2.Left = 385 - iScale800x600X
        _lblAntTxSide2.Top = 33 - iScale800x600Y

        ' CStr(Tag) is compared with "ON", so any other Tag value, or no Tag at all, selects the
        ' OFF icon. IIf returns Object, and the result converts implicitly to the Integer
        ' ImageIndex. Example: Tag "ON" gives ICO_LEFT_ON (1); otherwise ICO_LEFT_OFF (3).
        _lblAntTxSide1.ImageIndex = IIf((CStr(_lblAntTxSide1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
        _lblAntTxSide2.ImageIndex = IIf((CStr(_lblAntTxSide2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

    End Sub

    ''' <summary>
    ''' DUAL_TXRX front view: counter 1 at X 239 with its antenna state at 244 below it, and counter
    ''' 2 and its antenna both at 314. Counters sit at Y 58 and antennas at Y 75, before offsets.
    ''' </summary>
    Public Sub SetPeopleCounter_DualTXRX_TXFront(ByVal InfoMachineActual As MachinesOnSystem_type, _
                                ByRef _lblPCounter1 As Label, _
                                ByRef _lblPCounter2 As Label, _
                                ByRef _lblAntTxSide1 As Label, _
                                ByRef _lblAntTxSide2 As Label)

        _lblPCounter1.Left = 239 - iScale800x600X
        _lblPCounter1.Top = 58 - iScale800x600Y
        _lblPCounter2.Left = 314 - iScale800x600X
        _lblPCounter2.Top = 58 - iScale800x600Y

        _lblAntTxSide1.Left = 244 - iScale800x600X
        _lblAntTxSide1.Top = 75 - iScale800x600Y
        _lblAntTxSide2.Left = 314 - iScale800x600X
        _lblAntTxSide2.Top = 75 - iScale800x600Y

        _lblAntTxSide1.ImageIndex = IIf((CStr(_lblAntTxSide1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
        _lblAntTxSide2.ImageIndex = IIf((CStr(_lblAntTxSide2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

    End Sub

    ''' <summary>
    ''' Moves only the receiver pair chosen by iConfiguration: 1 selects the Rx1 labels and any
    ''' other value selects the Rx2 labels. The unchosen pair keeps its position and icon. Either
    ''' pair gets side 1 at (365,45) and side 2 at (81,113) before offsets.
    ''' </summary>
    Public Sub SetPeopleCounter_DualTXRX_RXFront(ByVal InfoMachineActual As MachinesOnSystem_type, _
                                ByRef _lblAntRx1Side1 As Label, _
                                ByRef _lblAntRx1Side2 As Label, _
                                ByRef _lblAntRx2Side1 As Label, _
                                ByRef _lblAntRx2Side2 As Label)

        If InfoMachineActual.iConfiguration = 1 Then

            _lblAntRx1Side1.Left = 365 - iScale800x600X
            _lblAntRx1Side1.Top = 45 - iScale800x600Y
            _lblAntRx1Side2.Left = 81 - iScale800x600X
            _lblAntRx1Side2.Top = 113 - iScale800x600Y

            _lblAntRx1Side1.ImageIndex = IIf((CStr(_lblAntRx1Side1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
            _lblAntRx1Side2.ImageIndex = IIf((CStr(_lblAntRx1Side2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

        Else

            _lblAntRx2Side1.Left = 365 - iScale800x600X
            _lblAntRx2Side1.Top = 45 - iScale800x600Y
            _lblAntRx2Side2.Left = 81 - iScale800x600X
            _lblAntRx2Side2.Top = 113 - iScale800x600Y

            _lblAntRx2Side1.ImageIndex = IIf((CStr(_lblAntRx2Side1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
            _lblAntRx2Side2.ImageIndex = IIf((CStr(_lblAntRx2Side2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

        End If

    End Sub

    ''' <summary>
    ''' Back view of the same receivers with the same iConfiguration choice: side 1 at X 436 with a
    ''' right icon, side 2 at 365 with a left icon, both at Y 45.
    ''' </summary>
    Public Sub SetPeopleCounter_DualTXRX_RXBack(ByVal InfoMachineActual As MachinesOnSystem_type, _
            ByRef _lblAntRx1Side1 As Label, _
            ByRef _lblAntRx1Side2 As Label, _
            ByRef _lblAntRx2Side1 As Label, _
            ByRef _lblAntRx2Side2 As Label)

        If InfoMachineActual.iConfiguration = 1 Then
            _lblAntRx1Side1.Left = 436 - iScale800x600X
            _lblAntRx1Side1.Top = 45 - iScale800x600Y
            _lblAntRx1Side2.Left = 365 - iScale800x600X
            _lblAntRx1Side2.Top = 45 - iScale800x600Y

            _lblAntRx1Side1.ImageIndex = IIf((CStr(_lblAntRx1Side1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
            _lblAntRx1Side2.ImageIndex = IIf((CStr(_lblAntRx1Side2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

        Else

            _lblAntRx2Side1.Left = 436 - iScale800x600X
            _lblAntRx2Side1.Top = 45 - iScale800x600Y

            _lblAntRx2Side2.Left = 365 - iScale800x600X
            _lblAntRx2Side2.Top = 45 - iScale800x600Y

            _lblAntRx2Side1.ImageIndex = IIf((CStr(_lblAntRx2Side1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
            _lblAntRx2Side2.ImageIndex = IIf((CStr(_lblAntRx2Side2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)


        End If

    End Sub

    ''' <summary>
    ''' Mirror of the DUAL_TXRX front placement. Counters and antennas exchange X values (counter 1
    ''' and side 1 at 314, the others at 239/244), and side 1 gets the right icon.
    ''' </summary>
    Public Sub SetPeopleCounter_DualTXRX_TXBack(ByVal InfoMachineActual As MachinesOnSystem_type, _
            ByRef _lblPCounter1 As Label, _
            ByRef _lblPCounter2 As Label, _
            ByRef _lblAntTxSide1 As Label, _
            ByRef _lblAntTxSide2 As Label)


        _lblPCounter1.Left = 314 - iScale800x600X
        _lblPCounter1.Top = 58 - iScale800x600Y
        _lblPCounter2.Left = 239 - iScale800x600X
        _lblPCounter2.Top = 58 - iScale800x600Y

        _lblAntTxSide1.Left = 314 - iScale800x600X
        _lblAntTxSide1.Top = 75 - iScale800x600Y
        _lblAntTxSide2.Left = 244 - iScale800x600X
        _lblAntTxSide2.Top = 75 - iScale800x600Y

        _lblAntTxSide1.ImageIndex = IIf((CStr(_lblAntTxSide1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
        _lblAntTxSide2.ImageIndex = IIf((CStr(_lblAntTxSide2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

    End Sub


    ''' <summary>
    ''' Moves only the Rx1 labels for the SPLIT_RX1TXRX2 front view (side 1 at 138, side 2 at 207, Y
    ''' 75). The Rx2 labels are placed by SetPeopleCounter_SplitRX1TXRX2_RX2Front.
    ''' </summary>
    Public Sub SetPeopleCounter_SplitRX1TXRX2_RX1Front(ByVal InfoMachineActual As MachinesOnSystem_type, _
        ByRef _lblAntRx1Side1 As Label, _
        ByRef _lblAntRx1Side2 As Label, _
        ByRef _lblAntRx2Side1 As Label, _
        ByRef _lblAntRx2Side2 As Label)

        _lblAntRx1Side1.Left = 138 - iScale800x600X
        _lblAntRx1Side1.Top = 75 - iScale800x600Y
        _lblAntRx1Side2.Left = 207 - iScale800x600X
        _lblAntRx1Side2.Top = 75 - iScale800x600Y

        _lblAntRx1Side1.ImageIndex = IIf((CStr(_lblAntRx1Side1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
        _lblAntRx1Side2.ImageIndex = IIf((CStr(_lblAntRx1Side2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

    End Sub
    ''' <summary>
    ''' Back view of RX1: the X values of the front view are exchanged, so side 1 lands at 207 with
    ''' a right icon and side 2 at 138 with a left icon.
    ''' </summary>
    Public Sub SetPeopleCounter_SplitRX1TXRX2_RX1Back(ByVal InfoMachineActual As MachinesOnSystem_type, _
                ByRef _lblAntRx1Side1 As Label, _
                ByRef _lblAntRx1Side2 As Label, _
                ByRef _lblAntRx2Side1 As Label, _
                ByRef _lblAntRx2Side2 As Label)

        _lblAntRx1Side1.Left = 207 - iScale800x600X
        _lblAntRx1Side1.Top = 75 - iScale800x600Y
        _lblAntRx1Side2.Left = 138 - iScale800x600X
        _lblAntRx1Side2.Top = 75 - iScale800x600Y

        _lblAntRx1Side1.ImageIndex = IIf((CStr(_lblAntRx1Side1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
        _lblAntRx1Side2.ImageIndex = IIf((CStr(_lblAntRx1Side2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

    End Sub
    ''' <summary>
    ''' Transmitter placement for split layouts. The name carries no receiver order, and the
    ''' coordinates match both SPLIT TXFRONT enums. Counter 1 is at X 285 with its antenna at 290,
    ''' and counter 2 and its antenna are at 359. Counters use Y 46 and antennas Y 58.
    ''' </summary>
    Public Sub SetPeopleCounter_Split_TXFront(ByVal InfoMachineActual As MachinesOnSystem_type, _
        ByRef _lblPCounter1 As Label, _
        ByRef _lblPCounter2 As Label, _
        ByRef _lblAntTxSide1 As Label, _
        ByRef _lblAntTxSide2 As Label)

        _lblPCounter1.Left = 285 - iScale800x600X
        _lblPCounter1.Top = 46 - iScale800x600Y
        _lblPCounter2.Left = 359 - iScale800x600X
        _lblPCounter2.Top = 46 - iScale800x600Y

        _lblAntTxSide1.Left = 290 - iScale800x600X
        _lblAntTxSide1.Top = 58 - iScale800x600Y
        _lblAntTxSide2.Left = 359 - iScale800x600X
        _lblAntTxSide2.Top = 58 - iScale800x600Y

        _lblAntTxSide1.ImageIndex = IIf((CStr(_lblAntTxSide1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
        _lblAntTxSide2.ImageIndex = IIf((CStr(_lblAntTxSide2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

    End Sub
    ''' <summary>
    ''' Mirror of the split front transmitter placement: counter 1 and side 1 move to 359, counter 2
    ''' to 285 and side 2 to 290, and side 1 takes the right icon.
    ''' </summary>
    Public Sub SetPeopleCounter_Split_TXBack(ByVal InfoMachineActual As MachinesOnSystem_type, _
        ByRef _lblPCounter1 As Label, _
        ByRef _lblPCounter2 As Label, _
        ByRef _lblAntTxSide1 As Label, _
        ByRef _lblAntTxSide2 As Label)

        _lblPCounter1.Left = 359 - iScale800x600X
        _lblPCounter1.Top = 46 - iScale800x600Y
        _lblPCounter2.Left = 285 - iScale800x600X
        _lblPCounter2.Top = 46 - iScale800x600Y


        _lblAntTxSide1.Left = 359 - iScale800x600X
        _lblAntTxSide1.Top = 58 - iScale800x600Y
        _lblAntTxSide2.Left = 290 - iScale800x600X
        _lblAntTxSide2.Top = 58 - iScale800x600Y

        _lblAntTxSide1.ImageIndex = IIf((CStr(_lblAntTxSide1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
        _lblAntTxSide2.ImageIndex = IIf((CStr(_lblAntTxSide2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

    End Sub

    ''' <summary>
    ''' Moves only the Rx2 labels, to the right-hand receiver slot (side 1 at 468, side 2 at 533, Y
    ''' 31 before offsets).
    ''' </summary>
    Public Sub SetPeopleCounter_SplitRX1TXRX2_RX2Front(ByVal InfoMachineActual As MachinesOnSystem_type, _
                ByRef _lblAntRx1Side1 As Label, _
                ByRef _lblAntRx1Side2 As Label, _
                ByRef _lblAntRx2Side1 As Label, _
                ByRef _lblAntRx2Side2 As Label)

        _lblAntRx2Side1.Left = 468 - iScale800x600X
        _lblAntRx2Side1.Top = 31 - iScale800x600Y
        _lblAntRx2Side2.Left = 533 - iScale800x600X
        _lblAntRx2Side2.Top = 31 - iScale800x600Y

        _lblAntRx2Side1.ImageIndex = IIf((CStr(_lblAntRx2Side1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
        _lblAntRx2Side2.ImageIndex = IIf((CStr(_lblAntRx2Side2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

    End Sub
    ''' <summary>
    ''' Back view of RX2 with sides exchanged: side 1 at 533 with a right icon, side 2 at 468 with a
    ''' left icon.
    ''' </summary>
    Public Sub SetPeopleCounter_SplitRX1TXRX2_RX2Back(ByVal InfoMachineActual As MachinesOnSystem_type, _
                ByRef _lblAntRx1Side1 As Label, _
                ByRef _lblAntRx1Side2 As Label, _
                ByRef _lblAntRx2Side1 As Label, _
                ByRef _lblAntRx2Side2 As Label)

        _lblAntRx2Side1.Left = 533 - iScale800x600X
        _lblAntRx2Side1.Top = 31 - iScale800x600Y
        _lblAntRx2Side2.Left = 468 - iScale800x600X
        _lblAntRx2Side2.Top = 31 - iScale800x600Y

        _lblAntRx2Side1.ImageIndex = IIf((CStr(_lblAntRx2Side1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
        _lblAntRx2Side2.ImageIndex = IIf((CStr(_lblAntRx2Side2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

    End Sub

    ' Datos a actualizar dentro del form principal, cuando hay un cambio de hardware

    ' Principal para dual : la conmutacion de los RX 1 o 2, es en el frontal
    ' Principal para SPLIT : la conmutacoin de los RX 1 os 2, estab en el trasero

    Public Sub SetPeopleCounter_DualRXTX_TXFront(ByVal InfoMachineActual As MachinesOnSystem_type, _
        ByRef _lblPCounter1 As Label, _
        ByRef _lblPCounter2 As Label, _
        ByRef _lblAntTxSide1 As Label, _
        ByRef _lblAntTxSide2 As Label)


        ' The DUAL_RXTX front transmitter puts its counters at Y 37 and its antennas at Y 52. With
        ' offsets of 75/10, counter 1 ends at (285, 27).
        _lblPCounter1.Left = 360 - iScale800x600X
        _lblPCounter1.Top = 37 - iScale800x600Y
        _lblPCounter2.Left = 436 - iScale800x600X
        _lblPCounter2.Top = 37 - iScale800x600Y

        _lblAntTxSide1.Left = 365 - iScale800x600X
        _lblAntTxSide1.Top = 52 - iScale800x600Y
        _lblAntTxSide2.Left = 436 - iScale800x600X
        _lblAntTxSide2.Top = 52 - iScale800x600Y

        _lblAntTxSide1.ImageIndex = IIf((CStr(_lblAntTxSide1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
        _lblAntTxSide2.ImageIndex = IIf((CStr(_lblAntTxSide2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)


    End Sub
    ''' <summary>
    ''' DUAL_RXTX receiver front view. iConfiguration 1 moves the Rx1 pair and any other value moves
    ''' the Rx2 pair, with side 1 at 244 and side 2 at 314, both at Y 75.
    ''' </summary>
    Public Sub SetPeopleCounter_DualRXTX_RXFront(ByVal InfoMachineActual As MachinesOnSystem_type, _
        ByRef _lblAntRx1Side1 As Label, _
        ByRef _lblAntRx1Side2 As Label, _
        ByRef _lblAntRx2Side1 As Label, _
        ByRef _lblAntRx2Side2 As Label)

        If InfoMachineActual.iConfiguration = 1 Then

            _lblAntRx1Side1.Left = 244 - iScale800x600X
            _lblAntRx1Side1.Top = 75 - iScale800x600Y
            _lblAntRx1Side2.Left = 314 - iScale800x600X
            _lblAntRx1Side2.Top = 75 - iScale800x600Y

            _lblAntRx1Side1.ImageIndex = IIf((CStr(_lblAntRx1Side1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
            _lblAntRx1Side2.ImageIndex = IIf((CStr(_lblAntRx1Side2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

        Else

            _lblAntRx2Side1.Left = 244 - iScale800x600X
            _lblAntRx2Side1.Top = 75 - iScale800x600Y
            _lblAntRx2Side2.Left = 314 - iScale800x600X
            _lblAntRx2Side2.Top = 75 - iScale800x600Y

            _lblAntRx2Side1.ImageIndex = IIf((CStr(_lblAntRx2Side1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
            _lblAntRx2Side2.ImageIndex = IIf((CStr(_lblAntRx2Side2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

        End If

    End Sub
    ''' <summary>
    ''' Back view of the DUAL_RXTX receivers: the X values are exchanged (side 1 at 314, side 2 at
    ''' 244) and the icons flip to right for side 1 and left for side 2.
    ''' </summary>
    Public Sub SetPeopleCounter_DualRXTX_RXBack(ByVal InfoMachineActual As MachinesOnSystem_type, _
        ByRef _lblAntRx1Side1 As Label, _
        ByRef _lblAntRx1Side2 As Label, _
        ByRef _lblAntRx2Side1 As Label, _
        ByRef _lblAntRx2Side2 As Label)

        If InfoMachineActual.iConfiguration = 1 Then

            _lblAntRx1Side1.Left = 314 - iScale800x600X
            _lblAntRx1Side1.Top = 75 - iScale800x600Y
            _lblAntRx1Side2.Left = 244 - iScale800x600X
            _lblAntRx1Side2.Top = 75 - iScale800x600Y

            _lblAntRx1Side1.ImageIndex = IIf((CStr(_lblAntRx1Side1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
            _lblAntRx1Side2.ImageIndex = IIf((CStr(_lblAntRx1Side2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

        Else

            _lblAntRx2Side1.Left = 314 - iScale800x600X
            _lblAntRx2Side1.Top = 75 - iScale800x600Y
            _lblAntRx2Side2.Left = 244 - iScale800x600X
            _lblAntRx2Side2.Top = 75 - iScale800x600Y

            _lblAntRx2Side1.ImageIndex = IIf((CStr(_lblAntRx2Side1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
            _lblAntRx2Side2.ImageIndex = IIf((CStr(_lblAntRx2Side2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

        End If

    End Sub
    ''' <summary>
    ''' Mirror of the DUAL_RXTX front transmitter: counter 1 and side 1 at 436, counter 2 at 360 and
    ''' side 2 at 365, with side 1 showing the right icon.
    ''' </summary>
    Public Sub SetPeopleCounter_DualRXTX_TXBack(ByVal InfoMachineActual As MachinesOnSystem_type, _
        ByRef _lblPCounter1 As Label, _
        ByRef _lblPCounter2 As Label, _
        ByRef _lblAntTxSide1 As Label, _
        ByRef _lblAntTxSide2 As Label)


        _lblPCounter1.Left = 436 - iScale800x600X
        _lblPCounter1.Top = 37 - iScale800x600Y
        _lblPCounter2.Left = 360 - iScale800x600X
        _lblPCounter2.Top = 37 - iScale800x600Y

        _lblAntTxSide1.Left = 436 - iScale800x600X
        _lblAntTxSide1.Top = 52 - iScale800x600Y
        _lblAntTxSide2.Left = 365 - iScale800x600X
        _lblAntTxSide2.Top = 52 - iScale800x600Y

        _lblAntTxSide1.ImageIndex = IIf((CStr(_lblAntTxSide1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
        _lblAntTxSide2.ImageIndex = IIf((CStr(_lblAntTxSide2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

    End Sub

    ''' <summary>
    ''' In SPLIT_RX2TXRX1, RX1 takes the right-hand slot (468/533 at Y 31). Only the Rx1 labels are
    ''' moved.
    ''' </summary>
    Public Sub SetPeopleCounter_SplitRX2TXRX1_RX1Front(ByVal InfoMachineActual As MachinesOnSystem_type, _
                ByRef _lblAntRx1Side1 As Label, _
                ByRef _lblAntRx1Side2 As Label, _
                ByRef _lblAntRx2Side1 As Label, _
                ByRef _lblAntRx2Side2 As Label)

        _lblAntRx1Side1.Left = 468 - iScale800x600X
        _lblAntRx1Side1.Top = 31 - iScale800x600Y
        _lblAntRx1Side2.Left = 533 - iScale800x600X
        _lblAntRx1Side2.Top = 31 - iScale800x600Y

        _lblAntRx1Side1.ImageIndex = IIf((CStr(_lblAntRx1Side1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
        _lblAntRx1Side2.ImageIndex = IIf((CStr(_lblAntRx1Side2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

    End Sub
    ''' <summary>
    ''' Back view of RX1 in SPLIT_RX2TXRX1: side 1 at 533 with a right icon, side 2 at 468 with a
    ''' left icon.
    ''' </summary>
    Public Sub SetPeopleCounter_SplitRX2TXRX1_RX1Back(ByVal InfoMachineActual As MachinesOnSystem_type, _
            ByRef _lblAntRx1Side1 As Label, _
            ByRef _lblAntRx1Side2 As Label, _
            ByRef _lblAntRx2Side1 As Label, _
            ByRef _lblAntRx2Side2 As Label)

        _lblAntRx1Side1.Left = 533 - iScale800x600X
        _lblAntRx1Side1.Top = 31 - iScale800x600Y
        _lblAntRx1Side2.Left = 468 - iScale800x600X
        _lblAntRx1Side2.Top = 31 - iScale800x600Y

        _lblAntRx1Side1.ImageIndex = IIf((CStr(_lblAntRx1Side1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
        _lblAntRx1Side2.ImageIndex = IIf((CStr(_lblAntRx1Side2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

    End Sub
    ''' <summary>
    ''' In SPLIT_RX2TXRX1, RX2 takes the left-hand slot (138/207 at Y 75). Only the Rx2 labels are
    ''' moved.
    ''' </summary>
    Public Sub SetPeopleCounter_SplitRX2TXRX1_RX2Front(ByVal InfoMachineActual As MachinesOnSystem_type, _
                    ByRef _lblAntRx1Side1 As Label, _
                    ByRef _lblAntRx1Side2 As Label, _
                    ByRef _lblAntRx2Side1 As Label, _
                    ByRef _lblAntRx2Side2 As Label)


        _lblAntRx2Side1.Left = 138 - iScale800x600X
        _lblAntRx2Side1.Top = 75 - iScale800x600Y
        _lblAntRx2Side2.Left = 207 - iScale800x600X
        _lblAntRx2Side2.Top = 75 - iScale800x600Y

        _lblAntRx2Side1.ImageIndex = IIf((CStr(_lblAntRx2Side1.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)
        _lblAntRx2Side2.ImageIndex = IIf((CStr(_lblAntRx2Side2.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)

    End Sub
    ''' <summary>
    ''' Back view of RX2 in SPLIT_RX2TXRX1: side 1 at 207 with a right icon, side 2 at 138 with a
    ''' left icon.
    ''' </summary>
    Public Sub SetPeopleCounter_SplitRX2TXRX1_RX2Back(ByVal InfoMachineActual As MachinesOnSystem_type, _
                ByRef _lblAntRx1Side1 As Label, _
                ByRef _lblAntRx1Side2 As Label, _
                ByRef _lblAntRx2Side1 As Label, _
                ByRef _lblAntRx2Side2 As Label)

        _lblAntRx2Side1.Left = 207 - iScale800x600X
        _lblAntRx2Side1.Top = 75 - iScale800x600Y
        _lblAntRx2Side2.Left = 138 - iScale800x600X
        _lblAntRx2Side2.Top = 75 - iScale800x600Y

        _lblAntRx2Side1.ImageIndex = IIf((CStr(_lblAntRx2Side1.Tag) = "ON"), ICO_RIGHT_ON, ICO_RIGHT_OFF)
        _lblAntRx2Side2.ImageIndex = IIf((CStr(_lblAntRx2Side2.Tag) = "ON"), ICO_LEFT_ON, ICO_LEFT_OFF)

    End Sub


    ''' <summary>
    ''' Sends three command sequences to the machine identified by oKey: a read of commands 82 and
    ''' 129, a send of fixed payloads, and after configuration a send of the values read first. It
    ''' then computes the view positions. The order matters because the saved strings exist only in
    ''' locals taken from the first replies. The updated record is written to MachinesOnSystem, and
    ''' InfoMachineActual is passed ByRef, so the caller also sees the new position fields.
    ''' </summary>
    Public Sub GetAntennasPosition(ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)

        Dim array_restore_pc(1) As Integer
        Dim array_sent_pc(3) As Integer
        ' Entries are indices into stcmd_serialport.scmd_machine, and SendSequenceToSystem sends
        ' them in array order: 82 then 129 to read, then 83, 84, 129, 82 to send.
        array_restore_pc(0) = 82
        array_restore_pc(1) = 129

        array_sent_pc(0) = 83
        array_sent_pc(1) = 84
        array_sent_pc(2) = 129
        array_sent_pc(3) = 82

        Dim sPCRx1B As String
        Dim sPCRx1A As String
        Dim sPCRx2B As String

        ' Both transmit payloads are emptied before the first sequence. Afterwards the code reads
        ' sdata_rx of the same entries as the replies.
        stcmd_serialport.scmd_machine(82).sdata_tx = ""
        stcmd_serialport.scmd_machine(129).sdata_tx = ""

        SendSequenceToSystem(InfoMachineActual.oKey, array_restore_pc, True)

        ' Mid is 1-based. The first value is character 8 of command 82's reply prefixed with
        ' "100", the second is character 6 prefixed with "200", and the third is characters 5 to 8
        ' of 129's reply. A reply "ABCDEFGH" would give "100H", "200F" and "EFGH". A reply shorter
        ' than these positions gives a shorter or empty piece rather than an error.
        sPCRx1B = "100" + Mid(stcmd_serialport.scmd_machine(82).sdata_rx, 8, 1)
        sPCRx1A = "200" + Mid(stcmd_serialport.scmd_machine(82).sdata_rx, 6, 1)
        sPCRx2B = Mid(stcmd_serialport.scmd_machine(129).sdata_rx, 5, 4)

        ' Fixed payloads for 83, 84 and 129. They overwrite the transmit slots, which is why the
        ' replies above must be captured first. Command 82 goes out in this sequence with the
        ' empty payload set earlier.
        stcmd_serialport.scmd_machine(83).sdata_tx = "1000"
        stcmd_serialport.scmd_machine(84).sdata_tx = "2000"
        stcmd_serialport.scmd_machine(129).sdata_tx = "0000"

        SendSequenceToSystem(InfoMachineActual.oKey, array_sent_pc, True)

        ' All eight receiver serial fields are cleared so that values from an earlier call do not
        ' reach View1. Any field not refilled by the configuration routines below stays empty.
        InfoMachineActual.InfoPC1.sSystemRx1A = ""
        InfoMachineActual.InfoPC1.sSystemRx1B = ""
        InfoMachineActual.InfoPC1.sSystemRx2A = ""
        InfoMachineActual.InfoPC1.sSystemRx2B = ""

        InfoMachineActual.InfoPC2.sSystemRx1A = ""
        InfoMachineActual.InfoPC2.sSystemRx1B = ""
        InfoMachineActual.InfoPC2.sSystemRx2A = ""
        InfoMachineActual.InfoPC2.sSystemRx2B = ""



        ' iConfiguration 2 configures the RX2 A/B pair, 1 the RX1 pair and 3 all four. Any other
        ' value skips configuration, but the restore sequence and the view calculation still run.
        If InfoMachineActual.iConfiguration = 2 Then

            ConfigSystemTransmitterRX2A(InfoMachineActual.sSerial, InfoMachineActual, bUseFormCorridors)
            ConfigSystemTransmitterRX2B(InfoMachineActual.sSerial, InfoMachineActual, bUseFormCorridors)

        ElseIf InfoMachineActual.iConfiguration = 1 Then

            ConfigSystemTransmitterRX1A(InfoMachineActual.sSerial, InfoMachineActual, bUseFormCorridors)
            ConfigSystemTransmitterRX1B(InfoMachineActual.sSerial, InfoMachineActual, bUseFormCorridors)

        ElseIf InfoMachineActual.iConfiguration = 3 Then

            ConfigSystemTransmitterRX1A(InfoMachineActual.sSerial, InfoMachineActual, bUseFormCorridors)
            ConfigSystemTransmitterRX1B(InfoMachineActual.sSerial, InfoMachineActual, bUseFormCorridors)
            ConfigSystemTransmitterRX2A(InfoMachineActual.sSerial, InfoMachineActual, bUseFormCorridors)
            ConfigSystemTransmitterRX2B(InfoMachineActual.sSerial, InfoMachineActual, bUseFormCorridors)

        End If

        ' Stores the reconfigured record under its serial before the restore send; View1 stores it
        ' again after setting the position.
        MachinesOnSystem(InfoMachineActual.sSerial) = InfoMachineActual

        ' Writes the saved values back into the same slots and sends the same four-command
        ' sequence. 82 is emptied first so it does not carry an earlier payload.
        stcmd_serialport.scmd_machine(83).sdata_tx = sPCRx1B
        stcmd_serialport.scmd_machine(84).sdata_tx = sPCRx1A
        stcmd_serialport.scmd_machine(129).sdata_tx = sPCRx2B
        stcmd_serialport.scmd_machine(82).sdata_tx = ""

        SendSequenceToSystem(InfoMachineActual.oKey, array_sent_pc, True)

        ' View1 also sets iAntennasPositionView1 itself through its ByRef parameter, so this
        ' assignment stores the same value again. View2 returns 0, the default Integer, since its
        ' body is empty.
        InfoMachineActual.iAntennasPositionView1 = GetAntennasPosition_View1(InfoMachineActual)
        InfoMachineActual.iAntennasPositionView2 = GetAntennasPosition_View2(InfoMachineActual)

    End Sub

    ''' <summary>
    ''' Maps which receiver-serial fields of InfoPC1/InfoPC2 equal the machine's own sSerial to one
    ''' of the POSITION_ codes. It stores the code on the record, writes the record into
    ''' MachinesOnSystem and returns the code.
    ''' </summary>
    Public Function GetAntennasPosition_View1(ByRef InfomachineActual As MachinesOnSystem_type) As Integer

        Dim iPosition As Integer = 0

        ' Only model 4 is evaluated; every other model gets POSITION_NOT_AVAILABLE no matter what
        ' the receiver fields hold.
        If ((InfomachineActual.InfoVersion.iModel = 4)) Then

            ' A configuration value that matches none of the Case labels leaves
            ' iAntennasPositionView1 unchanged, so the earlier value is stored and returned.
            Select Case InfomachineActual.iConfiguration
                Case MachinesOnSystem_type.eConfiguration.DUAL
                    InfomachineActual.iAntennasPositionView1 = POSITION_MONO

                Case MachinesOnSystem_type.eConfiguration.DUAL_RXTX
                    ' The tests run in this order and the first match wins, so a serial present in
                    ' several fields yields the earliest code. Example: only PC2.Rx1B matches,
                    ' which gives POSITION_DUAL_01 (2).
                    If InfomachineActual.InfoPC1.sSystemRx1B = InfomachineActual.sSerial Then
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_11
                    ElseIf InfomachineActual.InfoPC1.sSystemRx1A = InfomachineActual.sSerial Then
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_10
                    ElseIf InfomachineActual.InfoPC2.sSystemRx1B = InfomachineActual.sSerial Then
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_01
                    ElseIf InfomachineActual.InfoPC2.sSystemRx1A = InfomachineActual.sSerial Then
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_00

                    Else
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_ERROR

                    End If

                Case MachinesOnSystem_type.eConfiguration.DUAL_TXRX
                    ' The same pattern on the Rx2 fields, but the codes run 00, 10, 01, 11. A
                    ' match on PC1.Rx2B gives POSITION_DUAL_00 (1) and a match on PC2.Rx2A gives
                    ' POSITION_DUAL_11 (4).
                    If InfomachineActual.InfoPC1.sSystemRx2B = InfomachineActual.sSerial Then
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_00
                    ElseIf InfomachineActual.InfoPC1.sSystemRx2A = InfomachineActual.sSerial Then
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_10
                    ElseIf InfomachineActual.InfoPC2.sSystemRx2B = InfomachineActual.sSerial Then
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_01
                    ElseIf InfomachineActual.InfoPC2.sSystemRx2A = InfomachineActual.sSerial Then
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_11
                    Else
                        InfomachineActual.iAntennasPositionView1 = POSITION_DUAL_ERROR
                    End If


                Case MachinesOnSystem_type.eConfiguration.SPLIT_RX1TXRX2

                    ' The outer test finds which Rx1 field holds the serial. The inner test then
                    ' checks Rx2B of the opposite PC: PC1.Rx2B for the PC2 branches and PC2.Rx2B
                    ' for the PC1 branches. A match gives the 0xx code and no match the 1xx code.
                    ' Example: PC2.Rx1A matches and PC1.Rx2B does not, which gives
                    ' POSITION_SPLIT_100 (10).
                    If InfomachineActual.InfoPC2.sSystemRx1A = InfomachineActual.sSerial Then

                        If InfomachineActual.InfoPC1.sSystemRx2B = InfomachineActual.sSerial Then
                            InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_000
                        Else
                            InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_100
                        End If

                    ElseIf InfomachineActual.InfoPC1.sSystemRx1A = InfomachineActual.sSerial Then
                        If InfomachineActual.InfoPC2.sSystemRx2B = InfomachineActual.sSerial Then
                            InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_010
                        Else
                            InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_110
                        End If

                    ElseIf InfomachineActual.InfoPC2.sSystemRx1B = InfomachineActual.sSerial Then
                        If InfomachineActual.InfoPC1.sSystemRx2B = InfomachineActual.sSerial Then
                            InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_001
                        Else
                            InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_101
                        End If


                    ElseIf InfomachineActual.InfoPC1.sSystemRx1B = InfomachineActual.sSerial Then
                        If InfomachineActual.InfoPC2.sSystemRx2B = InfomachineActual.sSerial Then
                            InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_011
                        Else
                            InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_111
                        End If

                    Else
                        ' None of the four Rx1 fields equals the serial, so the Rx2 fields are not
                        ' examined.
                        InfomachineActual.iAntennasPositionView1 = POSITION_SPLIT_ERROR

                    End If


            End Select

        Else

            InfomachineActual.iAntennasPositionView1 = POSITION_NOT_AVAILABLE

        End If

        ' The result is read back from the record, so the returned value is whatever the branches
        ' above set or what the field already held.
        iPosition = InfomachineActual.iAntennasPositionView1

        ' Writes the record back under its serial so that MachinesOnSystem holds the new position
        ' as well as the caller's variable.
        MachinesOnSystem(InfomachineActual.sSerial) = InfomachineActual

        Return iPosition

    End Function

    ''' <summary>
    ''' With an empty body the function returns 0, the value of POSITION_MONO, so
    ''' GetAntennasPosition sets iAntennasPositionView2 to 0.
    ''' </summary>
    Public Function GetAntennasPosition_View2(ByRef InfomachineActual As MachinesOnSystem_type) As Integer

    End Function

    ''' <summary>
    ''' Places the mono TX caption at design (280,120). With the 75/10 offsets it lands at
    ''' (205,110).
    ''' </summary>
    Public Sub SetLabelsAntenaMono(ByRef _lblTX As Label)


        _lblTX.Left = 280 - iScale800x600X
        _lblTX.Top = 120 - iScale800x600Y

    End Sub

    ''' <summary>
    ''' The TX caption goes to the right slot (359) and the receiver caption to the left slot (239).
    ''' iConfiguration 1 moves RX1 and 2 moves RX2; any other value leaves both RX captions where
    ''' they were.
    ''' </summary>
    Public Sub SetLabelsAntenasDualRxTx(ByVal InfoMachineActual As MachinesOnSystem_type, ByRef _lblTX As Label, ByRef _lblRX1 As Label, ByRef _lblRX2 As Label)

        _lblTX.Left = 359 - iScale800x600X
        _lblTX.Top = 120 - iScale800x600Y
        If InfoMachineActual.iConfiguration = 1 Then
            _lblRX1.Left = 239 - iScale800x600X
            _lblRX1.Top = 120 - iScale800x600Y
        ElseIf InfoMachineActual.iConfiguration = 2 Then
            _lblRX2.Left = 239 - iScale800x600X
            _lblRX2.Top = 120 - iScale800x600Y

        End If


    End Sub

    ''' <summary>
    ''' Mirror of the DualRxTx caption layout: TX at 239 and the receiver at 359, with the same
    ''' iConfiguration rule for choosing RX1 or RX2.
    ''' </summary>
    Public Sub SetLabelsAntenasDualTxRx(ByVal InfoMachineActual As MachinesOnSystem_type, ByRef _lblTX As Label, ByRef _lblRX1 As Label, ByRef _lblRX2 As Label)

        _lblTX.Left = 239 - iScale800x600X
        _lblTX.Top = 120 - iScale800x600Y

        If InfoMachineActual.iConfiguration = 1 Then
            _lblRX1.Left = 359 - iScale800x600X
            _lblRX1.Top = 120 - iScale800x600Y

        ElseIf InfoMachineActual.iConfiguration = 2 Then
            _lblRX2.Left = 359 - iScale800x600X
            _lblRX2.Top = 120 - iScale800x600Y

        End If

    End Sub

    ''' <summary>
    ''' All three captions are placed whatever the configuration: TX in the middle at 284, RX1 on
    ''' the left at 133 and RX2 on the right at 463, all at Y 120.
    ''' </summary>
    Public Sub SetLabelsAntenasSplitRx1TxRx2(ByVal InfoMachineActual As MachinesOnSystem_type, ByRef _lblTX As Label, ByRef _lblRX1 As Label, ByRef _lblRX2 As Label)

        _lblTX.Left = 284 - iScale800x600X
        _lblTX.Top = 120 - iScale800x600Y

        _lblRX1.Left = 133 - iScale800x600X
        _lblRX1.Top = 120 - iScale800x600Y

        _lblRX2.Left = 463 - iScale800x600X
        _lblRX2.Top = 120 - iScale800x600Y

    End Sub
    ''' <summary>
    ''' Same slots as the Rx1TxRx2 layout with the receivers exchanged: RX1 goes to the right (463)
    ''' and RX2 to the left (133).
    ''' </summary>
    Public Sub SetLabelsAntenasSplitRx2TxRx1(ByVal InfoMachineActual As MachinesOnSystem_type, ByRef _lblTX As Label, ByRef _lblRX1 As Label, ByRef _lblRX2 As Label)

        _lblTX.Left = 284 - iScale800x600X
        _lblTX.Top = 120 - iScale800x600Y

        _lblRX1.Left = 463 - iScale800x600X
        _lblRX1.Top = 120 - iScale800x600Y

        _lblRX2.Left = 133 - iScale800x600X
        _lblRX2.Top = 120 - iScale800x600Y

    End Sub
End Module
