' Stand-in for the bike's ECU at the far end of the stand-in cable (FTDI.vb), not a real ECU.
' Memory comes from the image file named by XVTUNER_ECU, read when the cable is opened; unset
' memory reads FF, and changes live in memory only. At 9600 baud it is in boot mode (sync,
' kernel upload, kernel packets E% P% F%); at any other rate in diagnostic mode (:? :D :R :W :T).
Imports System.Collections.Generic

Namespace FTD2XX_NET

    Public NotInheritable Class EcuStandIn

        Private Const ACK As Byte = &H6
        Private Const NAK As Byte = &H15

        Private Shared Memory As New Dictionary(Of Integer, Byte)
        Private Shared ID As String = ""
        Friend Shared Serial As String = ""
        ''' <summary>
        ''' What the ECU has sent and the host has not read yet.
        ''' </summary>
        Friend Shared Output As New Queue(Of Byte)

        Private Shared Streaming As Boolean
        Private Shared AfterConnect As Boolean
        Private Shared BootMode As Boolean
        ' Boot steps: 0 wait for sync, 1 synced, 2 length high byte seen, 3 kernel bytes, 4 kernel
        ' runs, 5 kernel stopped.
        Private Shared BootStep As Integer
        Private Shared KernelLeft As Integer
        Private Shared Erased As Boolean
        Private Shared Packet As New List(Of Byte)

        ''' <summary>
        ''' Reads count bytes of ECU memory, for tests.
        ''' </summary>
        Public Shared Function Peek(ByVal address As Integer, ByVal count As Integer) As Byte()
            Dim Data(count - 1) As Byte
            For i = 0 To count - 1
                Data(i) = GetByte(address + i)
            Next
            Return Data
        End Function

        Friend Shared Function Present() As Boolean
            Dim Image As String = Environment.GetEnvironmentVariable("XVTUNER_ECU")
            Return Not String.IsNullOrEmpty(Image) AndAlso System.IO.File.Exists(Image)
        End Function

        ''' <summary>
        ''' Loads the image: # comments, ID, SERIAL and lines "AAAAAA HEX...".
        ''' </summary>
        Friend Shared Sub Open()
            Memory.Clear()
            ID = ""
            Serial = ""
            For Each Line In System.IO.File.ReadAllLines(Environment.GetEnvironmentVariable("XVTUNER_ECU"))
                Line = Line.Trim
                If Line = "" Or Line.StartsWith("#") Then Continue For
                If Line.StartsWith("ID ") Then
                    ID = Line.Substring(3).Trim
                ElseIf Line.StartsWith("SERIAL ") Then
                    Serial = Line.Substring(7).Trim
                Else
                    Dim Fields() As String = Line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    PutHex(Convert.ToInt32(Fields(0), 16), String.Join("", Fields, 1, Fields.Length - 1))
                End If
            Next
            SetBaud(19200)
        End Sub

        ''' <summary>
        ''' 9600 baud puts the ECU in boot mode; any other rate gives a fresh diagnostic mode.
        ''' </summary>
        Friend Shared Sub SetBaud(ByVal Baud As UInt32)
            BootMode = (Baud = 9600)
            Output.Clear()
            Streaming = False
            AfterConnect = False
            BootStep = 0
            Erased = False
            Packet.Clear()
        End Sub

        ''' <summary>
        ''' Called on every host read: while streaming, one realtime frame is sent.
        ''' </summary>
        Friend Shared Sub HostReads()
            If Streaming Then Send(":" & GetHex(&HFFFF00, 44) & vbCr)
        End Sub

        Friend Shared Sub Receive(ByVal Data As Byte(), ByVal Count As Integer)
            If BootMode Then
                For i = 0 To Count - 1
                    BootByte(Data(i))
                Next
            Else
                Dim Command As New System.Text.StringBuilder
                For i = 0 To Count - 1
                    Command.Append(ChrW(Data(i)))
                Next
                Diagnostic(Command.ToString)
            End If
        End Sub

        ''' <summary>
        ''' One host write is one command.
        ''' </summary>
        Private Shared Sub Diagnostic(ByVal Command As String)
            Dim WasConnect As Boolean = AfterConnect
            AfterConnect = False
            If Command.StartsWith(":?") Then
                Streaming = False
                AfterConnect = True
                Send(":OK!" & vbCr)
            ElseIf Command.StartsWith(":D") Then
                Send(":OK!" & ID & vbCr)
            ElseIf Command.StartsWith(":R") Then
                Send(":OK!" & GetHex(Convert.ToInt32(Command.Substring(2, 8), 16), Convert.ToInt32(Command.Substring(10, 2), 16)) & vbCr)
            ElseIf Command.StartsWith(":W") Then
                Dim Address As Integer = Convert.ToInt32(Command.Substring(2, 8), 16)
                Dim Count As Integer = Convert.ToInt32(Command.Substring(10, 2), 16)
                PutHex(Address, Command.Substring(12, Count * 2))
                ' Clear Faults: a one-byte write at 020000 straight after :? also clears the fault
                ' bytes.
                If WasConnect And Address = &H20000 And Count = 1 Then PutHex(&H20008, "00000000000000")
                Send(":OK!" & vbCr)
            ElseIf Command.StartsWith(":T") Then
                Send(":OK!" & vbCr)
                Streaming = True
            End If
        End Sub

        Private Shared Sub BootByte(ByVal Value As Byte)
            Select Case BootStep
                Case 0
                    If Value = &H55 Then
                        Output.Enqueue(Value)
                        BootStep = 1
                    End If
                Case 1
                    ' More sync bytes may come before the kernel length.
                    Output.Enqueue(Value)
                    If Value <> &H55 Then
                        KernelLeft = Value * 256
                        BootStep = 2
                    End If
                Case 2
                    Output.Enqueue(Value)
                    KernelLeft += Value
                    BootStep = If(KernelLeft = 0, 4, 3)
                Case 3
                    Output.Enqueue(Value)
                    KernelLeft -= 1
                    If KernelLeft = 0 Then BootStep = 4
                Case 4
                    Packet.Add(Value)
                    KernelPacket()
            End Select
        End Sub

        ''' <summary>
        ''' Acts on the packet once it is complete: two command bytes, payload, byte-sum checksum.
        ''' </summary>
        Private Shared Sub KernelPacket()
            If Packet.Count < 2 Then Return
            Dim Length As Integer
            Select Case ChrW(Packet(0)) & ChrW(Packet(1))
                Case "E%", "F%"
                    Length = 3
                Case "P%"
                    Length = 39
                Case Else
                    Packet.Clear()
                    Output.Enqueue(NAK)
                    Return
            End Select
            If Packet.Count < Length Then Return

            Dim Sum As Integer = 0
            For i = 0 To Length - 2
                Sum += Packet(i)
            Next
            Dim Good As Boolean = (Sum Mod 256 = Packet(Length - 1))
            If Good Then
                Select Case Packet(0)
                    Case AscW("E"c)
                        Dim Flash As New List(Of Integer)
                        For Each Address In Memory.Keys
                            If Address >= 0 And Address <= &H1FFFF Then Flash.Add(Address)
                        Next
                        For Each Address In Flash
                            Memory.Remove(Address)
                        Next
                        Erased = True
                    Case AscW("P"c)
                        If Erased Then
                            Dim Address As Integer = (CInt(Packet(2)) << 24) Or (CInt(Packet(3)) << 16) Or (CInt(Packet(4)) << 8) Or Packet(5)
                            For i = 0 To 31
                                Memory(Address + i) = Packet(6 + i)
                            Next
                        Else
                            Good = False
                        End If
                    Case AscW("F"c)
                        BootStep = 5
                End Select
            End If
            Packet.Clear()
            Output.Enqueue(If(Good, ACK, NAK))
        End Sub

        Private Shared Sub Send(ByVal Text As String)
            For Each c As Char In Text
                Output.Enqueue(CByte(AscW(c)))
            Next
        End Sub

        Private Shared Function GetByte(ByVal Address As Integer) As Byte
            Dim Value As Byte
            If Memory.TryGetValue(Address, Value) Then Return Value
            Return &HFF
        End Function

        Private Shared Function GetHex(ByVal Address As Integer, ByVal Count As Integer) As String
            Dim HexText As New System.Text.StringBuilder
            For i = 0 To Count - 1
                HexText.Append(GetByte(Address + i).ToString("X2"))
            Next
            Return HexText.ToString
        End Function

        Private Shared Sub PutHex(ByVal Address As Integer, ByVal HexText As String)
            For i = 0 To HexText.Length \ 2 - 1
                Memory(Address + i) = Convert.ToByte(HexText.Substring(i * 2, 2), 16)
            Next
        End Sub

    End Class

End Namespace
