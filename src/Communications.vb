''' <summary>
''' Talks to an engine control unit through InterfaceCable using colon-prefixed ASCII commands, and
''' keeps what it decodes in module-wide state (Info, Realtime, Corrections, CurrentBreakpoints and
''' the last reply in ECUReply) for other code to read. Memory reads and writes go through
''' ReadAddress and WriteAddress, which add the :R or :W header, build the padded address and byte
''' count with CalculateAddress, and append CheckSumValue; a reply starting with :OK! means success.
''' ConnectHandshake marks the cable connected, and GetECUType sets Info.Firmware, which
''' ProcessRealtime later checks to choose the extended frame layout. Realtime streaming is started
''' by RealtimeData_Start, polled with GetRealTime, which buffers incoming text and passes
''' 90-character frames to ProcessRealtime, and ended by RealtimeData_Stop. GetBikeInfo parses the
''' tune block and then calls TuneConstant_CheckValues, which can replace out-of-range values and
''' write them back after asking the user.
''' </summary>
Module Communications

    ''' <summary>
    ''' One decoded realtime frame, overwritten field by field by ProcessRealtime on every frame.
    ''' Several fields are set only when Info.Firmware is "WRD". CurrentMap and GearPosition first
    ''' receive a number as decimal text and are then replaced by a label.
    ''' </summary>
    Structure RealtimeData

        ''' <summary>
        ''' Set True by GetRealTime once it strips the :OK! header from the buffer, and False by
        ''' RealtimeData_Stop.
        ''' </summary>
        Dim StreamActive As Boolean

        ''' <summary>
        ''' Holds the 90 characters cut from the colon onward, so index 0 is the colon and field
        ''' offsets start at 1.
        ''' </summary>
        Dim RawData As String   'Raw REALTIME STREAM with Ascii Text
        Dim EngineRotationCount As UInt32
        Dim EngineRPM As UInt32
        Dim FrontLambdaCorrection As Decimal
        Dim RearLambdaCorrection As Decimal
        Dim BarometricPressure As UInt32
        ''' <summary>
        ''' For "WRD" firmware this comes from the byte at frame offset 87 and is labelled only for
        ''' the values 0, 1, 4 and 5; for other firmware it is derived from MapSwitch.
        ''' </summary>
        Dim CurrentMap As String    'Hard - S / Hard / Soft - S / Soft
        Dim CurrentCrankTooth As Byte
        Dim CurrentCrankToothPeriod As UInt32
        Dim FrontInjectionQuantity As Decimal
        Dim RearInjectionQuantity As Decimal
        Dim FrontIgnitionTiming As Decimal 'degrees BTDC
        Dim RearIgnitionTiming As Decimal 'degrees BTDC
        Dim FrontInjectionPhase As Decimal
        Dim RearInjectionPhase As Decimal
        Dim ThrottlePosition As Decimal
        Dim AirTemperature As Decimal
        Dim EngineTemperature As Decimal
        Dim BatteryVoltage As Decimal
        Dim LambdaFrontSmoothed As Decimal
        Dim LambdaRearSmoothed As Decimal
        Dim MapSwitch As String
        ''' <summary>
        ''' Filled from a byte through Convert.ToByte, so any nonzero value becomes True; it is
        ''' logged as the text True or False.
        ''' </summary>
        Dim Pin22 As Boolean
        Dim LambdaRaw As Decimal
        Dim COLevel As Decimal
        Dim InjectionOffset As Decimal
        Dim GearPosition As String
        Dim FrontInjectionQuantityCorrection As Decimal
        Dim RearInjectionQuantityCorrection As Decimal
        Dim FrontIgnitionTimingCorrection As Decimal
        Dim RearIgnitionTimingCorrection As Decimal
        Dim FrontInjectionPhaseCorrection As Decimal
        Dim RearInjectionPhaseCorrection As Decimal
        Dim SpareByte As Byte

    End Structure

    ''' <summary>
    ''' Four single-byte values from frame offsets 61 to 67, filled only for "WRD" firmware.
    ''' </summary>
    Structure Breakpoints
        Dim RPM32 As Byte
        Dim TP16 As Byte
        Dim RPM16 As Byte
        Dim TPDelta As Byte
    End Structure

    ''' <summary>
    ''' GetBikeInfo fills COLevel and InjectionOffset from the tune block, and
    ''' TuneConstant_CheckValues range-checks them.
    ''' </summary>
    Structure GlobalCorrections
        Dim COLevel As Decimal
        Dim InjectionOffset As Decimal
        Dim FrontInjectionQuantity As Decimal
        Dim RearInjectionQuantity As Decimal
        Dim FrontIgnitionTiming As Decimal
        Dim RearIgnitionTiming As Decimal
        Dim FrontInjectionPhase As Decimal
        Dim RearInjectionPhase As Decimal
    End Structure

    ''' <summary>
    ''' Identity, tune and diagnostic data, filled by GetECUType, GetBikeInfo, GetHours,
    ''' GetFaultCodes and GetRawTPS.
    ''' </summary>
    Structure ECUData
        Dim RawData As String
        Dim CurrentTPS As Decimal
        Dim MinTPS As Decimal
        Dim MaxTPS As Decimal
        Dim WheelSize As Decimal
        Dim WheelPulses As Decimal
        Dim ChassisNumber As String
        Dim ECUSerial As String
        Dim Firmware As String
        ''' <summary>
        ''' Holds the 16-bit map number as decimal text until GetBikeInfo swaps a known number for
        ''' its label; an unknown number stays as digits.
        ''' </summary>
        Dim ECUMap As String
        Dim EngineHours As String
        Dim KeyCycles As String
        Dim MapUploads As String
        Dim FaultCodes As String
        Dim FaultsFound As Boolean
        ''' <summary>
        ''' Reset to False on each GetBikeInfo call and set True only when ECUMap matches one of the
        ''' numbers in that method's table.
        ''' </summary>
        Dim GallanexMap As Boolean
    End Structure

    Friend SoftwareName As String
    ''' <summary>
    ''' Overwritten by most calls here, so it holds only the latest reply; callers that need a reply
    ''' must read it before the next command.
    ''' </summary>
    Public ECUReply As String = ""
    Public StatusText As String = ""
    ''' <summary>
    ''' Assigning Nothing to a structure gives its default value: strings are Nothing and numbers
    ''' zero until a query fills them.
    ''' </summary>
    Public Info As ECUData = Nothing
    Private Const CommandHeader As String = ":"
    Private Const CommandReadHeader As String = ":R"
    Private Const CommandWriteHeader As String = ":W"
    ''' <summary>
    ''' Every success check here uses StartsWith on this text; ReadAddress drops these four
    ''' characters before returning data.
    ''' </summary>
    Public Const Command_OK As String = ":OK!"

    ''' <summary>
    ''' RealtimeData_Stop sends this same command to end the realtime stream.
    ''' </summary>
    Private Const Command_Connect_Address As String = ":?y"
    Private Const Command_ECUType_Address As String = ":D0000000008f"
    Private Const Command_Realtime_Address As String = ":T0000000008v"
    ''' <summary>
    ''' The byte counts are decimal text, turned into two hex digits by CalculateAddress, so "61" is
    ''' sent as 3D; VB also converts them to numbers when they are multiplied, as in "61" * 2 = 122.
    ''' </summary>
    Private Const Command_ECUSerial_Address As String = "020800"
    Private Const Command_ECUSerial_Bytes As String = "61"
    Private Const Command_ECUHours_Address As String = "021810"
    Private Const Command_ECUHours_Bytes As String = "4"
    Private Const Command_ECUFaults_Address As String = "020000"
    Private Const Command_ECUFaults_Bytes As String = "18"
    ''' <summary>
    ''' GetBatteryVoltage and GetRawTPS both read this block and tell their replies apart only by
    ''' the last two characters.
    ''' </summary>
    Private Const Command_TPSRaw_Address As String = "FFFF90"
    Private Const Command_TPSRaw_Bytes As String = "9"

    ''' <summary>
    ''' Separates the values in each realtime log row; every value, the first included, is preceded
    ''' by one.
    ''' </summary>
    Public Const DeLimiter As String = vbTab
    ''' <summary>
    ''' Collects realtime text across reads until a whole frame is present; GetRealTime trims it and
    ''' RealtimeData_Start empties it.
    ''' </summary>
    Private RealtimeDataStream As New System.Text.StringBuilder
    ''' <summary>
    ''' Blocks the calling thread for the whole interval, so a call from the UI thread freezes the
    ''' window while it waits.
    ''' </summary>
    Public Sub Sleep(ByVal lngMilliseconds As Integer)
        System.Threading.Thread.Sleep(lngMilliseconds)
    End Sub

    Public Const Const_COLevelMin As Byte = 122
    Public Const Const_COLevelMax As Byte = 134

    ''' <summary>
    ''' When True, ProcessRealtime sends one row per decoded frame to Log_RealtimeData.
    ''' </summary>
    Public RealtimeLogToFile As Boolean = True
    Public Realtime As RealtimeData
    Public CurrentBreakpoints As Breakpoints
    Public Corrections As GlobalCorrections

    ''' <summary>
    ''' TuneConstant_CheckValues sets these three texts just before it shows the Confirmation
    ''' dialog.
    ''' </summary>
    Public ConfirmWindow_WarningText As String = ""
    Public ConfirmWindow_OKText As String = ""
    Public ConfirmWindow_CancelText As String = ""
    ''' <summary>
    ''' Once True it stays True for the life of the module, and TuneConstant_CheckValues then skips
    ''' every range check.
    ''' </summary>
    Private LimitWarningGiven As Boolean

    ''' <summary>
    ''' Returns True only when the reply starts with :OK!; on any other reply it returns False
    ''' without calling ECU_NotConnected, so ConnectStatus keeps its earlier value.
    ''' </summary>
    Public Function ConnectHandshake() As Boolean

        ECUReply = InterfaceCable.CommandASCII(Command_Connect_Address, True, False, 16)
        If ECUReply.StartsWith(Command_OK) Then
            ECU_Connected()
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sends the type query and sets Info.Firmware from the first tag found in the reply. "WRD" is
    ''' tested first, so a reply holding both tags counts as "WRD". No match, or an exception, gives
    ''' False; only the no-match path also clears the firmware to an empty string.
    ''' </summary>
    Public Function GetECUType(Optional ByRef ECUType As String = "") As Boolean

        Try
            ECUReply = InterfaceCable.CommandASCII(Command_ECUType_Address, True, False, 16)
            If ECUReply.Contains("WRD") = True Then
                Info.Firmware = "WRD"
                ECUType = "WRD"
                Return True
            ElseIf ECUReply.Contains("APR") = True Then
                Info.Firmware = "APR"
                ECUType = "APR"
                Return True
            Else
                Info.Firmware = ""
                ECUType = ""
                Return False
            End If
        Catch ex As Exception
            ' Log lines starting with E record exceptions and ones starting with N record notes,
            ' across the whole module.
            Log_Message("E     GetECUType:" & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Only ConnectHandshake calls this, once the unit has answered :OK!.
    ''' </summary>
    Private Sub ECU_Connected()

        InterfaceCable.ConnectStatus = True
        Log_Message("E     ECU Connected")

    End Sub

    ''' <summary>
    ''' Clears the cable's connect flag and logs the reason given.
    ''' </summary>
    Public Sub ECU_NotConnected(ByRef Reason As String)

        InterfaceCable.ConnectStatus = False
        Log_Message("E     ECU Not Connected: " & Reason)

    End Sub

    ''' <summary>
    ''' Reads 61 bytes and parses them by character offset, two hex characters per byte: bytes 0 to
    ''' 5 are MinTPS, MaxTPS, COLevel, WheelSize, WheelPulses and InjectionOffset, bytes 8 to 24 the
    ''' chassis text, bytes 28 to 39 the serial text, and bytes 52 and 53 the map number. After
    ''' parsing it calls TuneConstant_CheckValues, which may show a dialog, so the call can block
    ''' until the user answers.
    ''' </summary>
    Public Function GetBikeInfo() As Boolean

        ECUReply = ReadAddress(Command_ECUSerial_Address, Command_ECUSerial_Bytes)
        Try
            ' The String-to-number conversion makes this 122 characters; a shorter reply, the
            ' empty string from a failed read included, logs a note and returns False.
            If ECUReply.Length >= (Command_ECUSerial_Bytes * 2) Then
                Info.RawData = ECUReply
                ' Substring(16, 34) covers bytes 8 to 24, 17 bytes, which HexToAscii turns into
                ' text; the serial below is bytes 28 to 39.
                Info.ChassisNumber = InterfaceCable.HexToAscii(ECUReply.Substring(16, 34))
                Info.ECUSerial = InterfaceCable.HexToAscii(ECUReply.Substring(56, 24))

                Info.MinTPS = Convert.ToInt32(ECUReply.Substring(0, 2), 16)
                Info.MaxTPS = Convert.ToInt32(ECUReply.Substring(2, 2), 16)
                ' The Integer is stored as decimal text, so "36B0" becomes 14000 and then "14000",
                ' which matches the first case of the table below.
                Info.ECUMap = Convert.ToInt32(ECUReply.Substring(104, 4), 16)
                Info.WheelSize = Convert.ToInt32(ECUReply.Substring(6, 2), 16)
                Info.WheelPulses = Convert.ToInt32(ECUReply.Substring(8, 2), 16)
                ' Formatting gives text such as "128.00" for 80 hex, which is then converted back
                ' into the Decimal field as 128.
                Corrections.COLevel = String.Format("{0:00.00}", Convert.ToInt32(ECUReply.Substring(4, 2), 16))
                Corrections.InjectionOffset = String.Format("{0:00.00}", Convert.ToInt32(ECUReply.Substring(10, 2), 16))
                ' Reset before the table so that an unknown map number leaves this False and
                ' ECUMap holding the digits.
                Info.GallanexMap = False
                ' String comparison against the literals: only exact decimal text matches, and any
                ' other number is left as it is.
                Select Case Info.ECUMap
                    Case "14000"
                        Info.ECUMap = "Gallanex Racing SXV 4.5 Non-Solenoid"
                        Info.GallanexMap = True
                    Case "14100"
                        Info.ECUMap = "Gallanex Racing SXV 4.5 Solenoid"
                        Info.GallanexMap = True
                    Case "14200"
                        Info.ECUMap = "Gallanex Racing SXV 4.5 Non-Solenoid v2"
                        Info.GallanexMap = True
                    Case "14300"
                        Info.ECUMap = "Gallanex Racing SXV 4.5 Solenoid v2"
                        Info.GallanexMap = True

                    Case "15000"
                        Info.ECUMap = "Gallanex Racing SXV 5.5 Non-Solenoid"
                        Info.GallanexMap = True
                    Case "15100"
                        Info.ECUMap = "Gallanex Racing SXV 5.5 Solenoid"
                        Info.GallanexMap = True
                    Case "15200"
                        Info.ECUMap = "Gallanex Racing SXV 5.5 Non-Solenoid v2"
                        Info.GallanexMap = True
                    Case "15300"
                        Info.ECUMap = "Gallanex Racing SXV 5.5 Solenoid v2"
                        Info.GallanexMap = True

                    Case "24000"
                        Info.ECUMap = "Gallanex Racing RXV 4.5 Non-Solenoid"
                        Info.GallanexMap = True
                    Case "24100"
                        Info.ECUMap = "Gallanex Racing RXV 4.5 Solenoid"
                        Info.GallanexMap = True
                    Case "24200"
                        Info.ECUMap = "Gallanex Racing RXV 4.5 Non-Solenoid v2"
                        Info.GallanexMap = True
                    Case "24300"
                        Info.ECUMap = "Gallanex Racing RXV 4.5 Solenoid v2"
                        Info.GallanexMap = True

                    Case "25000"
                        Info.ECUMap = "Gallanex Racing RXV 5.5 Non-Solenoid"
                        Info.GallanexMap = True
                    Case "25100"
                        Info.ECUMap = "Gallanex Racing RXV 5.5 Solenoid"
                        Info.GallanexMap = True
                    Case "25200"
                        Info.ECUMap = "Gallanex Racing RXV 5.5 Non-Solenoid v2"
                        Info.GallanexMap = True
                    Case "25300"
                        Info.ECUMap = "Gallanex Racing RXV 5.5 Solenoid v2"
                        Info.GallanexMap = True

                End Select

                ' Runs after all the fields are set, since it checks and may replace MinTPS,
                ' MaxTPS, WheelSize, WheelPulses, COLevel and InjectionOffset.
                TuneConstant_CheckValues()
                Return True
            Else
                Log_Message("N     GetBikeInfo - Data Length Short")
                Return False
            End If
        Catch ex As Exception
            Log_Message("E     GetBikeInfoException:" & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads four bytes and treats the whole reply as one hex count of minutes. For example
    ''' "00000B5F" is 2911 minutes, which is 48 hours and 31 minutes, giving "48 Hours 31 Minutes".
    ''' Minutes are padded to two digits and hours are not.
    ''' </summary>
    Public Function GetHours(Optional ByRef TotalEngineHours As String = "") As Boolean

        Dim Hours As String
        Dim Minutes As String

        Try
            ECUReply = ReadAddress(Command_ECUHours_Address, Command_ECUHours_Bytes)
            ' ReadAddress returns an empty string when the unit does not answer :OK!, so empty
            ' means no data.
            If ECUReply.Length > 0 Then
                ' Minutes is a String, so the number is stored as decimal text and converted back
                ' for the \ and Mod below; text that is not hex, such as a bare :OK! returned by
                ' ReadAddress, throws and is logged.
                Minutes = Convert.ToInt32(ECUReply, 16)
                Hours = Minutes \ 60
                Minutes = Minutes Mod 60
                If Minutes.Length = 1 Then Minutes = "0" & Minutes
                Info.EngineHours = Hours & " Hours " & Minutes & " Minutes"
                TotalEngineHours = Info.EngineHours
                Return True
            Else
                Log_Message("N     GetHours - Data Length Short")
                Return False
            End If
        Catch ex As Exception
            Log_Message("E     GetHours Exception Error - " & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads 18 bytes, 36 hex characters. The first eight are the key-cycle count, the next eight a
    ''' second counter from which key cycles are subtracted to give MapUploads, and the following 14
    ''' single hex digits are bit masks. Each Select Case lists every combination of the bits it
    ''' knows, adding one line per set bit. Digits 2 to 6 and 8 are not examined.
    ''' </summary>
    Public Sub GetFaultCodes()

        ' Indexes 0 to 13, one per hex digit after the two 32-bit counters.
        Dim FaultNibbles(13) As String

        ' Cleared before the read so that a failed or short read leaves no old codes and
        ' FaultsFound False.
        Info.FaultCodes = ""
        Info.FaultsFound = False

        ECUReply = ReadAddress(Command_ECUFaults_Address, Command_ECUFaults_Bytes)
        Try
            ' The length must be exactly 36; ReadAddress already drops a trailing character from a
            ' longer reply, so 37 characters arrive here as 36.
            If ECUReply.Length = (Command_ECUFaults_Bytes * 2) Then

                For i = 0 To 13
                    ' Mid is 1-based, so 17 + i picks 0-based index 16 + i. The digit is stored
                    ' back as decimal text, for example "C" becomes "12", which VB converts when
                    ' it compares against Case 12.
                    FaultNibbles(i) = Mid(ECUReply, 17 + i, 1)
                    FaultNibbles(i) = Convert.ToInt32(FaultNibbles(i), 16)
                Next
                ' Counters are stored as decimal text; for example 00000010 and 00000015 give
                ' KeyCycles "16" and MapUploads "5".
                Info.KeyCycles = (Convert.ToInt32(ECUReply.Substring(0, 8), 16))
                Info.MapUploads = (Convert.ToInt32(ECUReply.Substring(8, 8), 16) - Info.KeyCycles)
                Info.FaultCodes = ""

                ' Bits 1 and 2 of digit 0; value 3 means both are set.
                Select Case FaultNibbles(0)
                    Case 1
                        Info.FaultCodes = "P0122 - Throttle Position Sensor Short to Ground" & vbCrLf
                    Case 2
                        Info.FaultCodes = "P0123 - Throttle Position Sensor Open Circuit" & vbCrLf
                    Case 3
                        Info.FaultCodes = "P0122 - Throttle Position Sensor Short to Ground" & vbCrLf & "P0123 - Throttle Position Sensor Open Circuit" & vbCrLf
                End Select

                ' Bits 1, 4 and 8 of digit 1; a value with bit 2 set, such as 2 or 6, matches no
                ' case and adds nothing.
                Select Case FaultNibbles(1)
                    Case 1
                        Info.FaultCodes &= "P0105 - Barometric Pressure Sensor Malfunction" & vbCrLf
                    Case 4
                        Info.FaultCodes &= "P0118 - Engine Temperature Sensor Short to Ground" & vbCrLf
                    Case 5
                        Info.FaultCodes &= "P0105 - Barometric Pressure Sensor Malfunction " & vbCrLf & "P0118 - Engine Temperature Sensor Short to Ground" & vbCrLf
                    Case 8
                        Info.FaultCodes &= "P0119 - Engine Temperature Sensor Open Circuit " & vbCrLf
                    Case 9
                        Info.FaultCodes &= "P0105 - Barometric Pressure Sensor Malfunction" & vbCrLf & "P0119 - Engine Temperature Sensor Open Circuit " & vbCrLf
                    Case 12
                        Info.FaultCodes &= "P0118 - Engine Temperature Sensor Short to Ground" & vbCrLf & "P0119 - Engine Temperature Sensor Open Circuit " & vbCrLf
                    Case 13
                        Info.FaultCodes &= "P0105 - Barometric Pressure Sensor Malfunction" & vbCrLf & "P0118 - Engine Temperature Sensor Short to Ground" & vbCrLf & "P0119 - Engine Temperature Sensor Open Circuit " & vbCrLf
                End Select

                ' Bits 2, 4 and 8 of digit 7; odd values match no case.
                Select Case FaultNibbles(7)
                    Case 2
                        Info.FaultCodes &= "P0505 - Bypass Valve Malfunction" & vbCrLf
                    Case 4
                        Info.FaultCodes &= "P0562 - Battery Voltage Too Low" & vbCrLf
                    Case 6
                        Info.FaultCodes &= "P0505 - Bypass Valve Malfunction" & vbCrLf & "P0562 - Battery Voltage Too Low" & vbCrLf
                    Case 8
                        Info.FaultCodes &= "P0563 - Battery Voltage Too High" & vbCrLf
                    Case 10
                        Info.FaultCodes &= "P0505 - Bypass Valve Malfunction" & vbCrLf & "P0563 - Battery Voltage Too High" & vbCrLf
                    Case 12
                        Info.FaultCodes &= "P0562 - Battery Voltage Too Low" & vbCrLf & "P0563 - Battery Voltage Too High" & vbCrLf
                    Case 14
                        Info.FaultCodes &= "P0505 - Bypass Valve Malfunction" & vbCrLf & "P0562 - Battery Voltage Too Low" & vbCrLf & "P0563 - Battery Voltage Too High" & vbCrLf
                End Select

                ' Bits 4 and 8 of digit 9; other values add nothing.
                Select Case FaultNibbles(9)
                    Case 4
                        Info.FaultCodes &= "P1201 - Injector 1 Malfunction" & vbCrLf
                    Case 8
                        Info.FaultCodes &= "P1202 - Injector 2 Malfunction" & vbCrLf
                    Case 12
                        Info.FaultCodes &= "P1201 - Injector 1 Malfunction" & vbCrLf & "P1202 - Injector 2 Malfunction" & vbCrLf
                End Select

                ' Digit 10 adds a line only when it is exactly 1.
                Select Case FaultNibbles(10)
                    Case 1
                        Info.FaultCodes &= "P1352 - Ignition Coil 2 Malfunction" & vbCrLf
                End Select

                ' Bits 1, 2 and 8 of digit 11; values with bit 4 set match no case.
                Select Case FaultNibbles(11)
                    Case 1
                        Info.FaultCodes &= "P1231 - Fuel Pump  Short to Ground / Open Circuit" & vbCrLf
                    Case 2
                        Info.FaultCodes &= "P1232 - Fuel Pump  Short to 12v" & vbCrLf
                    Case 3
                        Info.FaultCodes &= "P1231 - Fuel Pump  Short to Ground / Open Circuit" & vbCrLf & "P1232 - Fuel Pump  Short to 12v" & vbCrLf
                    Case 8
                        Info.FaultCodes &= "P1351 - Ignition Coil 1 Malfunction" & vbCrLf
                    Case 9
                        Info.FaultCodes &= "P1231 - Fuel Pump  Short to Ground / Open Circuit" & vbCrLf & "P1351 - Ignition Coil 1 Malfunction" & vbCrLf
                    Case 10
                        Info.FaultCodes &= "P1232 - Fuel Pump  Short to 12v" & vbCrLf & "P1351 - Ignition Coil 1 Malfunction" & vbCrLf
                    Case 11
                        Info.FaultCodes &= "P1231 - Fuel Pump  Short to Ground / Open Circuit" & vbCrLf & "P1232 - Fuel Pump  Short to 12v" & vbCrLf & "P1351 - Ignition Coil 1 Malfunction" & vbCrLf
                End Select

                ' Bits 1, 2, 4 and 8 of digit 12, with combinations up to 12 listed; for example 5
                ' is 1 plus 4 and adds the air temperature and cooling fan to 12v lines, while 13,
                ' 14 and 15 add nothing.
                Select Case FaultNibbles(12)
                    Case 1
                        Info.FaultCodes &= "P1502 - Air Temperature Sensor Open Circuit" & vbCrLf
                    Case 2
                        Info.FaultCodes &= "P1552 - Cooling Fan Short to Ground / Open Circuit" & vbCrLf
                    Case 3
                        Info.FaultCodes &= "P1502 - Air Temperature Sensor Open Circuit" & vbCrLf & "P1552 - Cooling Fan Short to Ground / Open Circuit" & vbCrLf
                    Case 4
                        Info.FaultCodes &= "P1553 - Cooling Fan Short to 12v" & vbCrLf
                    Case 5
                        Info.FaultCodes &= "P1502 - Air Temperature Sensor Open Circuit" & vbCrLf & "P1553 - Cooling Fan Short to 12v" & vbCrLf
                    Case 6
                        Info.FaultCodes &= "P1552 - Cooling Fan Short to Ground / Open Circuit" & vbCrLf & "P1553 - Cooling Fan Short to 12v" & vbCrLf
                    Case 7
                        Info.FaultCodes &= "P1502 - Air Temperature Sensor Open Circuit" & vbCrLf & "P1552 - Cooling Fan Short to Ground / Open Circuit" & vbCrLf & "P1553 - Cooling Fan Short to 12v" & vbCrLf
                    Case 8
                        Info.FaultCodes &= "P1601 - ECR Relay Short to Ground / Open Circuit" & vbCrLf
                    Case 9
                        Info.FaultCodes &= "P1502 - Air Temperature Sensor Open Circuit" & vbCrLf & "P1601 - ECR Relay Short to Ground / Open Circuit" & vbCrLf
                    Case 10
                        Info.FaultCodes &= "P1552 - Cooling Fan Short to Ground / Open Circuit" & vbCrLf & "P1601 - ECR Relay Short to Ground / Open Circuit" & vbCrLf
                    Case 11
                        Info.FaultCodes &= "P1502 - Air Temperature Sensor Open Circuit" & vbCrLf & "P1552 - Cooling Fan Short to Ground / Open Circuit" & vbCrLf & "P1601 - ECR Relay Short to Ground / Open Circuit" & vbCrLf
                    Case 12
                        Info.FaultCodes &= "P1553 - Cooling Fan Short to 12v" & vbCrLf & "P1601 - ECR Relay Short to Ground / Open Circuit" & vbCrLf
                End Select

                ' Digit 13 adds a line only when it is exactly 8.
                Select Case FaultNibbles(13)
                    Case 8
                        Info.FaultCodes &= "P1501 - Air Temperature Sensor Short to Ground" & vbCrLf
                End Select

                ' When nothing was added, FaultCodes becomes a message rather than staying empty,
                ' so callers must test FaultsFound and not the text's length.
                If Info.FaultCodes.Length > 0 Then
                    Info.FaultsFound = True
                Else
                    Info.FaultCodes = "No Faults Found"
                End If

                ' The String is converted for the comparison, so a negative difference such as
                ' "-3" is shown as "0".
                If Info.MapUploads < 0 Then Info.MapUploads = "0"

            Else
                Log_Message("N     GetFaultCodes - Data Length Short")
            End If
        Catch ex As Exception
            Log_Message("E     GetFautCodeException:" & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Needs the unit to answer :OK! to the first command; the second command's reply is read
    ''' separately after 500 ms. Either failure puts a failure message in Info.FaultCodes and
    ''' returns False. FaultCodes is not read again here, so calling GetFaultCodes afterwards shows
    ''' the result.
    ''' </summary>
    Public Function ClearFaultCodes() As Boolean

        Info.FaultCodes = ""
        ' Both pauses use Thread.Sleep, so a successful call blocks its thread for at least 2.5
        ' seconds.
        Sleep(2000)
        ECUReply = InterfaceCable.CommandHex("3A3F", True, True, False, 120)
        Try
            If ECUReply.StartsWith(Command_OK) Then
                ' The reply is not taken here; ReadFromDevice below collects it after the pause.
                InterfaceCable.CommandHex("3A57303030323030303030313030", False, True, False, 120)
                Sleep(500)
                ECUReply = InterfaceCable.ReadFromDevice(False)
                If ECUReply.StartsWith(Command_OK) Then
                    Log_Message("N     Faults Cleared")
                    Return True
                Else
                    Info.FaultCodes = "Failed to Clear Codes"
                    Log_Message("N     Failed to Clear Fault Codes.. ECU Failed to Acknowledge Clear Faults Command")
                    Return False
                End If
            Else
                Info.FaultCodes = "Failed to Clear Codes"
                Log_Message("N     Failed to Clear Fault Codes.. ECU Failed to Enter Diagonostics Mode")
                Return False
            End If
        Catch ex As Exception
            Log_Message("E     ClearFaultCodesException:" & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads the same 9-byte block as GetRawTPS and updates only when the reply ends in "BF". Any
    ''' other non-empty reply still returns True while BatteryVolts and Realtime.BatteryVoltage keep
    ''' their old values. For example byte "B4" is 180, and 180 * 0.07 + 0.07 = 12.67, formatted as
    ''' "12.7".
    ''' </summary>
    Public Function GetBatteryVoltage(Optional ByRef BatteryVolts As String = "") As Boolean

        ECUReply = ReadAddress(Command_TPSRaw_Address, Command_TPSRaw_Bytes)
        Try
            If ECUReply.Length > 0 Then
                If ECUReply.EndsWith("BF") = True Then
                    Realtime.BatteryVoltage = String.Format("{0:0.0}", Convert.ToInt32(ECUReply.Substring(4, 2), 16) * 0.07 + 0.07)
                    BatteryVolts = Realtime.BatteryVoltage
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Log_Message("E     GetRawException: " & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Updates Info.CurrentTPS from the first byte only when the reply ends in "BB"; for example
    ''' "5A" gives 90. Any other non-empty reply returns True without changing it.
    ''' </summary>
    Public Function GetRawTPS() As Boolean

        ECUReply = ReadAddress(Command_TPSRaw_Address, Command_TPSRaw_Bytes)
        Try
            If ECUReply.Length > 0 Then
                If ECUReply.EndsWith("BB") = True Then
                    Info.CurrentTPS = Convert.ToInt32(ECUReply.Substring(0, 2), 16)
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Log_Message("E     GetRawException: " & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes from the start of the block GetBikeInfo reads, so Data must keep that byte order:
    ''' MinTPS, MaxTPS, COLevel, WheelSize, WheelPulses, InjectionOffset.
    ''' </summary>
    Public Function WriteTuneConstants(ByVal Data As String) As Boolean

        WriteAddress(Command_ECUSerial_Address, Data)

    End Function

    ''' <summary>
    ''' Treats 80 hex as zero, scales the signed difference, rounds it to one decimal place and
    ''' appends Footer. For example Value 86 hex with Scaler 0.5 gives 6 * 0.5 = 3. Value 7B hex
    ''' with Scaler 0.25 gives -1.25, which Math.Round rounds to even as -1.2.
    ''' </summary>
    Public Function TuneConstantScale(ByRef Value As Byte, ByRef Scaler As Decimal, ByRef Footer As String) As String

        Dim ReturnValue As Decimal
        Try
            ' Byte minus Integer is computed as Integer, so values below 80 hex give negative
            ' results instead of overflowing.
            ReturnValue = ((Value - &H80) * Scaler)
            ReturnValue = Math.Round(ReturnValue, 1)

            Return ReturnValue & Footer
        Catch ex As Exception
            Log_Message("E    TuneConstantScale - Exception Error - " & ex.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Each of six values outside its Min and Max from Constants.Constant is replaced by its
    ''' default in Info or Corrections, and IsBad is set. Any bad value brings up the Confirmation
    ''' dialog. The replacement happens before the dialog, so if the user picks Leave Settings the
    ''' defaults stay in memory while nothing is written to the unit.
    ''' </summary>
    Public Sub TuneConstant_CheckValues()

        Dim IsBad As Boolean
        Try
            IsBad = False

            ' Skips every check once the user has declined a reset in this session.
            If LimitWarningGiven = False Then
                Select Case Info.MinTPS
                    Case Is < Constants.Constant.TPSMin_Min
                        Info.MinTPS = Constants.Constant.TPSMin_Default
                        IsBad = True
                    Case Is > Constants.Constant.TPSMin_Max
                        Info.MinTPS = Constants.Constant.TPSMin_Default
                        IsBad = True
                    Case Else
                        Info.MinTPS = Info.MinTPS
                End Select

                Select Case Info.MaxTPS
                    Case Is < Constants.Constant.TPSMax_Min
                        Info.MaxTPS = Constants.Constant.TPSMax_Default
                        IsBad = True
                    Case Is > Constants.Constant.TPSMax_Max
                        Info.MaxTPS = Constants.Constant.TPSMax_Default
                        IsBad = True
                    Case Else
                        Info.MaxTPS = Info.MaxTPS
                End Select

                Select Case Corrections.COLevel
                    Case Is < Constants.Constant.IdleCO_Min
                        Corrections.COLevel = Constants.Constant.IdleCO_Default
                        IsBad = True
                    Case Is > Constants.Constant.IdleCO_Max
                        Corrections.COLevel = Constants.Constant.IdleCO_Default
                        IsBad = True
                    Case Else
                        Corrections.COLevel = Corrections.COLevel
                End Select

                Select Case Corrections.InjectionOffset
                    Case Is < Constants.Constant.FuelOffset_Min
                        Corrections.InjectionOffset = Constants.Constant.FuelOffset_Default
                        IsBad = True
                    Case Is > Constants.Constant.FuelOffset_Max
                        Corrections.InjectionOffset = Constants.Constant.FuelOffset_Default
                        IsBad = True
                    Case Else
                        Corrections.InjectionOffset = Corrections.InjectionOffset
                End Select

                Select Case Info.WheelSize
                    Case Is < Constants.Constant.WheelSize_Min
                        Info.WheelSize = Constants.Constant.WheelSize_Default
                        IsBad = True
                    Case Is > Constants.Constant.WheelSize_Max
                        Info.WheelSize = Constants.Constant.WheelSize_Default
                        IsBad = True
                    Case Else
                        Info.WheelSize = Info.WheelSize
                End Select

                Select Case Info.WheelPulses
                    Case Is < Constants.Constant.WheelPulse_Min
                        Info.WheelPulses = Constants.Constant.WheelPulse_Default
                        IsBad = True
                    Case Is > Constants.Constant.WheelPulse_Max
                        Info.WheelPulses = Constants.Constant.WheelPulse_Default
                        IsBad = True
                    Case Else
                        Info.WheelPulses = Info.WheelPulses
                End Select

                ' One dialog covers all six values, even when only one is out of range.
                If IsBad = True Then
                    ConfirmWindow_WarningText = "Tune Constant Values Are Out Of Range" & vbCrLf & "Would You Like To Default Invalid Values?"
                    ConfirmWindow_OKText = "Reset To Default"
                    ConfirmWindow_CancelText = "Leave Settings"
                    Confirmation.ShowDialog()
                    ' On OK all six values are written back, the valid ones included; any other
                    ' result sets the flag.
                    If Confirmation.DialogResult = DialogResult.OK Then
                        ' Rebuilds the first six bytes of the block in read order, two hex
                        ' characters each.
                        WriteTuneConstants(Hex(Info.MinTPS).PadLeft(2, "0"c) & Hex(Info.MaxTPS).PadLeft(2, "0"c) & Hex(Corrections.COLevel).PadLeft(2, "0"c) & Hex(Info.WheelSize).PadLeft(2, "0"c) & Hex(Info.WheelPulses).PadLeft(2, "0"c) & Hex(Corrections.InjectionOffset).PadLeft(2, "0"c))
                    Else
                        ' Later GetBikeInfo calls will skip every range check, even for values
                        ' that go out of range afterwards.
                        LimitWarningGiven = True
                    End If
                End If
            End If
        Catch ex As Exception
            Log_Message("E    TuneConstant_CheckValues Exception Error - " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the raw two-byte offset text for the Fuel, Spark or Phase type. An unknown type
    ''' returns "8080", which is both bytes at 80 hex, the value TuneConstantScale treats as zero.
    ''' </summary>
    Public Function TuneConstant_GetOffsetValues(ByRef Type As Byte) As String
        Select Case Type
            Case Constants.Fuel
                Return ReadAddress(Constants.Command_TCOffsetAddress_Fuel, Constants.Command_TCOffset_Bytes)
            Case Constants.Spark
                Return ReadAddress(Constants.Command_TCOffsetAddress_Spark, Constants.Command_TCOffset_Bytes)
            Case Constants.Phase
                Return ReadAddress(Constants.Command_TCOffsetAddress_Phase, Constants.Command_TCOffset_Bytes)
            Case Else
                Return "8080"
        End Select

    End Function

    ''' <summary>
    ''' Moves both bytes of one offset a step together, clamps each to that type's limits, writes
    ''' them, and returns a fresh read from the unit. A reply shorter than four characters returns
    ''' an empty string.
    ''' Any other Direction writes the current values back unchanged.
    ''' </summary>
    Public Function TuneConstant_AdjustTuneOffset(ByVal Type As Byte, ByVal Direction As Byte) As String

        Dim TempOffsetLeft As Integer
        Dim TempOffsetRight As Integer
        Try
            Select Case Type
                Case Constants.Fuel
                    ECUReply = ReadAddress(Constants.Command_TCOffsetAddress_Fuel, Constants.Command_TCOffset_Bytes)
                    ' Throws when the reply is shorter than four characters, and the handler below
                    ' turns that into an empty result.
                    TempOffsetLeft = Convert.ToInt32(ECUReply.Substring(0, 2), 16)
                    TempOffsetRight = Convert.ToInt32(ECUReply.Substring(2, 2), 16)

                    ' For example a reply of "8283" with Add gives 131 and 132, which are written
                    ' as "8384" when they are within the fuel limits.
                    If Direction = Constants.Add Then
                        TempOffsetLeft += 1
                        TempOffsetRight += 1
                    ElseIf Direction = Constants.Subtract Then
                        TempOffsetLeft -= 1
                        TempOffsetRight -= 1
                    End If

                    ' Each byte is clamped separately, so when one byte reaches a limit the other
                    ' can still move, and the two drift apart.
                    Select Case TempOffsetLeft
                        Case Is < Constants.Constant.TuningFuelOffset_Min
                            TempOffsetLeft = Constants.Constant.TuningFuelOffset_Min
                        Case Is > Constants.Constant.TuningFuelOffset_Max
                            TempOffsetLeft = Constants.Constant.TuningFuelOffset_Max
                        Case Else
                            TempOffsetLeft = TempOffsetLeft
                    End Select
                    Select Case TempOffsetRight
                        Case Is < Constants.Constant.TuningFuelOffset_Min
                            TempOffsetRight = Constants.Constant.TuningFuelOffset_Min
                        Case Is > Constants.Constant.TuningFuelOffset_Max
                            TempOffsetRight = Constants.Constant.TuningFuelOffset_Max
                        Case Else
                            TempOffsetRight = TempOffsetRight
                    End Select
                    WriteAddress(Constants.Command_TCOffsetAddress_Fuel, Hex(TempOffsetLeft) & Hex(TempOffsetRight))
                    ' Reading back after the write shows the caller what the unit stored, not what
                    ' was sent.
                    Return ReadAddress(Constants.Command_TCOffsetAddress_Fuel, Constants.Command_TCOffset_Bytes)

                Case Constants.Spark
                    ' The Spark branch follows the Fuel branch step for step, using the spark
                    ' address and the TuningSparkOffset limits.
                    ECUReply = ReadAddress(Constants.Command_TCOffsetAddress_Spark, Constants.Command_TCOffset_Bytes)
                    TempOffsetLeft = Convert.ToInt32(ECUReply.Substring(0, 2), 16)
                    TempOffsetRight = Convert.ToInt32(ECUReply.Substring(2, 2), 16)

                    If Direction = Constants.Add Then
                        TempOffsetLeft += 1
                        TempOffsetRight += 1
                    ElseIf Direction = Constants.Subtract Then
                        TempOffsetLeft -= 1
                        TempOffsetRight -= 1
                    End If

                    Select Case TempOffsetLeft
                        Case Is < Constants.Constant.TuningSparkOffset_Min
                            TempOffsetLeft = Constants.Constant.TuningSparkOffset_Min
                        Case Is > Constants.Constant.TuningSparkOffset_Max
                            TempOffsetLeft = Constants.Constant.TuningSparkOffset_Max
                        Case Else
                            TempOffsetLeft = TempOffsetLeft
                    End Select
                    Select Case TempOffsetRight
                        Case Is < Constants.Constant.TuningSparkOffset_Min
                            TempOffsetRight = Constants.Constant.TuningSparkOffset_Min
                        Case Is > Constants.Constant.TuningSparkOffset_Max
                            TempOffsetRight = Constants.Constant.TuningSparkOffset_Max
                        Case Else
                            TempOffsetRight = TempOffsetRight
                    End Select
                    WriteAddress(Constants.Command_TCOffsetAddress_Spark, Hex(TempOffsetLeft) & Hex(TempOffsetRight))
                    Return ReadAddress(Constants.Command_TCOffsetAddress_Spark, Constants.Command_TCOffset_Bytes)

                Case Constants.Phase
                    ' The Phase branch follows the same steps, using the phase address and the
                    ' TuningPhaseOffset limits.
                    ECUReply = ReadAddress(Constants.Command_TCOffsetAddress_Phase, Constants.Command_TCOffset_Bytes)
                    TempOffsetLeft = Convert.ToInt32(ECUReply.Substring(0, 2), 16)
                    TempOffsetRight = Convert.ToInt32(ECUReply.Substring(2, 2), 16)

                    If Direction = Constants.Add Then
                        TempOffsetLeft += 1
                        TempOffsetRight += 1
                    ElseIf Direction = Constants.Subtract Then
                        TempOffsetLeft -= 1
                        TempOffsetRight -= 1
                    End If

                    Select Case TempOffsetLeft
                        Case Is < Constants.Constant.TuningPhaseOffset_Min
                            TempOffsetLeft = Constants.Constant.TuningPhaseOffset_Min
                        Case Is > Constants.Constant.TuningPhaseOffset_Max
                            TempOffsetLeft = Constants.Constant.TuningPhaseOffset_Max
                        Case Else
                            TempOffsetLeft = TempOffsetLeft
                    End Select
                    Select Case TempOffsetRight
                        Case Is < Constants.Constant.TuningPhaseOffset_Min
                            TempOffsetRight = Constants.Constant.TuningPhaseOffset_Min
                        Case Is > Constants.Constant.TuningPhaseOffset_Max
                            TempOffsetRight = Constants.Constant.TuningPhaseOffset_Max
                        Case Else
                            TempOffsetRight = TempOffsetRight
                    End Select
                    WriteAddress(Constants.Command_TCOffsetAddress_Phase, Hex(TempOffsetLeft) & Hex(TempOffsetRight))
                    Return ReadAddress(Constants.Command_TCOffsetAddress_Phase, Constants.Command_TCOffset_Bytes)
                Case Else
                    Return ""
            End Select

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Type is untyped, so it is compared as an Object against the Fuel, Spark and Phase constants.
    ''' The type's default goes into both bytes, then a fresh read is returned. An unknown type
    ''' writes nothing and returns an empty string.
    ''' </summary>
    Public Function TuneConstant_OffsetReset(ByRef Type) As String

        Select Case Type
            Case Constants.Fuel
                WriteAddress(Constants.Command_TCOffsetAddress_Fuel, Hex(Constants.Constant.TuningFuelOffset_Default) & Hex(Constants.Constant.TuningFuelOffset_Default))
                Return ReadAddress(Constants.Command_TCOffsetAddress_Fuel, Constants.Command_TCOffset_Bytes)
            Case Constants.Spark
                WriteAddress(Constants.Command_TCOffsetAddress_Spark, Hex(Constants.Constant.TuningSparkOffset_Default) & Hex(Constants.Constant.TuningSparkOffset_Default))
                Return ReadAddress(Constants.Command_TCOffsetAddress_Spark, Constants.Command_TCOffset_Bytes)
            Case Constants.Phase
                WriteAddress(Constants.Command_TCOffsetAddress_Phase, Hex(Constants.Constant.TuningPhaseOffset_Default) & Hex(Constants.Constant.TuningPhaseOffset_Default))
                Return ReadAddress(Constants.Command_TCOffsetAddress_Phase, Constants.Command_TCOffset_Bytes)
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Returns True whatever happens. The stream's reply is not read here; GetRealTime expects the
    ''' buffer to start with :OK! and strips it.
    ''' </summary>
    Public Function RealtimeData_Start()

        ' Length has to go to zero first, because Capacity cannot be set below the current Length.
        RealtimeDataStream.Length = 0
        RealtimeDataStream.Capacity = 0
        InterfaceCable.CommandASCII(Command_Realtime_Address, False, False, 16)
        Return True

    End Function

    ''' <summary>
    ''' Writes one byte to FFFF81 to pick 38400 or 57600 and reconfigures the cable only after :OK!,
    ''' so the unit and the cable change rate together. For any other value nothing is written, and
    ''' the check below runs on whatever ECUReply held from the previous call. Always returns an
    ''' empty string.
    ''' </summary>
    Public Function Set_ECU_Baud(Optional ByVal Baud As UInt32 = 38400)

        If Baud = 38400 Then
            ECUReply = WriteAddress("FFFF81", "0C")
        ElseIf Baud = 57600 Then
            ECUReply = WriteAddress("FFFF81", "08")
        End If
        If ECUReply.StartsWith(Command_OK) Then InterfaceCable.CableSetup(CInt(Baud), False)
        Return ""

    End Function

    Public Function RealtimeData_Stop()

        ' Takes any pending stream text off the device before the buffer is cleared and the
        ' connect command is sent.
        InterfaceCable.ReadFromDevice(False)
        RealtimeDataStream.Clear()
        InterfaceCable.CommandASCII(Command_Connect_Address, False, False, 16)
        Realtime.StreamActive = False
        Return True

    End Function

    ''' <summary>
    ''' Call repeatedly after RealtimeData_Start. Each call appends whatever one read returns and
    ''' decodes at most one frame. An empty read or an exception stops the stream and returns False.
    ''' Otherwise it returns True, whether or not a frame was decoded.
    ''' </summary>
    Public Function GetRealTime()

        Try
            ECUReply = InterfaceCable.ReadFromDevice(False)
            ' A single empty read ends the stream.
            If ECUReply = "" Then
                RealtimeData_Stop()
                Return False
            End If
            RealtimeDataStream.Append(ECUReply)

            If RealtimeDataStream.ToString.StartsWith(Command_OK) Then
                ' Removing five characters takes :OK! and the one character after it; the second
                ' test drops a header that arrived twice.
                RealtimeDataStream = RealtimeDataStream.Remove(0, 5)
                If RealtimeDataStream.ToString.StartsWith(Command_OK) Then
                    RealtimeDataStream = RealtimeDataStream.Remove(0, 5)
                End If
                Realtime.StreamActive = True
                ' ProcessRealtime returns the colon's index, and the 90 frame characters are
                ' removed from there. A read that brought only the header, or a part of the
                ' first frame, leaves the buffer for the next read to complete.
                If RealtimeDataStream.Length >= 90 Then
                    RealtimeDataStream = RealtimeDataStream.Remove(ProcessRealtime(RealtimeDataStream.ToString), 90)
                End If
            ElseIf RealtimeDataStream.Length > 92 Then
                ' The buffer's ToString is a temporary, so changes ProcessRealtime makes to its
                ' ByRef argument do not reach the buffer; only the index it returns is used here.
                RealtimeDataStream = RealtimeDataStream.Remove(ProcessRealtime(RealtimeDataStream.ToString), 90)
            End If
            Return True
        Catch ex As Exception
            RealtimeData_Stop()
            Log_Message("E     GetRealTime Exception Error : " & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Cuts a 90-character frame from the first colon, decodes fixed hex offsets into Realtime,
    ''' logs it, turns map and gear numbers into labels, and returns the colon's index. For "WRD"
    ''' firmware it also builds a 124-character record of 31 four-character fields for
    ''' Log_STFAddress and decodes offsets 53 to 87. On any exception it logs and returns 90.
    ''' </summary>
    Public Function ProcessRealtime(ByRef data As String) As Byte

        Dim AfterColon As Byte = 1
        ' As a Byte, InStr's 0 for no colon becomes -1 and overflows, as does a colon past index
        ' 255; the handler then returns 90.
        Dim ColonIndex As Byte = 0


        Try
            ' A doubled colon is cut to one, and the returned index is then counted in the
            ' shortened text.
            If data.StartsWith("::") = True Then
                data = data.Remove(0, 1)
            End If
            ColonIndex = InStr(data, ":") - 1
            ' Fewer than 90 characters from the colon onward makes Substring throw, which ends in
            ' the handler.
            data = data.Substring(ColonIndex, 90)
            If data.StartsWith(":") = True Then

                Realtime.RawData = data
                ' Offsets count from just after the colon, so AfterColon adds one to each index.
                Realtime.EngineRotationCount = Convert.ToUInt16(data.Substring(0 + AfterColon, 4), 16)
                ' Unsigned 16-bit hex; for example "0FA0" gives 4000.
                Realtime.EngineRPM = Convert.ToUInt16(data.Substring(4 + AfterColon, 4), 16)
                Realtime.BarometricPressure = Convert.ToUInt16(data.Substring(8 + AfterColon, 4), 16)
                ' The raw value has 656 taken away and is then scaled; for example "02A0" is 672,
                ' and (672 - 656) * 0.75 = 12.
                Realtime.FrontLambdaCorrection = (((Convert.ToUInt16(data.Substring(12 + AfterColon, 4), 16) - 656) * 0.75))
                Realtime.RearLambdaCorrection = (((Convert.ToUInt16(data.Substring(16 + AfterColon, 4), 16) - 656) * 0.75))
                Realtime.FrontInjectionQuantity = Convert.ToUInt16(data.Substring(20 + AfterColon, 4), 16)
                Realtime.RearInjectionQuantity = Convert.ToUInt16(data.Substring(24 + AfterColon, 4), 16)
                ' Signed 16-bit hex, so "FFF6" is -10 and gives -1.0, while "0096" gives 15.0.
                Realtime.FrontIgnitionTiming = Convert.ToInt16(data.Substring(28 + AfterColon, 4), 16) / 10
                Realtime.RearIgnitionTiming = (Convert.ToInt16(data.Substring(32 + AfterColon, 4), 16) / 10)
                Realtime.FrontInjectionPhase = Convert.ToUInt16(data.Substring(36 + AfterColon, 4), 16) / 10
                Realtime.RearInjectionPhase = (Convert.ToUInt16(data.Substring(40 + AfterColon, 4), 16) / 10)
                ' One byte halved; for example "C8" is 200 and gives 100.
                Realtime.ThrottlePosition = (Convert.ToByte(data.Substring(44 + AfterColon, 2), 16) / 2)
                ' For example "64" is 100, and 100 * 0.63 - 30 = 33; the engine temperature below
                ' uses the same scale.
                Realtime.AirTemperature = (Convert.ToByte(data.Substring(46 + AfterColon, 2), 16) * 0.63 - 30)
                Realtime.EngineTemperature = (Convert.ToByte(data.Substring(48 + AfterColon, 2), 16) * 0.63 - 30)
                ' Same scale as GetBatteryVoltage but without rounding; "B4" gives 12.67.
                Realtime.BatteryVoltage = (Convert.ToUInt32(data.Substring(50 + AfterColon, 2), 16) * 0.07 + 0.07)
                ' Both sides come from offset 53 here; for "WRD" firmware the rear value is read
                ' again from offset 55 below.
                Realtime.LambdaFrontSmoothed = Convert.ToUInt32(data.Substring(52 + AfterColon, 2), 16) / 100
                Realtime.LambdaRearSmoothed = Convert.ToUInt32(data.Substring(52 + AfterColon, 2), 16) / 100
                ' Stored as decimal text, which the non-WRD branch below compares with "0".
                Realtime.MapSwitch = Convert.ToByte(data.Substring(54 + AfterColon, 2), 16)
                ' Stored as decimal text, so 14 hex arrives as "20", which the gear table labels.
                Realtime.GearPosition = Convert.ToByte(data.Substring(72 + AfterColon, 2), 16)
                If Info.Firmware = "WRD" Then
                    Dim STFRecord As New System.Text.StringBuilder
                    ' Fields of one byte are padded to four characters with "00", and positions
                    ' with no source are filled with "0000".
                    STFRecord.Append("0000")    'TPS Raw
                    STFRecord.Append(data.Substring(4 + AfterColon, 4))
                    STFRecord.Append("00" & data.Substring(44 + AfterColon, 2))
                    STFRecord.Append(data.Substring(20 + AfterColon, 4)) 'IFIQ
                    STFRecord.Append(data.Substring(24 + AfterColon, 4)) 'RFIQ
                    STFRecord.Append(data.Substring(28 + AfterColon, 4)) 'IIT
                    STFRecord.Append(data.Substring(32 + AfterColon, 4)) 'RIT
                    STFRecord.Append(data.Substring(36 + AfterColon, 4)) 'IIP
                    STFRecord.Append(data.Substring(40 + AfterColon, 4)) 'RIP
                    STFRecord.Append("00" & data.Substring(52 + AfterColon, 2)) 'GEAR
                    STFRecord.Append("00" & data.Substring(54 + AfterColon, 2)) 'MODE
                    STFRecord.Append("00" & data.Substring(46 + AfterColon, 2)) 'AT
                    STFRecord.Append("00" & data.Substring(48 + AfterColon, 2)) 'ET
                    STFRecord.Append("00" & data.Substring(8 + AfterColon, 2)) 'BP
                    STFRecord.Append("00" & data.Substring(50 + AfterColon, 2)) 'BV
                    STFRecord.Append("00" & data.Substring(72 + AfterColon, 2)) 'POS
                    STFRecord.Append("0000") 'PIN B8
                    STFRecord.Append("0000") 'PIN 31B
                    STFRecord.Append(data.Substring(12 + AfterColon, 4))
                    STFRecord.Append(data.Substring(16 + AfterColon, 4))
                    STFRecord.Append(data.Substring(0 + AfterColon, 4))
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    STFRecord.Append("0000")
                    Log_STFAddress(STFRecord.ToString)
                    ' Overrides the values set above, using 16-bit conversion of the same
                    ' two-character fields.
                    Realtime.LambdaFrontSmoothed = Convert.ToUInt16(data.Substring(52 + AfterColon, 2), 16) / 100
                    Realtime.LambdaRearSmoothed = Convert.ToUInt16(data.Substring(54 + AfterColon, 2), 16) / 100
                    Realtime.Pin22 = Convert.ToByte(data.Substring(56 + AfterColon, 2), 16)
                    Realtime.LambdaRaw = Convert.ToByte(data.Substring(58 + AfterColon, 2), 16)
                    CurrentBreakpoints.RPM32 = Convert.ToByte(data.Substring(60 + AfterColon, 2), 16)
                    CurrentBreakpoints.TP16 = Convert.ToByte(data.Substring(62 + AfterColon, 2), 16)
                    CurrentBreakpoints.RPM16 = Convert.ToByte(data.Substring(64 + AfterColon, 2), 16)
                    CurrentBreakpoints.TPDelta = Convert.ToByte(data.Substring(66 + AfterColon, 2), 16)
                    Realtime.COLevel = Convert.ToByte(data.Substring(68 + AfterColon, 2), 16)
                    Realtime.InjectionOffset = Convert.ToByte(data.Substring(70 + AfterColon, 2), 16)
                    Realtime.FrontInjectionQuantityCorrection = Convert.ToByte(data.Substring(74 + AfterColon, 2), 16)
                    Realtime.RearInjectionQuantityCorrection = Convert.ToByte(data.Substring(76 + AfterColon, 2), 16)
                    Realtime.FrontIgnitionTimingCorrection = Convert.ToByte(data.Substring(78 + AfterColon, 2), 16)
                    Realtime.RearIgnitionTimingCorrection = Convert.ToByte(data.Substring(80 + AfterColon, 2), 16)
                    Realtime.FrontInjectionPhaseCorrection = Convert.ToByte(data.Substring(82 + AfterColon, 2), 16)
                    Realtime.RearInjectionPhaseCorrection = Convert.ToByte(data.Substring(84 + AfterColon, 2), 16)
                    ' CurrentMap receives the byte as decimal text here; the label is applied
                    ' after logging.
                    Realtime.CurrentMap = Convert.ToByte(data.Substring(86 + AfterColon, 2), 16)
                End If
                'Handle Logging
                If RealtimeLogToFile Then
                    ' The row is built before the map and gear labels are applied, so it holds
                    ' their numbers as text; for other firmware CurrentMap is set only further
                    ' down, so the row carries the label left by the previous frame.
                    Dim LogRow As New System.Text.StringBuilder
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.EngineRotationCount)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.EngineRPM)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.BarometricPressure)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.FrontInjectionQuantity)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.RearInjectionQuantity)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.FrontIgnitionTiming)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.RearIgnitionTiming)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.FrontInjectionPhase)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.RearInjectionPhase)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.ThrottlePosition)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.AirTemperature)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.EngineTemperature)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.CurrentMap)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.GearPosition)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.Pin22)
                    LogRow.Append(DeLimiter)
                    LogRow.Append(Realtime.BatteryVoltage)
                    ' Sixteen values, each preceded by a tab.
                    Log_RealtimeData(LogRow.ToString)
                End If
                If Info.Firmware = "WRD" Then
                    ' Only 0, 1, 4 and 5 have labels; other values stay as digits.
                    Select Case Realtime.CurrentMap
                        Case "0"
                            Realtime.CurrentMap = "Hard - S"
                        Case "1"
                            Realtime.CurrentMap = "Hard"
                        Case "4"
                            Realtime.CurrentMap = "Soft - S"
                        Case "5"
                            Realtime.CurrentMap = "Soft"
                    End Select
                Else
                    ' A MapSwitch of "0" means Soft, and every other value means Hard.
                    Select Case Realtime.MapSwitch
                        Case "0"
                            Realtime.CurrentMap = "Soft"
                        Case Else
                            Realtime.CurrentMap = "Hard"
                    End Select
                End If
                ' "0" becomes N and "20" becomes E; the digits 1 to 5 and any unlisted value stay
                ' as they are.
                Select Case Realtime.GearPosition
                    Case "0"
                        Realtime.GearPosition = "N"
                    Case "1"
                        Realtime.GearPosition = "1"
                    Case "2"
                        Realtime.GearPosition = "2"
                    Case "3"
                        Realtime.GearPosition = "3"
                    Case "4"
                        Realtime.GearPosition = "4"
                    Case "5"
                        Realtime.GearPosition = "5"
                    Case "20"
                        Realtime.GearPosition = "E"
                    Case Else
                        Realtime.GearPosition = Realtime.GearPosition
                End Select
                Return ColonIndex
            Else
                Log_Message("N     ProcessRealtime Baro Not Valid - Data = " & data)
                Return ColonIndex
            End If
        Catch ex As Exception
            Log_Message("E     ProcessRealtimeException:" & ex.ToString & "Data = " & data)
            ' The caller removes 90 characters starting at index 90, so with fewer than 180
            ' buffered that Remove throws and GetRealTime's handler stops the stream.
            Return 90
        End Try

    End Function

    ''' <summary>
    ''' Sends :R, the address padded to eight hex digits, the two-digit hex byte count and a
    ''' checksum. For example "021810" with "4" sends :R0002181004 plus the checksum. On :OK! the
    ''' header is dropped; data of exactly twice the count is returned as is, and otherwise the last
    ''' character is dropped. Any failure returns an empty string.
    ''' </summary>
    Public Function ReadAddress(ByRef Address As String, ByVal BytesToRead As String) As String

        Dim Output As System.Text.StringBuilder
        Try
            ' The length test only rejects an empty count; a non-numeric count throws in the * 2
            ' below and returns an empty string.
            If BytesToRead.Length >= 1 Then
                Output = New System.Text.StringBuilder
                Output.Append(CommandReadHeader)
                Output.Append(CalculateAddress(Address, BytesToRead))
                Output.Append(CheckSumValue(Output.ToString))

                Dim Reply As String = InterfaceCable.CommandASCII(Output.ToString, True, False, 16)

                If Reply.StartsWith(Command_OK) Then
                    If Reply.Length > 5 Then

                        Reply = Reply.Substring(4)
                        ' For example ":OK!00000B5FX" becomes "00000B5FX", nine characters against
                        ' the eight expected, so the last character is dropped to give "00000B5F".
                        If Reply.Length = (BytesToRead * 2) Then
                            Return Reply
                        Else
                            Reply = Reply.Substring(0, Reply.Length - 1)
                            Return Reply
                        End If
                    Else
                        ' A reply of five characters or fewer is returned with its :OK! header
                        ' still on.
                        Return Reply
                    End If
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' The byte count is Data.Length \ 2, so Data must hold whole hex byte pairs. For example,
    ''' Address FFFF81 with Data 0C gives :W00FFFF81010C followed by the checksum. Returns the reply
    ''' as it came, which starts with :OK! when the unit took the write; an empty string when there
    ''' is no reply, when Data is shorter than two characters, or on an exception.
    ''' </summary>
    Public Function WriteAddress(ByRef Address As String, ByVal Data As String) As String

        Dim Output As System.Text.StringBuilder
        Try
            If Data.Length > 1 Then
                Output = New System.Text.StringBuilder
                Output.Append(CommandWriteHeader)
                ' The Integer is passed as decimal text, which CalculateAddress turns into hex;
                ' the twelve characters WriteTuneConstants sends give "06".
                Output.Append(CalculateAddress(Address, Data.Length \ 2))
                Output.Append(Data)
                Output.Append(CheckSumValue(Output.ToString))
                Return InterfaceCable.CommandASCII(Output.ToString, True, False, 16)
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Sends Data exactly as given with a checksum appended, and on failure returns fixed error
    ''' text instead of an empty string.
    ''' </summary>
    Private Function WriteRaw(ByVal Data As String) As String

        Dim Output As System.Text.StringBuilder
        Try
            If Data.Length > 1 Then
                Output = New System.Text.StringBuilder
                Output.Append(Data)
                Output.Append(CheckSumValue(Output.ToString))
                Dim Reply As String = InterfaceCable.CommandASCII(Output.ToString, True, False, 16)
                If Reply <> "" Then
                    Return Reply
                Else
                    Return ("Invalid Reply")
                End If
            Else
                Return ("Invalid Command")
            End If
        Catch ex As Exception
            Return ("Exception Error")
        End Try

    End Function

    ''' <summary>
    ''' Turns a decimal byte count into two hex digits and left-pads the address to eight
    ''' characters. For example "61" becomes "3D" and "9" becomes "09". An empty count is treated as
    ''' "01". Counts above 255 give three or more hex digits, which are not trimmed. Addresses
    ''' longer than eight characters pass through unchanged.
    ''' </summary>
    Private Function CalculateAddress(ByVal Address As String, ByVal ReadBytes As String) As String

        Try
            If ReadBytes.Length = 0 Or ReadBytes = "" Then
                ReadBytes = "01"
            End If
            ReadBytes = Hex(ReadBytes)
            If ReadBytes.Length = 1 Then
                ReadBytes = "0" & ReadBytes
            End If
            Select Case Address.Length
                Case 0 : Address = "000000000"
                Case 1 : Address = "0000000" & Address
                Case 2 : Address = "000000" & Address
                Case 3 : Address = "00000" & Address
                Case 4 : Address = "0000" & Address
                Case 5 : Address = "000" & Address
                Case 6 : Address = "00" & Address
                Case 7 : Address = "0" & Address
                Case 8 : Address = Address
            End Select
            Return Address & ReadBytes
        Catch ex As Exception
            ' This text is appended to the command itself, since callers do not check for it.
            Return ("Exception Error")
        End Try

    End Function

    ''' <summary>
    ''' The command text is turned into hex for InterfaceCable's checksum routine, and the result is
    ''' turned back into characters appended after the command, so the checksum covers the header,
    ''' address, count and any data.
    ''' </summary>
    Private Function CheckSumValue(ByVal Data As String) As String

        Try
            Data = InterfaceCable.AsciiToHex(Data)
            Data = InterfaceCable.CheckSum_ByteAdd_Value(Data)
            Return InterfaceCable.HexToAscii(Data)
        Catch ex As Exception
            Return ("Exception Error")
        End Try

    End Function

End Module
