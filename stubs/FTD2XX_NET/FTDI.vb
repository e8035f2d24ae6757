' Stand-in for FTDI's managed D2XX wrapper (FTD2XX_NET.FTDI), not the real driver. It has only
' the members XV Tuner's InterfaceCable calls, named as the documented API names them. The
' device at its far end is the ECU stand-in (EcuStandIn.vb): the cable is present while the
' environment variable XVTUNER_ECU names an image file that exists, and every call fails once
' that file is gone.
Namespace FTD2XX_NET

    ''' <summary>
    ''' Every call except GetNumberOfDevices, OpenByIndex and Close goes through Check, so it fails
    ''' until OpenByIndex has loaded the image. Written bytes go straight to the ECU's parser, and
    ''' reads drain its Output queue.
    ''' </summary>
    Public Class FTDI

        Public Enum FT_STATUS
            FT_OK = 0
            FT_DEVICE_NOT_FOUND = 2
            FT_DEVICE_NOT_OPENED = 3
            FT_IO_ERROR = 4
        End Enum

        Public Class FT_DATA_BITS
            Public Const FT_BITS_8 As Byte = 8
        End Class

        Public Class FT_STOP_BITS
            Public Const FT_STOP_BITS_1 As Byte = 0
        End Class

        Public Class FT_PARITY
            Public Const FT_PARITY_NONE As Byte = 0
        End Class

        Public Class FT_PURGE
            Public Const FT_PURGE_RX As Byte = 1
            Public Const FT_PURGE_TX As Byte = 2
        End Class

        Private Opened As Boolean

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return Opened
            End Get
        End Property

        Private Function Check() As FT_STATUS
            If Not Opened Then Return FT_STATUS.FT_DEVICE_NOT_OPENED
            If Not EcuStandIn.Present Then Return FT_STATUS.FT_IO_ERROR
            Return FT_STATUS.FT_OK
        End Function

        Public Function GetNumberOfDevices(ByRef devcount As UInt32) As FT_STATUS
            devcount = If(EcuStandIn.Present, 1UI, 0UI)
            Return FT_STATUS.FT_OK
        End Function

        Public Function OpenByIndex(ByVal index As UInt32) As FT_STATUS
            If index <> 0 Or Not EcuStandIn.Present Then Return FT_STATUS.FT_DEVICE_NOT_FOUND
            EcuStandIn.Open()
            Opened = True
            Return FT_STATUS.FT_OK
        End Function

        Public Function GetSerialNumber(ByRef SerialNumber As String) As FT_STATUS
            Dim Status As FT_STATUS = Check()
            If Status = FT_STATUS.FT_OK Then SerialNumber = EcuStandIn.Serial
            Return Status
        End Function

        Public Function SetBaudRate(ByVal BaudRate As UInt32) As FT_STATUS
            Dim Status As FT_STATUS = Check()
            If Status = FT_STATUS.FT_OK Then EcuStandIn.SetBaud(BaudRate)
            Return Status
        End Function

        Public Function SetDataCharacteristics(ByVal DataBits As Byte, ByVal StopBits As Byte, ByVal Parity As Byte) As FT_STATUS
            Return Check()
        End Function

        ''' <summary>
        ''' The timeouts are ignored here, unlike the real driver, which applies them to Read and
        ''' Write.
        ''' </summary>
        Public Function SetTimeouts(ByVal ReadTimeout As UInt32, ByVal WriteTimeout As UInt32) As FT_STATUS
            Return Check()
        End Function

        Public Function Purge(ByVal purgemask As UInt32) As FT_STATUS
            Dim Status As FT_STATUS = Check()
            If Status = FT_STATUS.FT_OK And (purgemask And FT_PURGE.FT_PURGE_RX) <> 0 Then EcuStandIn.Output.Clear()
            Return Status
        End Function

        Public Function Write(ByVal dataBuffer As Byte(), ByVal numBytesToWrite As Int32, ByRef numBytesWritten As UInt32) As FT_STATUS
            numBytesWritten = 0
            Dim Status As FT_STATUS = Check()
            If Status <> FT_STATUS.FT_OK Then Return Status
            EcuStandIn.Receive(dataBuffer, numBytesToWrite)
            numBytesWritten = CUInt(numBytesToWrite)
            Return FT_STATUS.FT_OK
        End Function

        ''' <summary>
        ''' While the ECU streams, every call adds one realtime frame to the queue first.
        ''' </summary>
        Public Function GetRxBytesAvailable(ByRef RxQueue As UInt32) As FT_STATUS
            RxQueue = 0
            Dim Status As FT_STATUS = Check()
            If Status <> FT_STATUS.FT_OK Then Return Status
            EcuStandIn.HostReads()
            RxQueue = CUInt(EcuStandIn.Output.Count)
            Return FT_STATUS.FT_OK
        End Function

        Public Function Read(ByVal dataBuffer As Byte(), ByVal numBytesToRead As UInt32, ByRef numBytesRead As UInt32) As FT_STATUS
            numBytesRead = 0
            Dim Status As FT_STATUS = Check()
            If Status <> FT_STATUS.FT_OK Then Return Status
            ' This returns at once with whatever is queued, possibly nothing, whereas the real
            ' Read waits until the requested count arrives or the read timeout passes.
            While numBytesRead < numBytesToRead And EcuStandIn.Output.Count > 0
                dataBuffer(numBytesRead) = EcuStandIn.Output.Dequeue()
                numBytesRead += 1UI
            End While
            Return FT_STATUS.FT_OK
        End Function

        Public Function Close() As FT_STATUS
            Opened = False
            Return FT_STATUS.FT_OK
        End Function

    End Class

End Namespace
