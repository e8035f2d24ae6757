Imports FTD2XX_NET

''' <summary>
''' The USB cable to the ECU, through FTDI's managed D2XX API. Text and bytes map one to one
''' (character codes 0-255), never through a text encoding.
''' </summary>
Module InterfaceCable

    Private FTDevice As New FTDI
    ''' <summary>
    ''' Set by Communications.ECU_Connected and ECU_NotConnected.
    ''' </summary>
    Public ConnectStatus As Boolean = False
    Public FT_Serial_Number As String = ""

    ''' <summary>
    ''' True while the cable is open and the ECU has answered the handshake.
    ''' </summary>
    Public ReadOnly Property CableStatus As Boolean
        Get
            Return FTDevice.IsOpen And ConnectStatus
        End Get
    End Property

    ''' <summary>
    ''' Opens the first device at 19200 8N1 and keeps its serial number. False when no device is
    ''' found.
    ''' </summary>
    Public Function CableCheck() As Boolean

        Dim DeviceCount As UInt32 = 0
        Try
            If FTDevice.IsOpen Then FTDevice.Close()
            If FTDevice.GetNumberOfDevices(DeviceCount) <> FTDI.FT_STATUS.FT_OK Or DeviceCount = 0 Then Return False
            If FTDevice.OpenByIndex(0) <> FTDI.FT_STATUS.FT_OK Then Return False
            FTDevice.GetSerialNumber(FT_Serial_Number)
            Return CableSetup(19200, True)
        Catch ex As Exception
            Log_Message("E     CableCheck Exception Error - " & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sets the baud rate, 8N1 and the timeouts. Reset also empties both directions.
    ''' </summary>
    Public Function CableSetup(ByVal Baud As Integer, ByVal Reset As Boolean) As Boolean

        Try
            If FTDevice.SetBaudRate(CUInt(Baud)) <> FTDI.FT_STATUS.FT_OK Then Return False
            If FTDevice.SetDataCharacteristics(FTDI.FT_DATA_BITS.FT_BITS_8, FTDI.FT_STOP_BITS.FT_STOP_BITS_1, FTDI.FT_PARITY.FT_PARITY_NONE) <> FTDI.FT_STATUS.FT_OK Then Return False
            If FTDevice.SetTimeouts(500, 500) <> FTDI.FT_STATUS.FT_OK Then Return False
            If Reset Then
                If FTDevice.Purge(FTDI.FT_PURGE.FT_PURGE_RX Or FTDI.FT_PURGE.FT_PURGE_TX) <> FTDI.FT_STATUS.FT_OK Then Return False
            End If
            Return True
        Catch ex As Exception
            Log_Message("E     CableSetup Exception Error - " & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends Command as one write. With ReadReply, unread input is dropped first and whatever
    ''' arrives within ReplyDelay ms is returned; "" when nothing came.
    ''' </summary>
    Public Function CommandASCII(ByVal Command As String, ByVal ReadReply As Boolean, ByVal ReplyAsHex As Boolean, ByVal ReplyDelay As Integer) As String

        Return SendCommand(Command, ReadReply, ReadReply, ReplyAsHex, ReplyDelay)

    End Function

    ''' <summary>
    ''' As CommandASCII, with the command given as hex. Purge drops unread input before the write
    ''' even without ReadReply.
    ''' </summary>
    Public Function CommandHex(ByVal HexCommand As String, ByVal ReadReply As Boolean, ByVal Purge As Boolean, ByVal ReplyAsHex As Boolean, ByVal ReplyDelay As Integer) As String

        Return SendCommand(HexToAscii(HexCommand), ReadReply, ReadReply Or Purge, ReplyAsHex, ReplyDelay)

    End Function

    Private Function SendCommand(ByVal Command As String, ByVal ReadReply As Boolean, ByVal Discard As Boolean, ByVal ReplyAsHex As Boolean, ByVal ReplyDelay As Integer) As String

        Dim Data(Command.Length - 1) As Byte
        Dim Written As UInt32 = 0
        Try
            If Discard Then
                If FTDevice.Purge(FTDI.FT_PURGE.FT_PURGE_RX) <> FTDI.FT_STATUS.FT_OK Then
                    CableLost("Purge Failed")
                    Return ""
                End If
            End If
            For i = 0 To Command.Length - 1
                Data(i) = CByte(AscW(Command(i)))
            Next
            If FTDevice.Write(Data, Data.Length, Written) <> FTDI.FT_STATUS.FT_OK Then
                CableLost("Write Failed")
                Return ""
            End If
            If ReadReply Then
                System.Threading.Thread.Sleep(ReplyDelay)
                Return ReadFromDevice(ReplyAsHex)
            End If
            Return ""
        Catch ex As Exception
            Log_Message("E     SendCommand Exception Error - " & ex.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Returns everything waiting on the cable, as text or as hex; "" when nothing is waiting.
    ''' </summary>
    Public Function ReadFromDevice(ByVal AsHex As Boolean) As String

        Dim Available As UInt32 = 0
        Dim Count As UInt32 = 0
        Dim Reply As New System.Text.StringBuilder
        Try
            If FTDevice.GetRxBytesAvailable(Available) <> FTDI.FT_STATUS.FT_OK Then
                CableLost("Read Failed")
                Return ""
            End If
            If Available = 0 Then Return ""
            Dim Data(Available - 1) As Byte
            If FTDevice.Read(Data, Available, Count) <> FTDI.FT_STATUS.FT_OK Then
                CableLost("Read Failed")
                Return ""
            End If
            For i = 0 To CInt(Count) - 1
                Reply.Append(ChrW(Data(i)))
            Next
            If AsHex Then Return AsciiToHex(Reply.ToString)
            Return Reply.ToString
        Catch ex As Exception
            Log_Message("E     ReadFromDevice Exception Error - " & ex.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' The driver reported a failure, so the cable is gone: close it and let the timer look for
    ''' it again.
    ''' </summary>
    Private Sub CableLost(ByVal Reason As String)

        FTDevice.Close()
        Communications.ECU_NotConnected(Reason)

    End Sub

    ''' <summary>
    ''' "3A3F" gives ":?".
    ''' </summary>
    Public Function HexToAscii(ByVal HexText As String) As String

        Dim Text As New System.Text.StringBuilder
        For i = 0 To HexText.Length - 2 Step 2
            Text.Append(ChrW(Convert.ToByte(HexText.Substring(i, 2), 16)))
        Next
        Return Text.ToString

    End Function

    ''' <summary>
    ''' ":?" gives "3A3F".
    ''' </summary>
    Public Function AsciiToHex(ByVal Text As String) As String

        Dim HexText As New System.Text.StringBuilder
        For Each c As Char In Text
            HexText.Append(AscW(c).ToString("X2"))
        Next
        Return HexText.ToString

    End Function

    ''' <summary>
    ''' Two hex digits of the byte sum mod 256: "3A3F" gives "79".
    ''' </summary>
    Public Function CheckSum_ByteAdd_Value(ByVal HexText As String) As String

        Return (ByteSum(HexText) Mod 256).ToString("X2")

    End Function

    ''' <summary>
    ''' 255 minus the byte sum mod 256, the S-record checksum.
    ''' </summary>
    Public Function CheckSum_Complement_Value(ByVal HexText As String) As String

        Return (255 - ByteSum(HexText) Mod 256).ToString("X2")

    End Function

    Private Function ByteSum(ByVal HexText As String) As Integer

        Dim Sum As Integer = 0
        For i = 0 To HexText.Length - 2 Step 2
            Sum += Convert.ToByte(HexText.Substring(i, 2), 16)
        Next
        Return Sum

    End Function

End Module
