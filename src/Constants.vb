Module Constants

    Public Const BP_SoftwareBeta = True

#Region "General"
    Public Const Fuel As Byte = 1
    Public Const Spark As Byte = 2
    Public Const Phase As Byte = 3
#End Region

#Region "Tune Constants"

    Public Const Command_TCOffsetAddress_Fuel As String = "FFEC00"
    Public Const Command_TCOffsetAddress_Spark As String = "FFEC02"
    Public Const Command_TCOffsetAddress_Phase As String = "FFEC04"
    Public Const Command_TCOffset_Bytes As String = "2"

#End Region

#Region "General TC Stuff"

    Public Const Add As Byte = 1
    Public Const Subtract As Byte = 0

#End Region

    Public Constant As ConstantValues

    Public Structure ConstantValues

        '~~~~~~~~~~~~~~~~~~~
        'Tuning Variables

        Public FuelAdjustmentStep As Decimal
        Public IgnitionAdjustmentStep As Decimal
        Public PhaseAdjustmentStep As Decimal

        '(11C * 0.16666)=19 / (120*0.1666)=20
        Public TPSMin_Default As Byte 'Used as a default value of TPSMin when A2IS is OFF
        Public TPSMin_Min As Byte 'The lowest the OEM will allow tuners to go with TPSMin
        Public TPSMin_Max As Byte 'The highest the OEM will allow tuners to go with TPSMin

        '(D2 * 0.666) = 209 
        Public TPSMax_Default As Byte
        Public TPSMax_Min As Byte
        Public TPSMax_Max As Byte

        '120 * 0.09375 = 11.25 / (8C*0.09375)= 13.1 because TC hex counts from the right to left
        Public IdleCO_Default As Byte
        Public IdleCO_Min As Byte
        Public IdleCO_Max As Byte

        '128
        Public FuelOffset_Default As Byte
        Public FuelOffset_Min As Byte
        Public FuelOffset_Max As Byte

        Public WheelSize_Default As Byte
        Public WheelSize_Min As Byte
        Public WheelSize_Max As Byte

        Public WheelPulse_Default As Byte
        Public WheelPulse_Min As Byte
        Public WheelPulse_Max As Byte

        Public TuningFuelOffset_Default As Byte
        Public TuningFuelOffset_Min As Byte
        Public TuningFuelOffset_Max As Byte

        Public TuningSparkOffset_Default As Byte
        Public TuningSparkOffset_Min As Byte
        Public TuningSparkOffset_Max As Byte

        Public TuningPhaseOffset_Default As Byte
        Public TuningPhaseOffset_Min As Byte
        Public TuningPhaseOffset_Max As Byte

    End Structure

    Public Sub ConstantSettingsInit()

        Try

            With Constant

                .FuelAdjustmentStep = 0.78
                .IgnitionAdjustmentStep = 0.25
                .PhaseAdjustmentStep = 1

                .TPSMin_Default = 40
                .TPSMin_Min = 35
                .TPSMin_Max = 60

                .TPSMax_Default = 210
                .TPSMax_Min = 205
                .TPSMax_Max = 230

                .IdleCO_Default = 128
                .IdleCO_Min = 116     '2%
                .IdleCO_Max = 140     '2%

                .FuelOffset_Default = 128
                .FuelOffset_Min = 121  '3% (117.93:127.93)
                .FuelOffset_Max = 135  '3% (128.07:138.07) 'This offset value will increment more than 54 because this will make the PWM in percentage go over 50% which is a problem for the PWMs interval which is 50%.  

                .WheelSize_Default = 200
                .WheelSize_Min = 1
                .WheelSize_Max = 255

                .WheelPulse_Default = 5
                .WheelPulse_Min = 0
                .WheelPulse_Max = 10

                .TuningFuelOffset_Default = 128
                .TuningFuelOffset_Min = 116   '2%
                .TuningFuelOffset_Max = 140   '2%

                .TuningSparkOffset_Default = 128
                .TuningSparkOffset_Min = 88     '10% 
                .TuningSparkOffset_Max = 168    '10%

                .TuningPhaseOffset_Default = 128
                .TuningPhaseOffset_Min = 28   '200 / 255 * 360 = 282.35° or 77.65°(388 tick or 22 tick)
                .TuningPhaseOffset_Max = 228  '178.82° or 181.18° (819tick or 793tick)

            End With

        Catch ex As Exception

        End Try

    End Sub

End Module
