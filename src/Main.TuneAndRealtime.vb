Imports System.IO
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Drawing2D

Partial Public Class Main
    Inherits KryptonForm

    ''' <summary>
    ''' Disables the tune constant adjustment buttons.
    ''' </summary>
    Private Sub DisableTuneButtons()
        ' The fuel, spark and phase offset buttons are not disabled here.
        Try
            TPSSet_Low_Button.Enabled = False
            TPSSet_High_Button.Enabled = False
            COLevel_Increase_Button.Enabled = False
            COLevel_Decrease_Button.Enabled = False
            FuelOffset_Increase_Button.Enabled = False
            FuelOffset_Decrease_Button.Enabled = False
            WheelSize_Decrease_Button.Enabled = False
            WheelSize_Increase_Button.Enabled = False
            WheelPulse_Decrease_Button.Enabled = False
            WheelPulse_Increase_Button.Enabled = False
        Catch ex As Exception
            Log_Message("E    DisableTuneButtons Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the tune constants on the ECU.
    ''' </summary>
    ''' <param name="MinTPS">New minimum TPS value.</param>
    ''' <param name="MaxTPS">New maximum TPS value.</param>
    ''' <param name="COLevel">New CO level.</param>
    ''' <param name="WheelSize">New wheel size.</param>
    ''' <param name="WheelPulses">New number of pulses per revolution.</param>
    ''' <param name="FuelOffset">New fuel offset value.</param>
    Private Sub SetConstants(ByRef MinTPS As Byte, ByRef MaxTPS As Byte, ByRef COLevel As Byte, ByRef WheelSize As Byte, ByRef WheelPulses As Byte, ByRef FuelOffset As Byte)
        Try
            ' Repaints the form before the blocking write and pause below.
            Me.Refresh()
            ' A CO level outside IdleCO_Min..IdleCO_Max writes nothing, reads nothing back and
            ' gives no message. The other five values have no range check here.
            If (COLevel >= Constant.IdleCO_Min And COLevel <= Constant.IdleCO_Max) Then
                Dim WheelPulsesHexString As String

                WheelPulsesHexString = "00"
                ' Wheel pulses are always padded to two hex characters. For example, 5 becomes
                ' "05" rather than "5".
                If (WheelPulses <= 15) Then
                    WheelPulsesHexString = "0" + Hex(WheelPulses)
                Else
                    WheelPulsesHexString = Hex(WheelPulses)
                End If

                ' Each field is two hex characters, padded like the wheel pulses. Example: MinTPS 32,
                ' MaxTPS 200, COLevel 10, WheelSize 100, WheelPulses 5, FuelOffset 128 gives
                ' "20C80A64" & "05" & "80".
                Dim TuneString As String = Hex(MinTPS).PadLeft(2, "0"c) & Hex(MaxTPS).PadLeft(2, "0"c) & Hex(COLevel).PadLeft(2, "0"c) & Hex(WheelSize).PadLeft(2, "0"c) & WheelPulsesHexString & Hex(FuelOffset).PadLeft(2, "0"c)

                WriteTuneConstants(TuneString)
                ' Waits 300 ms after the write. The values are then read back from the device, so
                ' the screen shows what it now holds rather than the values just sent.
                Sleep(300)

                ReadFromDevice(False)
                GetBikeInfo()
                UpdateConstantsScreen()
            End If
        Catch ex As Exception
            Log_Message("E    SetConstants Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reduces the TPS Min value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub TPSSet_Low_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPSSet_Low_Button.Click
        Try
            ' Confirmation is asked only when the current reading would raise the stored minimum.
            ' Otherwise the reading is written straight away.
            If (Info.MinTPS < Info.CurrentTPS) Then
                ConfirmWindow_WarningText = "The new TPS Min value is greater than the old TPS Min value." & vbNewLine & "Ensure the throttle plates are fully closed." & vbNewLine & vbNewLine & "Old TPS Min Value " & Info.MinTPS & vbNewLine & "New TPS Min Value " & Info.CurrentTPS
                ConfirmWindow_OKText = "Confirm Settings"
                ConfirmWindow_CancelText = "Cancel Settings"
                Confirmation.ShowDialog()
                ' Cancel leaves the stored constants unchanged.
                If (Confirmation.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' Only TPS Min changes. The other five values are resent as currently held,
                    ' because SetConstants writes all six together.
                    SetConstants(Info.CurrentTPS, Info.MaxTPS, Corrections.COLevel, Info.WheelSize, Info.WheelPulses, Corrections.InjectionOffset)
                End If
            Else
                SetConstants(Info.CurrentTPS, Info.MaxTPS, Corrections.COLevel, Info.WheelSize, Info.WheelPulses, Corrections.InjectionOffset)
            End If
        Catch ex As Exception
            Log_Message("E    TPSSet_Low_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Increases the TPS Max value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub TPSSet_High_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPSSet_High_Button.Click
        Try
            ' Confirmation is asked only when the current reading is below the stored maximum.
            ' Otherwise the reading is written straight away.
            If (Info.MaxTPS > Info.CurrentTPS) Then
                ConfirmWindow_WarningText = "The new TPS Max value is greater than the old TPS Max value." & vbNewLine & "Ensure the throttle plates are fully open." & vbNewLine & vbNewLine & "Old TPS Max Value " & Info.MaxTPS & vbNewLine & "New TPS Max Value " & Info.CurrentTPS
                ConfirmWindow_OKText = "Confirm Settings"
                ConfirmWindow_CancelText = "Cancel Settings"
                Confirmation.ShowDialog()
                If (Confirmation.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' Only TPS Max changes. The other five values are resent as currently held.
                    SetConstants(Info.MinTPS, Info.CurrentTPS, Corrections.COLevel, Info.WheelSize, Info.WheelPulses, Corrections.InjectionOffset)
                End If
            Else
                SetConstants(Info.MinTPS, Info.CurrentTPS, Corrections.COLevel, Info.WheelSize, Info.WheelPulses, Corrections.InjectionOffset)
            End If
        Catch ex As Exception
            Log_Message("E    TPSSet_High_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Decreases the CO Level value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub COLevel_Decrease_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COLevel_Decrease_Button.Click
        Try
            ' Nothing clamps this value. A result outside 0..255 cannot convert to the Byte
            ' parameter of SetConstants, so it throws at the call and is logged below. An in-range
            ' result outside the IdleCO limits is silently ignored by SetConstants.
            Dim NewVal As Decimal = Corrections.COLevel - 1
            SetConstants(Info.MinTPS, Info.MaxTPS, NewVal, Info.WheelSize, Info.WheelPulses, Corrections.InjectionOffset)
        Catch ex As Exception
            Log_Message("E    COLevel_Decrease_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Increases the CO Level value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub COLevel_Increase_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COLevel_Increase_Button.Click
        Try
            Dim NewVal As Decimal = Corrections.COLevel + 1
            SetConstants(Info.MinTPS, Info.MaxTPS, NewVal, Info.WheelSize, Info.WheelPulses, Corrections.InjectionOffset)
        Catch ex As Exception
            Log_Message("E    COLevel_Increase_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Decreases the Fuel Offset value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub FuelOffset_Decrease_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelOffset_Decrease_Button.Click
        Try
            ' Nothing clamps this value. A result outside 0..255 cannot convert to the Byte
            ' parameter of SetConstants, so it throws at the call and is logged below.
            Dim NewVal As Decimal = Corrections.InjectionOffset - 1
            SetConstants(Info.MinTPS, Info.MaxTPS, Corrections.COLevel, Info.WheelSize, Info.WheelPulses, NewVal)
        Catch ex As Exception
            Log_Message("E    FuelOffset_Decrease_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Increases the Fuel Offset value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub FuelOffset_Increase_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuelOffset_Increase_Button.Click
        Try
            Dim NewVal As Decimal = Corrections.InjectionOffset + 1
            SetConstants(Info.MinTPS, Info.MaxTPS, Corrections.COLevel, Info.WheelSize, Info.WheelPulses, NewVal)
        Catch ex As Exception
            Log_Message("E    FuelOffset_Increase_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Increases the Wheel Size value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub WheelSize_Increase_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WheelSize_Increase_Button.Click
        Try
            Dim NewVal As Decimal = Info.WheelSize + 1
            ' Caps the wheel size at 254.
            If (NewVal >= 254) Then
                NewVal = 254
            End If
            SetConstants(Info.MinTPS, Info.MaxTPS, Corrections.COLevel, NewVal, Info.WheelPulses, Corrections.InjectionOffset)
        Catch ex As Exception
            Log_Message("E    WheelSize_Increase_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Decreases the Wheel Size value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub WheelSize_Decrease_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WheelSize_Decrease_Button.Click
        Try
            Dim NewVal As Decimal = Info.WheelSize - 1
            ' Stops at 0, so pressing at 0 rewrites 0.
            If (NewVal < 0) Then
                NewVal = 0
            End If
            SetConstants(Info.MinTPS, Info.MaxTPS, Corrections.COLevel, NewVal, Info.WheelPulses, Corrections.InjectionOffset)
        Catch ex As Exception
            Log_Message("E    WheelSize_Decrease_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Increases the Wheel Pulses value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub WheelPulse_Increase_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WheelPulse_Increase_Button.Click
        Try
            Dim NewVal As Decimal = Info.WheelPulses + 1
            ' Caps the value at WheelPulse_Max, so pressing at the maximum rewrites the same
            ' value.
            If (NewVal >= Constant.WheelPulse_Max) Then
                NewVal = Constant.WheelPulse_Max
            End If
            SetConstants(Info.MinTPS, Info.MaxTPS, Corrections.COLevel, Info.WheelSize, NewVal, Corrections.InjectionOffset)
        Catch ex As Exception
            Log_Message("E    WheelPulse_Increase_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Decreases the Wheel Pulses value on button click.
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub WheelPulse_Decrease_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WheelPulse_Decrease_Button.Click
        Try
            Dim NewVal As Decimal = Info.WheelPulses - 1
            ' Holds the value at WheelPulse_Min, so pressing at the minimum rewrites the same
            ' value.
            If (NewVal < Constant.WheelPulse_Min) Then
                NewVal = Constant.WheelPulse_Min
            End If
            SetConstants(Info.MinTPS, Info.MaxTPS, Corrections.COLevel, Info.WheelSize, NewVal, Corrections.InjectionOffset)
        Catch ex As Exception
            Log_Message("E     WheelPulse_Decrease_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the offset values for tune tab.
    ''' </summary>
    ''' <param name="Data">Tune constant hex value.</param>
    ''' <param name="Type">Fuel = 0x01. Ignition = 0x02. Phase = 0x03.</param>
    Private Sub TC_UpdateOffsetValues(ByVal Data As String, ByVal Type As Byte)
        ' A Type other than 1, 2 or 3 changes no label. There is no Try here, so a Data string
        ' shorter than four characters makes Substring throw to the calling handler.
        Select Case Type
            Case Fuel
                ' Data carries the front value in its first two hex characters and the rear value
                ' in the next two. For example, "0AF6" gives front 10 and rear 246.
                Offset_FrontFuel_Label.Text = TuneConstantScale(Convert.ToInt32(Data.Substring(0, 2), 16), Constant.FuelAdjustmentStep, "%")
                Offset_RearFuel_Label.Text = TuneConstantScale(Convert.ToInt32(Data.Substring(2, 2), 16), Constant.FuelAdjustmentStep, "%")
            Case Spark
                Offset_FrontSpark_Label.Text = TuneConstantScale(Convert.ToInt32(Data.Substring(0, 2), 16), Constant.IgnitionAdjustmentStep, "°")
                Offset_RearSpark_Label.Text = TuneConstantScale(Convert.ToInt32(Data.Substring(2, 2), 16), Constant.IgnitionAdjustmentStep, "°")
            Case Phase
                Offset_FrontPhase_Label.Text = TuneConstantScale(Convert.ToInt32(Data.Substring(0, 2), 16), Constant.PhaseAdjustmentStep, "°")
                Offset_RearPhase_Label.Text = TuneConstantScale(Convert.ToInt32(Data.Substring(2, 2), 16), Constant.PhaseAdjustmentStep, "°")
        End Select
    End Sub

    ''' <summary>
    ''' Updates the fuel offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_Fuel_Up_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_Fuel_Up_Button.Click
        ' The returned string is parsed as the new front and rear pair for the same type. It must
        ' hold at least four hex characters.
        TC_UpdateOffsetValues(TuneConstant_AdjustTuneOffset(Fuel, Add), Fuel)
    End Sub

    ''' <summary>
    ''' Updates the fuel offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_Fuel_Down_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_Fuel_Down_Button.Click
        TC_UpdateOffsetValues(TuneConstant_AdjustTuneOffset(Fuel, Subtract), Fuel)
    End Sub

    ''' <summary>
    ''' Updates the spark offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_Spark_Up_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_Spark_Up_Button.Click
        TC_UpdateOffsetValues(TuneConstant_AdjustTuneOffset(Spark, Add), Spark)
    End Sub

    ''' <summary>
    ''' Updates the spark offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_Spark_Down_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_Spark_Down_Button.Click
        TC_UpdateOffsetValues(TuneConstant_AdjustTuneOffset(Spark, Subtract), Spark)
    End Sub

    ''' <summary>
    ''' Updates the phase offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_Phase_Up_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_Phase_Up_Button.Click
        TC_UpdateOffsetValues(TuneConstant_AdjustTuneOffset(Phase, Add), Phase)
    End Sub

    ''' <summary>
    ''' Updates the phase offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_Phase_Down_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_Phase_Down_Button.Click
        TC_UpdateOffsetValues(TuneConstant_AdjustTuneOffset(Phase, Subtract), Phase)
    End Sub

    ''' <summary>
    ''' Updates the fuel offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_FuelReset_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_FuelReset_Button.Click
        ' The reset result is shown in the same front/rear format as the adjust buttons.
        TC_UpdateOffsetValues(TuneConstant_OffsetReset(Fuel), Fuel)
    End Sub

    ''' <summary>
    ''' Updates the spark offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_SparkReset_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_SparkReset_Button.Click
        TC_UpdateOffsetValues(TuneConstant_OffsetReset(Spark), Spark)
    End Sub

    ''' <summary>
    ''' Update the phase offsets label on button click
    ''' </summary>
    ''' <param name="sender">Source object.</param>
    ''' <param name="e">Arguments.</param>
    Private Sub Offset_PhaseReset_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Offset_PhaseReset_Button.Click
        TC_UpdateOffsetValues(TuneConstant_OffsetReset(Phase), Phase)
    End Sub

    ''' <summary>
    ''' Thread method that updates the realtime data.
    ''' </summary>
    Private Sub Realtime_Tick()
        Try
            ' Static, so it is initialised once on the first tick and then kept between calls.
            Static lastTickTime As DateTime = DateTime.Now
            ' Starts the stream before reading from it. The 50 ms pause comes before the first
            ' GetRealTime call.
            If (Realtime.StreamActive = False) Then
                RealtimeData_Start()
                Sleep(50)
            End If
            GetRealTime()
            ' Data is read on every tick, but the screen is redrawn no more often than the refresh
            ' rate allows.
            If (lastTickTime < DateTime.Now) Then
                Call Update_RealtimeScreen()
                ' Sets the earliest time of the next screen update. RealtimeRefreshRate is in
                ' updates per second, so a rate of 4 gives a 250 ms gap. A rate of zero throws
                ' here and is logged, leaving the old time in place.
                lastTickTime = DateTime.Now.AddMilliseconds(1000 / My.Settings.RealtimeRefreshRate)
            End If
        Catch ex As Exception
            Log_Message("E    Realtime_Tick Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the realtime communications stream.
    ''' </summary>
    Private Sub RT_RealtimeStream_Stop()
        Try
            ' The stream is stopped only when it is marked active, so repeated calls do nothing.
            If (Realtime.StreamActive = True) Then
                RealtimeData_Stop()
            End If
        Catch ex As Exception
            Log_Message("E    RT_RealtimeStream_Stop Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the realtime screen.
    ''' </summary>
    Private Sub Update_RealtimeScreen()
        Try
            RPMText.Text = Realtime.EngineRPM
            ThrottlePosText.Text = Realtime.ThrottlePosition
            GearText.Text = Realtime.GearPosition
            ActiveMapText.Text = Realtime.CurrentMap

            ' Lambda values are shown only for firmware "WRD". Any other firmware shows "NA".
            If (Info.Firmware = "WRD") Then
                RT_FrontLambda_Text.Text = Realtime.LambdaFrontSmoothed
                RT_RearLambda_Text.Text = Realtime.LambdaRearSmoothed
            Else
                RT_FrontLambda_Text.Text = "NA"
                RT_RearLambda_Text.Text = "NA"
            End If

            BaroText.Text = Realtime.BarometricPressure
            AirTempText.Text = Realtime.AirTemperature
            WaterTempText.Text = Realtime.EngineTemperature
            BattVoltageText.Text = Realtime.BatteryVoltage

            FrontFuelText.Text = Realtime.FrontInjectionQuantity
            RearFuelText.Text = Realtime.RearInjectionQuantity

            FrontSparkText.Text = Realtime.FrontIgnitionTiming
            RearSparkText.Text = Realtime.RearIgnitionTiming

            FrontPhaseText.Text = Realtime.FrontInjectionPhase
            RearPhaseText.Text = Realtime.RearInjectionPhase
        Catch ex As Exception
            Log_Message("E    Update_RealtimeScreen Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Tick method for the map upload ticker. Determines if the comms cable can send commands to the ECU with map reading/writing.
    ''' </summary>
    Private Sub MU_MapUpload_Tick()
        Try
            MU_GetMapFiles()
            Dim Response As String = ""
            ' The battery voltage read is used as a test that the ECU answers commands. Failure
            ' means only the cable was found.
            If GetBatteryVoltage(Response) = True Then
                BP_Update_Status(BP_Status_Connect)
            Else
                BP_Update_Status(BP_Status_CableFound)
            End If
            ' Read Map is enabled only while TextExtra equals BP_Status_Connect.
            If (TextExtra = BP_Status_Connect) Then
                MU_ReadMap_Button.Enabled = True
            Else
                MU_ReadMap_Button.Enabled = False
            End If
        Catch ex As Exception
            Log_Message("E    MU_MapUpload_Tick Exception Error - " & ex.ToString)
        End Try
    End Sub
End Class
