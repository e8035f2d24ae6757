' Writes three kinds of output to a log folder under the user's Documents folder: a debug text
' file that stays open for the whole process, a tab-separated realtime log for each run, and a
' binary .stf file for each run. The .stf path runs in order. The first call to Log_STFAddress
' loads a template into the STFLogByte buffer through Log_STFAddressInit. Each call then stores
' one sample into fixed channel regions of that buffer, and Log_STFClose writes the buffer out to
' the run's file. Errors caught in Log_STFAddress and Log_RealtimeData go to Log_Message with a
' leading "E", so they are written even when debugging is off.
Imports System.IO

Module Logging

    Public Software_DeBug As Boolean = False

    Public Software_Path As String = AppDomain.CurrentDomain.BaseDirectory
    Public MyDoc_Directory As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Public AppData_Directory As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Public Required_ComponentFactory As String = "ComponentFactory.Krypton.Toolkit.dll"
    Public Required_FTChipID As String = "FTChipID.dll"
    Public Required_FTChipIDNet As String = "FTChipIDNet.dll"
    Public Required_LogFiles As String = "\XV Tuner\"
    Public Required_Maps As String = "\XV Tuner\Maps\"
    Public Required_Resources As String = "Resources\"

    Private STFBaseLogFile As String = "\XV Tuner\Maps\Firmware\XVTuner Base.stf"

    Public Const Software_FileName_DeBug As String = "DeBug.txt"
    ''' <summary>
    ''' The name is built once, when the module initialises, from two reads of DateTime.Now: month
    ''' name, day and year, then 24-hour time with an AM/PM designator. Each run gets its own file
    ''' unless two runs start in the same second.
    ''' </summary>
    Public Software_FileName_Realtime As String = "Realtime Log " & DateTime.Now.ToString("MMMM.dd.yyyy") & " " & DateTime.Now.ToString("HH.mm.ss tt") & ".txt"
    Private RealTimeLogName As String = MyDoc_Directory & Required_LogFiles & Software_FileName_Realtime
    Private DeBugStreamLogName As String = MyDoc_Directory & Required_LogFiles & Software_FileName_DeBug
    ' The log folder must be there before the log file below is opened.
    Private DeBugStream_Folder As DirectoryInfo = Directory.CreateDirectory(MyDoc_Directory & Required_LogFiles)
    ''' <summary>
    ''' FileMode.Create truncates any DeBug.txt left by an earlier run. FileShare.Read lets other
    ''' programs read the file while this process keeps it open.
    ''' </summary>
    Private DeBugStream_File As FileStream = New FileStream(DeBugStreamLogName, FileMode.Create, FileAccess.Write, FileShare.Read)
    Private DeBugStreamLog As StreamWriter = New StreamWriter(DeBugStream_File)

    ''' <summary>
    ''' Uses the same timestamp scheme as the realtime log, so each run writes its own .stf file.
    ''' </summary>
    Private STF_FileName As String = "XV Tuner Log " & DateTime.Now.ToString("MMMM.dd.yyyy") & " " & DateTime.Now.ToString("HH.mm.ss tt") & ".stf"
    Private STFLogName As String = MyDoc_Directory & Required_LogFiles & STF_FileName
    Public STFAddress As Channels
    Public STFData As Channels

    ''' <summary>
    ''' Start offsets of each channel's region in STFLogByte, set by Log_STFAddressInit. Entry 0 is
    ''' never read by Log_STFAddress, because its loop starts at channel 1.
    ''' </summary>
    Public STFAddressArray(29) As UInteger
    ''' <summary>
    ''' VB array bounds are upper bounds, so STFLogByte holds 3612886 bytes and STFLog holds 1806443
    ''' entries, exactly half as many.
    ''' </summary>
    Public STFLogByte(3612885) As Byte
    Public STFLog(1806442) As UInt16
    ''' <summary>
    ''' Byte offset of the next sample within every channel region; all channels share it.
    ''' </summary>
    Public STFPosition As UInteger


    ''' <summary>
    ''' The message is written and flushed at once when debugging is on, or when it starts with "E",
    ''' the prefix used for errors. VB's Or evaluates both sides, so a Nothing message throws even
    ''' with debugging on. Any exception switches debugging off, after which only "E" messages are
    ''' attempted.
    ''' </summary>
    Public Sub Log_Message(ByRef Message As String)
        Try
            If Software_DeBug = True Or Message.StartsWith("E") = True Then
                DeBugStreamLog.WriteLine(Message)
                DeBugStreamLog.Flush()
            End If
        Catch ex As Exception
            Software_DeBug = False
        End Try
    End Sub

    ''' <summary>
    ''' Copies the template byte by byte into STFLogByte from index 0; bytes past the template's end
    ''' keep their earlier contents. A template longer than the buffer throws, and the function
    ''' returns False. The whole buffer (3612886 bytes) is then appended to the run's .stf file,
    ''' whatever the template's size. Channel offsets are set only after both copies succeed.
    ''' </summary>
    Public Function Log_STFAddressInit() As Boolean
        Try
            Dim FS_XVTunerStreamRead As FileStream = New FileStream(MyDoc_Directory & STFBaseLogFile, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim FS_XVTunerStreamWrite As FileStream = New FileStream(STFLogName, FileMode.Append, FileAccess.Write, FileShare.Read)
            Dim FS_BinaryReader As New BinaryReader(FS_XVTunerStreamRead)
            Dim FS_BinaryWriter As New BinaryWriter(FS_XVTunerStreamWrite)
            Dim FS_ReadBuffer(1) As Byte
            Dim lpCounter As Integer

            While FS_BinaryReader.Read(FS_ReadBuffer, 0, 1) > 0
                STFLogByte(lpCounter) = FS_ReadBuffer(0)
                lpCounter = (lpCounter + 1)
            End While

            FS_BinaryReader.Close()

            lpCounter = 0

            While (lpCounter < STFLogByte.Length)
                FS_BinaryWriter.Write(STFLogByte(lpCounter))
                lpCounter = (lpCounter + 1)
            End While

            FS_BinaryWriter.Close()

            ' Samples start at the beginning of each channel region.
            STFPosition = 0
            STFAddressArray(0) = 0
            STFAddressArray(1) = 2260
            STFAddressArray(2) = 122300
            STFAddressArray(3) = 242334
            STFAddressArray(4) = 362367
            STFAddressArray(5) = 482402
            STFAddressArray(6) = 602436
            STFAddressArray(7) = 722471
            STFAddressArray(8) = 842505
            STFAddressArray(9) = 962541
            STFAddressArray(10) = 1082576
            STFAddressArray(11) = 1202615
            STFAddressArray(12) = 1322658
            STFAddressArray(13) = 1442695
            STFAddressArray(14) = 1562734
            STFAddressArray(15) = 1802805
            STFAddressArray(16) = 1922840
            STFAddressArray(17) = 2042887
            STFAddressArray(18) = 2162933
            STFAddressArray(19) = 2282973
            STFAddressArray(20) = 2403006
            STFAddressArray(21) = 2523038
            STFAddressArray(22) = 2643069
            STFAddressArray(23) = 2763100
            STFAddressArray(24) = 2883131
            STFAddressArray(25) = 3003162
            STFAddressArray(26) = 3123193
            STFAddressArray(27) = 3243224
            STFAddressArray(28) = 3363255
            STFAddressArray(29) = 3483286

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Sub Log_STFAddress(ByVal Message As String)
        Static STF_LogInitialised As Boolean = False
        Static STF_LogLoaded As Boolean = False
        Dim ReceivedData As UInt16
        Dim ReceivedBytes(1) As Byte
        Dim Channel As Byte
        Dim STF_LogOffset As UInteger

        ' The template is loaded only once, on the first sample received. When it could not be
        ' loaded the channel offsets are not set, so no sample is stored. Each channel's region
        ' holds 120000 bytes (60000 samples); once it is full, later samples are not stored.
        If STF_LogInitialised = False Then
            STF_LogLoaded = Log_STFAddressInit()
            STF_LogInitialised = True
        End If
        If STF_LogLoaded = False Or STFPosition >= 120000 Then Return

        Try

            ' Channel n is read from the hex text at characters n*4 to n*4+3, so Message needs at
            ' least 120 characters. For example, "1A2B" is stored as 0x1A followed by 0x2B. If
            ' Message is shorter, the exception is logged after the earlier channels are written,
            ' and STFPosition is not advanced.
            Channel = 1
            Do Until Channel > 29
                ' Convert.ToByte with base 16 throws on non-hex characters; the Catch below logs
                ' this, and the sample is not counted.
                ReceivedBytes(0) = Convert.ToByte(Message.Substring(Channel * 4, 2), 16)
                ReceivedBytes(1) = Convert.ToByte(Message.Substring(Channel * 4 + 2, 2), 16)

                STF_LogOffset = STFAddressArray(Channel) + STFPosition
                STFLogByte(STF_LogOffset) = ReceivedBytes(0)
                STFLogByte(STF_LogOffset + 1) = ReceivedBytes(1)
                ' Integer division, so a channel that starts at an odd offset still gives each
                ' sample its own entry: 362367 \ 2 = 181183.
                ReceivedData = ReceivedBytes(0) * 256 + ReceivedBytes(1)
                ' Example: channel 1 at STFPosition 0 writes bytes 2260 and 2261, and its value
                ' goes to STFLog(2260 \ 2 + 1) = STFLog(1131).
                STFLog(STF_LogOffset \ 2 + 1) = ReceivedData

                Channel += 1

            Loop

            ' Each sample takes 2 bytes in every channel region. Example: channel 3 at STFPosition
            ' 4 writes to 242338 and 242339.
            STFPosition = STFPosition + 2

        Catch ex As Exception
            Log_Message("E     Log_RealtimeData Exception Error - " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the whole buffer, including every sample stored so far, from the start of the .stf
    ''' file without truncating it. Log_STFAddressInit appended a buffer-sized block to the same run
    ''' file, so this normally replaces those bytes in place. If no sample was ever logged, the file
    ''' is created with the buffer's current contents. No exception is caught here, so I/O errors
    ''' reach the caller.
    ''' </summary>
    Public Sub Log_STFClose()
        Dim lpCntr As Integer
        Dim FS_XVTunerStream As New FileStream(STFLogName, FileMode.OpenOrCreate, FileAccess.Write, FileShare.Read)
        Dim FS_BinaryWrite As New BinaryWriter(FS_XVTunerStream)

        Using FS_BinaryWrite
            While lpCntr < STFLogByte.Length
                FS_BinaryWrite.Write(STFLogByte(lpCntr))
                lpCntr += 1
            End While
            FS_BinaryWrite.Close()
        End Using

    End Sub

    ''' <summary>
    ''' When the RealtimeLogToFile setting is on, each call opens the file in append mode, writes
    ''' and closes it, so every line is on disk when the call returns. The Static Rewrite flag puts
    ''' the header row in once per process, before the first data line. The flag is cleared only
    ''' after the header is written, so a failure before that point makes the next call try the
    ''' header again.
    ''' </summary>
    Public Sub Log_RealtimeData(ByVal Message As String)
        Try
            If (My.Settings.RealtimeLogToFile = True) Then

                Static Rewrite As Boolean = True

                Dim LogMessageTimeStamp As New System.Text.StringBuilder
                LogMessageTimeStamp.Length = 0
                LogMessageTimeStamp.Capacity = 0
                ' A 24-hour time with milliseconds, for example 14:05:09.123; the date is carried
                ' only by the file name.
                LogMessageTimeStamp.Append(DateTime.Now.ToString("HH:mm:ss.fff"))
                Dim FS_XVTunerStream As New FileStream(RealTimeLogName, FileMode.Append, FileAccess.Write, FileShare.Read)
                Dim SW_StreamLog As New StreamWriter(FS_XVTunerStream)

                Using SW_StreamLog

                    If Rewrite = True Then
                        SW_StreamLog.WriteLine("Sample Time" + vbTab + _
                                             "Engine Revolutions" + vbTab + _
                                             "Engine RPM" + vbTab + _
                                             "Baro Pressure" + vbTab + _
                                             "Front Fuel" + vbTab + _
                                             "Rear Fuel" + vbTab + _
                                             "Front Spark" + vbTab + _
                                              "Rear Spark" + vbTab + _
                                             "Front Phase" + vbTab + _
                                             "Rear Phase" + vbTab + _
                                             "Throttle Position" + vbTab + _
                                             "Air Temp" + vbTab + _
                                             "Coolant Temp" + vbTab + _
                                             "Active Map" + vbTab + _
                                             "Gear Position" + vbTab + _
                                             "Pin 22 Status" + vbTab + _
                                             "Battery Voltage" + vbTab + _
                                             "Front Lambda" + vbTab + _
                                             "Rear Lambda" + vbTab + _
                                             "Front Lambda Correction" + vbTab + _
                                             "Rear Lambda Correction" + vbTab + _
                                             "Current CO Level" + vbTab + _
                                             "Current Injection Correction" + vbTab + _
                                             "Front Fuel Correction" + vbTab + _
                                             "Rear Fuel Correction" + vbTab + _
                                             "Front Spark Correction" + vbTab + _
                                             "Rear Spark Correction" + vbTab + _
                                             "Front Phase Correction" + vbTab + _
                                             "Rear Phase Correction" + vbTab + _
                                             "RPM 32 Breakpoint" + vbTab + _
                                             "TP 16 Breakpoint" + vbTab + _
                                             "RPM 16 Breakpoint" + vbTab + _
                                             "TP Delta Breakpoint")
                        Rewrite = False
                    End If

                    ' No separator is inserted between the timestamp and Message.
                    SW_StreamLog.WriteLine(LogMessageTimeStamp.ToString + Message)
                    SW_StreamLog.Close()
                End Using
            End If

        Catch ex As Exception
            Log_Message("E     Log_RealtimeData Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A value type with thirty UInteger fields, so assigning a Channels copies every field.
    ''' </summary>
    Public Structure Channels
        Dim EngineRPM As UInteger
        Dim ThrottlePos As UInteger
        Dim FrontFuel As UInteger
        Dim RearFuel As UInteger
        Dim FrontSpark As UInteger
        Dim RearSpark As UInteger
        Dim FrontPhase As UInteger
        Dim RearPhase As UInteger
        Dim FrontLambda As UInteger
        Dim RearLambda As UInteger
        Dim IntakeAirTemp As UInteger
        Dim EngineCoolantTemp As UInteger
        Dim BaroPressure As UInteger
        Dim BatteryVoltage As UInteger
        Dim GearPosition As UInteger
        Dim ActiveMap As UInteger
        Dim WheelSpeed As UInteger
        Dim FrontLambdaCorrection As UInteger
        Dim RearLambdaCorrection As UInteger
        Dim EngineRevCount As UInteger
        Dim LapCount As UInteger
        Dim LapTime As UInteger
        Dim Spare1 As UInteger
        Dim Spare2 As UInteger
        Dim Spare3 As UInteger
        Dim Spare4 As UInteger
        Dim Spare5 As UInteger
        Dim Spare6 As UInteger
        Dim Spare7 As UInteger
        Dim Spare8 As UInteger
    End Structure


End Module
