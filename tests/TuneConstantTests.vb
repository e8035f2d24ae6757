''' <summary>
''' The Tune Constants page: constants, TPS, offsets and the out-of-range dialog.
''' </summary>
Public Class TuneConstantTests

    ''' <summary>
    ''' Shared setup for the page tests. Each Image string is an address followed by byte values.
    ''' The form gets one tick before the Tune Constants page is opened and one after, so the page's
    ''' fields are filled before any assert reads them.
    ''' </summary>
    Private Shared Function OpenTunePage(ParamArray Image() As String) As Main
        PlugIn(Image)
        Dim Form = StartMain()
        Tick(Form)
        Form.BP_TuneConstant_Button.PerformClick()
        Tick(Form)
        Return Form
    End Function

    <Fact>
    Public Sub PageShowsValuesAndEnablesButtonsInsideTheLimits()
        ' Worked numbers: C8 shows as 200 and 0A as 10. CO byte 8C shows 9.4% and fuel offset 79
        ' shows -5.5%, about 0.78% per step from 80. The offsets 82 and 7E give 1.6% and -1.6%.
        Using Form = OpenTunePage("020800 28 D2 8C C8 0A 79", "FFEC00 82 7E")
            Assert.Equal("9.4%", Form.COLevel_Text.Text)
            Assert.Equal("-5.5%", Form.FuelOffset_Text.Text)
            Assert.Equal("200", Form.WheelSize_TextBox.Text)
            Assert.Equal("10", Form.WheelPulse_TextBox.Text)
            Assert.Equal("42", Form.CurrentTPS_Text.Text)
            Assert.Equal("1.6%", Form.Offset_FrontFuel_Label.Text)
            Assert.Equal("-1.6%", Form.Offset_RearFuel_Label.Text)
            Assert.Equal("0.0°", Form.Offset_FrontSpark_Label.Text)
            ' 8C is the top of the CO range, 79 the bottom of the fuel offset range and 0A the
            ' most wheel pulses, so only the opposite buttons stay on.
            Assert.False(Form.COLevel_Increase_Button.Enabled)
            Assert.True(Form.COLevel_Decrease_Button.Enabled)
            Assert.True(Form.FuelOffset_Increase_Button.Enabled)
            Assert.False(Form.FuelOffset_Decrease_Button.Enabled)
            Assert.False(Form.WheelPulse_Increase_Button.Enabled)
            Assert.True(Form.WheelSize_Increase_Button.Enabled)
            ' At the boot speed the ECU is silent: the TPS read fails and the buttons go off.
            InterfaceCable.CableSetup(9600, True)
            Tick(Form)
            Assert.False(Form.TPSSet_Low_Button.Enabled)
            Assert.False(Form.COLevel_Decrease_Button.Enabled)
            Assert.False(Form.WheelSize_Increase_Button.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SetTpsMinAndMaxWriteTheCurrentTps()
        Using Form = OpenTunePage()
            ' The current TPS is above the stored minimum 28, so a question is asked; declining
            ' must leave all six bytes as they were.
            Assert.StartsWith("The new TPS Min value is greater", Confirm(AddressOf Form.TPSSet_Low_Button.PerformClick, Ok:=False))
            Assert.Equal("28D280C80580", Memory(&H20800, 6))
            Confirm(AddressOf Form.TPSSet_Low_Button.PerformClick)
            ' Accepting writes the current TPS, 2A, into the first byte only.
            Assert.Equal("2AD280C80580", Memory(&H20800, 6))
            ' Throttle wide open: above the old maximum, so no question is asked.
            Communications.WriteAddress("FFFF90", "D8")
            Tick(Form)
            ' D8 is above the stored maximum D2, so Confirm returns null and D8 goes straight into
            ' the second byte.
            Assert.Null(Confirm(AddressOf Form.TPSSet_High_Button.PerformClick))
            Assert.Equal("2AD880C80580", Memory(&H20800, 6))
        End Using
    End Sub

    <Fact>
    Public Sub ConstantButtonsWriteTheNewValueAndShowWhatTheEcuHolds()
        Using Form = OpenTunePage("020800 28 D2 80 C8 0A 80")
            Form.COLevel_Increase_Button.PerformClick()
            Form.FuelOffset_Decrease_Button.PerformClick()
            Form.WheelSize_Increase_Button.PerformClick()
            Form.WheelPulse_Decrease_Button.PerformClick()
            ' Each button moves its own byte by one: CO 80 to 81, fuel offset 80 to 7F, wheel size
            ' C8 to C9, pulses 0A to 09. The texts then show the values read back.
            Assert.Equal("28D281C9097F", Memory(&H20800, 6))
            Assert.Equal("0.8%", Form.COLevel_Text.Text)
            Assert.Equal("-0.8%", Form.FuelOffset_Text.Text)
            Assert.Equal("201", Form.WheelSize_TextBox.Text)
            Assert.Equal("9", Form.WheelPulse_TextBox.Text)
            ' Wheel pulses stop at their maximum.
            Tick(Form)
            ' Pulses go from 09 to 0A on the first click; the second click is refused at the
            ' maximum.
            Form.WheelPulse_Increase_Button.PerformClick()
            Form.WheelPulse_Increase_Button.PerformClick()
            Assert.Equal("0A", Memory(&H20804, 1))
            ' A one-digit value keeps every field in its two characters: circumference 16 to 15.
            Communications.WriteAddress("020803", "1005")
            ' Leaving and reopening the page reloads the values written at 020803.
            Form.BP_Info_Button.PerformClick()
            Tick(Form)
            Form.BP_TuneConstant_Button.PerformClick()
            Form.WheelSize_Decrease_Button.PerformClick()
            Assert.Equal("28D2810F057F", Memory(&H20800, 6))
            Assert.Equal("15", Form.WheelSize_TextBox.Text)
            Assert.Equal("5", Form.WheelPulse_TextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OffsetButtonsStepBothBytesWithinLimitsAndReset()
        Using Form = OpenTunePage("FFEC00 80 80 58 58 E4 E4")
            Form.Offset_Fuel_Up_Button.PerformClick()
            Form.Offset_Spark_Down_Button.PerformClick()
            Form.Offset_Phase_Up_Button.PerformClick()
            ' Only the fuel pair moves, both bytes together; 58 is already the spark floor and E4
            ' the phase ceiling, so those clicks change nothing.
            Assert.Equal("81815858E4E4", Memory(&HFFEC00, 6))
            Assert.Equal("0.8%", Form.Offset_RearFuel_Label.Text)
            Assert.Equal("-10.0°", Form.Offset_FrontSpark_Label.Text)
            Assert.Equal("100°", Form.Offset_RearPhase_Label.Text)
            Form.Offset_FuelReset_Button.PerformClick()
            Form.Offset_Phase_Down_Button.PerformClick()
            ' Reset puts both fuel bytes back to 80, and phase down steps E4 to E3 on both.
            Assert.Equal("80805858E3E3", Memory(&HFFEC00, 6))
            Assert.Equal("0.0%", Form.Offset_FrontFuel_Label.Text)
            ' Unset memory (FF) steps up to the limit instead of ending the program.
            Communications.WriteAddress("FFEC00", "FFFF")
            Form.Offset_Fuel_Up_Button.PerformClick()
            ' FF lies above the range, so the step clamps to 8C, the same top that shows 9.4%.
            Assert.Equal("8C8C", Memory(&HFFEC00, 2))
            Assert.Equal("9.4%", Form.Offset_FrontFuel_Label.Text)
            Assert.Equal("9.4%", Form.Offset_RearFuel_Label.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OutOfRangeConstantsAreResetOrLeftAsTheUserChooses()
        PlugIn("020800 14 D2 80 0A 05 80")
        Using Form = StartMain()
            Assert.StartsWith("Tune Constant Values Are Out Of Range", Confirm(Sub() Tick(Form)))
            ' Accepting resets only the out-of-range first byte, 14 to 28; the other five bytes
            ' keep their values.
            Assert.Equal("28D2800A0580", Memory(&H20800, 6))
            Assert.Null(Confirm(Sub() Tick(Form)))
            PlugIn("020800 28 D2 80 C8 05 FF")
            ' The new image must be read again, which the cable check triggers before the next
            ' tick.
            InterfaceCable.CableCheck()
            Assert.StartsWith("Tune Constant Values Are Out Of Range", Confirm(Sub() Tick(Form), Ok:=False))
            Assert.Equal("28D280C805FF", Memory(&H20800, 6))
            ' Declining leaves FF in place, and the next tick does not ask again.
            Assert.Null(Confirm(Sub() Tick(Form)))
        End Using
    End Sub

End Class
