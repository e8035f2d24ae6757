Imports System.IO

Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Settings Page "

    ''' <summary>
    ''' Reads the newest version from the update location in the settings and tells the user
    ''' whether this version is up to date.
    ''' </summary>
    Private Sub ST_CheckForUpdate_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST_CheckForUpdate_Button.Click
        Dim NewestVersion As String
        Try
            Using Client As New System.Net.WebClient
                NewestVersion = Client.DownloadString(My.Settings.UpdateLocation).Trim
            End Using
            If New Version(NewestVersion) > New Version(BP_SoftwareVersion) Then
                ConfirmWindow_WarningText = "A Newer Version Of XV Tuner Is Available" & vbNewLine & "Installed Version " & BP_SoftwareVersion & vbNewLine & "Newest Version " & NewestVersion
            Else
                ConfirmWindow_WarningText = "XV Tuner Is Up To Date" & vbNewLine & "Version " & BP_SoftwareVersion
            End If
        Catch ex As Exception
            Log_Message("E    ST_CheckForUpdate_Button_Click Exception Error - " & ex.ToString)
            ConfirmWindow_WarningText = "Check For Update Failed" & vbNewLine & "The Update Location Could Not Be Read"
        End Try
        ConfirmWindow_OKText = "OK"
        ConfirmWindow_CancelText = ""
        Confirmation.ShowDialog()
    End Sub

#End Region

#Region " Methods - Upload Steps "

    ''' <summary>
    ''' Puts the cable back at the diagnostic speed and gives the page back to the user.
    ''' </summary>
    Private Sub MU_Upload_Finish()
        Try
            CableSetup(19200, True)
            MU_VerifyMap_Button.Enabled = True
            BP_PageJumps_Enabled()
            Com_Timer.Enabled = True
        Catch ex As Exception
            Log_Message("E      MU_Upload_Finish Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the sync byte 0x55 until the boot loader echoes it, while the user cycles the key.
    ''' </summary>
    Private Function AutoBaud() As Boolean
        Try
            MU_SendByte = "55"
            MU_AutoBaudTries = 0
            While MU_AutoBaudTries < 100
                MU_AutoBaudTries += 1
                MU_Echo = CommandHex(MU_SendByte, True, True, True, MU_ReadDelay)
                If MU_Echo.EndsWith(MU_SendByte) Then Return True
                Application.DoEvents()
            End While
            Return False
        Catch ex As Exception
            Log_Message("E      AutoBaud Exception Error - " & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the kernel's length (high byte first) and then the kernel, one byte at a time. Every
    ''' byte must come back as its echo.
    ''' </summary>
    Private Function UploadKernel() As Boolean
        Dim Kernel() As Byte
        Dim SendData As New List(Of Byte)
        Try
            Kernel = File.ReadAllBytes(Software_Path & Required_Resources & "Kernel.bin")
            SendData.Add(CByte(Kernel.Length >> 8))
            SendData.Add(CByte(Kernel.Length And &HFF))
            SendData.AddRange(Kernel)

            MU_Upload_ProgressBar.Value = 0
            MU_Upload_ProgressBar.Maximum = SendData.Count
            MU_EchoError = False
            For Each KernelByte As Byte In SendData
                MU_SendByte = KernelByte.ToString("X2")
                MU_Echo = CommandHex(MU_SendByte, True, True, True, MU_ReadDelay)
                If Not MU_Echo = MU_SendByte Then
                    MU_EchoError = True
                    Log_Message("E      UploadKernel - Echo Error Sent " & MU_SendByte & " Received " & MU_Echo)
                    Exit For
                End If
                MU_Upload_ProgressBar.Value += 1
            Next
            MU_Upload_ProgressBar.Value = 0
            Return Not MU_EchoError
        Catch ex As Exception
            Log_Message("E      UploadKernel Exception Error - " & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends one kernel packet (given as hex) and waits for its ACK (06) in steps of MU_ReadDelay
    ''' ms, at most 250 steps.
    ''' </summary>
    Private Function MU_SendPacket(ByVal HexPacket As String) As Boolean
        CommandHex(HexPacket, False, True, True, 0)
        MU_SendWait = 0
        MU_Echo = ""
        While MU_Echo = "" And MU_SendWait < 250
            Sleep(MU_ReadDelay)
            MU_Echo = ReadFromDevice(True)
            MU_SendWait += 1
        End While
        Return MU_Echo = "06"
    End Function

    ''' <summary>
    ''' Asks the kernel to erase the flash.
    ''' </summary>
    Private Function StartFlash() As Boolean
        Try
            Return MU_SendPacket("45256A")
        Catch ex As Exception
            Log_Message("E      StartFlash Exception Error - " & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends each line of MU_MapBuffer as a P% packet: address, 32 data bytes and the line's own
    ''' "5025" checksum.
    ''' </summary>
    Private Function UploadMap() As Boolean
        Dim Lines() As String
        Try
            Lines = MU_MapBuffer.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            MU_Upload_ProgressBar.Value = 0
            MU_Upload_ProgressBar.Maximum = Lines.Length
            For MU_LineNumber = 0 To Lines.Length - 1
                If Not MU_SendPacket("5025" & Lines(MU_LineNumber)) Then
                    Log_Message("E      UploadMap - Line " & (MU_LineNumber + 1) & " Not Acknowledged")
                    Return False
                End If
                MU_Upload_ProgressBar.Value = MU_LineNumber + 1
                Application.DoEvents()
            Next
            Return True
        Catch ex As Exception
            Log_Message("E      UploadMap Exception Error - " & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Tells the kernel the map is complete.
    ''' </summary>
    Private Function FinalizeUpload() As Boolean
        Try
            Return MU_SendPacket("46256B")
        Catch ex As Exception
            Log_Message("E      FinalizeUpload Exception Error - " & ex.ToString)
            Return False
        End Try
    End Function

#End Region

#Region " Methods - Binary Map "

    ''' <summary>
    ''' Reads a binary map (bytes from address 0, as Read Map From ECU writes it) into MU_MapBuffer
    ''' as 32-byte lines: address, data and the "5025"-prefixed byte-add checksum. All-FF lines are
    ''' left out, as CheckFile_S19 does.
    ''' </summary>
    Public Function CheckFile_Bin(ByRef FileName As String) As Boolean
        Dim Data() As Byte
        Dim Line As String
        Dim Buffer As New System.Text.StringBuilder
        Try
            MU_BinFileName = FileName
            MU_MapBuffer = ""
            Data = File.ReadAllBytes(FileName)
            For Address As Integer = 0 To Data.Length - 1 Step 32
                Line = BitConverter.ToString(Data, Address, Math.Min(32, Data.Length - Address)).Replace("-", "").PadRight(64, "F"c)
                If Not Line = New String("F"c, 64) Then
                    Line = Address.ToString("X8") & Line
                    Buffer.Append(Line & CheckSum_ByteAdd_Value("5025" & Line) & vbCrLf)
                End If
            Next
            MU_MapBuffer = Buffer.ToString
            Return True
        Catch ex As Exception
            Log_Message("E      CheckFile_Bin Exception Error - " & ex.ToString)
            Return False
        End Try
    End Function

#End Region

End Class
