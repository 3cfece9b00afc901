' placeholders until their work lands: routines that other work writes, with their callers' signatures.
' Each has an empty body or a default return; delete each one when its real body lands.
Partial Module ModuleGeneral



    Public Sub ConfigSystemTransmitterRX1A(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
    End Sub

    Public Sub ConfigSystemTransmitterRX1B(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
    End Sub

    Public Sub ConfigSystemTransmitterRX2A(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
    End Sub

    Public Sub ConfigSystemTransmitterRX2B(ByVal sSerial As String, ByRef InfoMachineActual As MachinesOnSystem_type, ByVal bUseFormCorridors As Boolean)
    End Sub




End Module
