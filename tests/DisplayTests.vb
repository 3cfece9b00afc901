' The live displays of an open system on the main window (ModuleGeneral.LiveDisplays.vb): discovery of a stand-in system;
' then the rules the drawing rests on, fed frames: the full scale, the sign of the samples, the slide-bar frame.
<Collection("Program")>
Public Class DisplayTests
    Implements IDisposable

    Public Sub New()
        ProgramFixture.Start()
        FormMainClass.optLinear.Checked = True
    End Sub

    ' Discovery off again, as the reply to 87 leaves it, for the tests that follow.
    Public Sub Dispose() Implements IDisposable.Dispose
        discovery_on = False
        bClearGraphics = False
        FormMainClass.bttDiscovery.Text = LanguageRow(112)
    End Sub

    ' A reply frame with command iCmd's reply head, then the data (the caller has checked the checksum).
    Private Function Frame(ByVal iCmd As Integer, ByVal sNN As String, ByVal sData As String) As String
        Dim sHead As String = stcmd_serialport.scmd_machine(iCmd).scmd_rx
        Return sHead & Mid("!A" & sNN, Len(sHead) + 1) & sData
    End Function

    ' 128 samples: sFirst for samples 0-63, sSecond for 64-127 (two hex digits each).
    Private Function Samples(ByVal sFirst As String, ByVal sSecond As String) As String
        Return Replace(Space(64), " ", sFirst) & Replace(Space(64), " ", sSecond)
    End Function

    Private Function DiscoveryFrame(ByVal sFirst As String, ByVal sSecond As String) As String
        Return Frame(COMMAND.CS_SLEEP, "3F", Samples(sFirst, sSecond) & "0000")
    End Function

    ' Colour (ARGB) at sample index's column, dy pixels above (+) or below (-) the middle line.
    Private Function PixelAt(ByVal index As Integer, ByVal dy As Integer) As Integer
        Dim bmp As Drawing.Bitmap = FormMainClass.lblDiscoverySystem.Image
        Return bmp.GetPixel(CInt(index * (bmp.Width - 1) / 127), CInt((bmp.Height - 1) / 2) - dy).ToArgb
    End Function

    ' Rows of sample index's column drawn in the trace colour, above (+1) or below (-1) the middle line.
    Private Function TraceRows(ByVal index As Integer, ByVal iSide As Integer) As Integer
        Dim bmp As Drawing.Bitmap = FormMainClass.lblDiscoverySystem.Image
        Dim y, iRows As Integer
        For y = 0 To bmp.Height - 1
            If Math.Sign((bmp.Height - 1) / 2 - y) = iSide AndAlso _
               bmp.GetPixel(CInt(index * (bmp.Width - 1) / 127), y).ToArgb = Drawing.Color.Lime.ToArgb Then iRows += 1
        Next
        Return iRows
    End Function

    ' The job: on the transmitter page of a stand-in system opened the user's way, the discovery button starts the
    ' stream; its frames (own transmitter at signal 40 in samples 8-15 and the like, noise 3) are drawn with their
    ' axis; the button stops it again.
    <Fact>
    Public Sub DiscoveryOnAnOpenSystemDrawsTheStandInFramesWithTheirAxisUntilStopped()
        Dim iPort As Integer = FreePort()
        Dim oController As Process = StartController("listen", iPort)
        Try
            ConnectAndSearch(iPort)
            OpenSystem("0815", "1234")
            With FormMainClass
                .TabControlMain.SelectedIndex = 1
                ' Model 4 has the voltages and temperature box: it is not greyed.
                Assert.True(.GroupBoxVoltagesTemp.Enabled)
                .lblDiscoverySystem.Image = Nothing
                .lblDiscYP6.Text = ""
                .bttDiscovery.PerformClick()
                WaitFor(Function() discovery_on And .lblDiscoverySystem.Image IsNot Nothing)
                Assert.Equal(LanguageRow(113), .bttDiscovery.Text)
                ' Peak 40 or 41: * 1.3 = 52 or 53, up to 54; steps of 9.
                Assert.Equal("54", .lblDiscYP6.Text)
                Assert.Equal("-27", .lblDiscYN3.Text)
                Assert.True(TraceRows(10, 1) > 0)
                Assert.Equal(0, TraceRows(10, -1))
                ' The stream goes on being drawn until the button stops it.
                Dim oImage As Drawing.Image = .lblDiscoverySystem.Image
                WaitFor(Function() .lblDiscoverySystem.Image IsNot oImage)
                .bttDiscovery.PerformClick()
                WaitFor(Function() Not discovery_on)
                Assert.Equal(LanguageRow(112), .bttDiscovery.Text)
                .TabControlMain.SelectedIndex = 0
            End With
        Finally
            SetConnection(StatusConection.DISCONNECTED)
            oController.Kill()
        End Try
    End Sub

    ' Full scale = peak magnitude * 1.3, at least 6, then always up to the next multiple of 6 (also from one).
    <Fact>
    Public Sub FullScaleIsRoundedUpToAMultipleOfSix()
        stcmd_serialport.iptr_cmd_tx = COMMAND.CS_SLEEP
        For Each sCase As String() In {({"01", "12"}), ({"D8", "54"}), ({"3C", "84"})}
            HandlerCommandReceived(Nothing, DiscoveryFrame(sCase(0), "00"))
            Assert.Equal(sCase(1), FormMainClass.lblDiscYP6.Text)
            Assert.Equal("-" & sCase(1), FormMainClass.lblDiscYN6.Text)
        Next
    End Sub

    ' Positive samples are the own transmitter (above the middle), negative ones other systems (below), and
    ' samples within the first Y step are noise.
    <Fact>
    Public Sub SampleSignGivesSideAndColourOfTheBlocks()
        FormMainClass.optGraphical.Checked = True
        stcmd_serialport.iptr_cmd_tx = COMMAND.CS_SLEEP
        HandlerCommandReceived(Nothing, DiscoveryFrame("28", "D8"))
        Assert.Equal(FormMainClass.lblColorSystemTx.BackColor.ToArgb, PixelAt(10, 5))
        Assert.NotEqual(FormMainClass.lblColorSystemTx.BackColor.ToArgb, PixelAt(10, -5))
        Assert.Equal(FormMainClass.lblColorOtherSystems.BackColor.ToArgb, PixelAt(100, -5))
        Assert.NotEqual(FormMainClass.lblColorOtherSystems.BackColor.ToArgb, PixelAt(100, 5))

        HandlerCommandReceived(Nothing, DiscoveryFrame("28", "FA"))
        Assert.Equal(FormMainClass.lblColorNoise.BackColor.ToArgb, PixelAt(100, -1))
    End Sub

    ' Slide-bar frame: VL2, VL1, temperature, then S1, N1, S2, N2 of antennas 1-3; a short frame changes nothing.
    <Fact>
    Public Sub SlideBarFrameSetsValuesAndLedBars()
        Dim f As FormMain = FormMainClass
        Dim sWords As String = "0320" & "02BC" & "0023" & "0040000800380009" & "0030001100280006" & "0020000500180004"

        stcmd_serialport.iptr_cmd_tx = 71
        Assert.False(HandlerCommandReceived(Nothing, Frame(81, "0E", sWords & "0000")))
        Assert.Equal("800", f.lblVL2.Text)
        Assert.Equal("700", f.lblVL1.Text)
        Assert.Equal("35", f.lblTemp.Text)
        Assert.Equal("17", f.lblN1ValueAnt2.Text)
        Assert.Equal("4", f.lblN2ValueAnt3.Text)
        Assert.Equal(Drawing.Color.Lime, f.btt_V2_7.BackColor)
        Assert.Equal(Drawing.Color.DimGray, f.btt_V2_8.BackColor)
        Assert.Equal(Drawing.Color.Lime, f.btt_Temp_5.BackColor)
        Assert.Equal(Drawing.Color.DimGray, f.btt_Temp_6.BackColor)
        Assert.Equal(Drawing.Color.Red, f.btt_R2L1N_1.BackColor)
        Assert.Equal(Drawing.Color.DimGray, f.btt_R2L1N_2.BackColor)

        HandlerCommandReceived(Nothing, Frame(81, "0E", "0100"))
        Assert.Equal("800", f.lblVL2.Text)
    End Sub

End Class
