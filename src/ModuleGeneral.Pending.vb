' placeholders until their work lands: routines that other work writes, with their callers' signatures.
' Each has an empty body or a default return; delete each one when its real body lands.
Partial Module ModuleGeneral

    Public Sub acces_machine(ByVal oKey As Object)
    End Sub

    Public Function GetCommands(ByVal iModel As Integer, ByVal iVersion As Integer) As Integer()
        Return New Integer() {}
    End Function

    Public Sub UpdateControlsForVersion()
    End Sub



    Public Sub ConfigSystemTransmitterRX1A(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
    End Sub

    Public Sub ConfigSystemTransmitterRX1B(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
    End Sub

    Public Sub ConfigSystemTransmitterRX2A(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
    End Sub

    Public Sub ConfigSystemTransmitterRX2B(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
    End Sub

    Public Sub DrawSlidebars(ByVal strama As String, ByVal lblVL2 As Label, ByVal pnlV2Buttons As Panel, _
        ByVal lblVL1 As Label, ByVal pnlV1Buttons As Panel, ByVal lblTemp As Label, ByVal pnlTempButtons As Panel, _
        ByVal GroupBoxSlideBarsRx As GroupBox, _
        ByVal lblS1ValueAnt1 As Label, ByVal lblN1ValueAnt1 As Label, ByVal lblS2ValueAnt1 As Label, ByVal lblN2ValueAnt1 As Label, _
        ByVal lblS1ValueAnt2 As Label, ByVal lblN1ValueAnt2 As Label, ByVal lblS2ValueAnt2 As Label, ByVal lblN2ValueAnt2 As Label, _
        ByVal lblS1ValueAnt3 As Label, ByVal lblN1ValueAnt3 As Label, ByVal lblS2ValueAnt3 As Label, ByVal lblN2ValueAnt3 As Label)
    End Sub

    Public Sub ClearSlideBars(ByVal lblVL2 As Label, ByVal pnlV2Buttons As Panel, _
        ByVal lblVL1 As Label, ByVal pnlV1Buttons As Panel, ByVal lblTemp As Label, ByVal pnlTempButtons As Panel, _
        ByVal GroupBoxSlideBarsRx As GroupBox, _
        ByVal lblS1ValueAnt1 As Label, ByVal lblN1ValueAnt1 As Label, ByVal lblS2ValueAnt1 As Label, ByVal lblN2ValueAnt1 As Label, _
        ByVal lblS1ValueAnt2 As Label, ByVal lblN1ValueAnt2 As Label, ByVal lblS2ValueAnt2 As Label, ByVal lblN2ValueAnt2 As Label, _
        ByVal lblS1ValueAnt3 As Label, ByVal lblN1ValueAnt3 As Label, ByVal lblS2ValueAnt3 As Label, ByVal lblN2ValueAnt3 As Label)
    End Sub

    Public Sub DrawLinearDiscovery(ByVal DiscoveryCompletArrayList As ArrayList, ByVal minim As Integer, ByVal lblDiscoverySystem As Label)
    End Sub

    Public Sub DrawGraphicalDiscovery(ByVal DiscoveryCompletArrayList As ArrayList, ByVal minim As Integer, ByVal lblDiscoverySystem As Label, _
        ByVal lblColorSystemTx As Label, ByVal lblColorOtherSystems As Label, ByVal lblColorNoise As Label)
    End Sub

    Public Sub DrawDigitalScope(ByVal ScopeVListByteSingle As ArrayList, ByVal InfoMachineActual As MachinesOnSystem_type, _
        ByVal GroupBoxSlideBarsRx As GroupBox, _
        ByVal lblS1ValueAnt1 As Label, ByVal lblN1ValueAnt1 As Label, ByVal lblS2ValueAnt1 As Label, ByVal lblN2ValueAnt1 As Label, _
        ByVal lblS1ValueAnt2 As Label, ByVal lblN1ValueAnt2 As Label, ByVal lblS2ValueAnt2 As Label, ByVal lblN2ValueAnt2 As Label, _
        ByVal lblS1ValueAnt3 As Label, ByVal lblN1ValueAnt3 As Label, ByVal lblS2ValueAnt3 As Label, ByVal lblN2ValueAnt3 As Label)
    End Sub

    Public Sub ClearGraficsAction(ByVal VLabel1 As Label, ByVal VLabel2 As Label, ByVal lblDiscoverySystem As Label, _
        ByVal Line0ms As Label, ByVal Line5ms As Label, ByVal Line10ms As Label, ByVal Line15ms As Label)
    End Sub




End Module
