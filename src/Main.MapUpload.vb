' Drives the map page of the main form: it lists map files from the maps folder, checks a chosen
' file, uploads it to the ECU, and reads the ECU back into a .bin file. Verifying runs CheckFile,
' whose reader for .map, .s19, .bin or .cmap fills the shared MU_MapBuffer with 74-char lines of
' address, data and checksum; CheckFile_MU_MapBuffer then checks that buffer again. The upload
' button is enabled only after that check and CableSetup both succeed. An upload then runs
' AutoBaud, kernel upload, erase, map upload and finalize in that order, stopping at the first
' failure. While reading or uploading, page jumps and Com_Timer are switched off, and
' Application.DoEvents keeps the form repainting.
Imports System.IO

Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Map Upload Form Code "

#Region " Methods "

    ''' <summary>
    ''' Shows a status line in the upload info box. With ClearText the line replaces the old text;
    ''' without it, the line is added under it. DoEvents lets the box repaint between the blocking
    ''' steps of a check or upload.
    ''' </summary>
    Private Sub MU_UpdateUploadInfo(ByVal Data As String, Optional ByVal ClearText As Boolean = True)
        Try
            If ClearText Then MU_UploadInfo_Text.Text = ""
            MU_UploadInfo_Text.Text += Data & vbNewLine
            Application.DoEvents()
        Catch ex As Exception
            ' Errors are only logged, so a failed status update never stops the caller.
            Log_Message("E    MU_UpdateUploadInfo Exception Error - " & ex.ToString)
        End Try

    End Sub

#End Region

#Region " Form Controls - Map Upload "

#Region " Verify Map Button "

    ''' <summary>
    ''' Checks the selected map file and, if it passes, opens the cable at 9600 baud and enables the
    ''' upload button. MU_MapBuffer, filled by CheckFile, is the data MapUploader_Upload later
    ''' sends.
    ''' </summary>
    Private Sub MU_VerifyMap_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MU_VerifyMap_Button.Click
        Try

            '' JUST IN CASE ..
            MU_UploadMap_Button.Enabled = False

            ' An empty selection means the user has not picked an item from the map list yet.
            If Not MU_CurrentMap_Selected = "" Then

                ' Com_Timer stays off for the file check and cable setup, and is turned back on
                ' once this handler ends without an exception.
                Com_Timer.Enabled = False

                MU_UpdateUploadInfo("Checking Map File", True)

                ' The full path is kept in MU_FileName, and the extension of the selected name
                ' decides which reader CheckFile uses.
                MU_FileName = MyDoc_Directory & Required_Maps & MU_CurrentMap_Selected
                If CheckFile(MU_FileName) Then

                    MU_UpdateUploadInfo("Ready To Load " & MU_CurrentMap_Selected & " To The ECU", False)

                    ' The upload button is enabled only when CableSetup reports success. A failure
                    ' is logged, and the button stays disabled from the start of this handler.
                    If CableSetup(9600, True) Then
                        MU_UploadMap_Button.Enabled = True
                    Else
                        Log_Message("E      MU_VerifyMap_Button_Click - CableSetup(9600) Failed")
                    End If
                Else

                    MU_UpdateUploadInfo("ERROR.. File Corrupt", True)
                    Log_Message("E      FILE CORRUPT ..")

                End If
            Else
                MU_UpdateUploadInfo("Please Select A Map File First", True)
            End If

            Com_Timer.Enabled = True

        Catch ex As Exception
            Log_Message("E     MU_VerifyMap_Button_Click Exception Error - " & ex.ToString)
            ' On an exception, MU_Upload_Finish runs in place of the normal ending, so Com_Timer
            ' is not switched back on here.
            MU_Upload_Finish()
        End Try
    End Sub

#End Region

#Region " Upload Map Button "

    ''' <summary>
    ''' Runs the upload after an optional low-battery prompt. MU_Upload_Start locks the page,
    ''' MapUploader_Upload does the work, and MU_Upload_Finish runs afterwards whether or not the
    ''' upload succeeded.
    ''' </summary>
    Private Sub MU_UploadMap_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MU_UploadMap_Button.Click
        Try
            Dim Proceed As Boolean = False

            ' A voltage above 10.0 passes without a prompt, and so does a reading of exactly 0.
            ' Any other value, such as 9.5, shows the warning dialog.
            If Realtime.BatteryVoltage > 10.0 Or Realtime.BatteryVoltage = 0 Then
                Proceed = True
            Else
                ConfirmWindow_WarningText = "Battery Voltage Is Under 10v" & vbNewLine & _
                                            "Recommend You Connect Battery Charger Before Uploading"
                ' The button captions are swapped: the OK button reads "Cancel Upload" and the
                ' Cancel button reads "Proceed With Upload". That is why a Cancel result below
                ' means go ahead.
                ConfirmWindow_OKText = "Cancel Upload"
                ConfirmWindow_CancelText = "Proceed With Upload"
                Confirmation.ShowDialog()

                If Confirmation.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    Proceed = True
                Else
                    Proceed = False
                End If

            End If

            ' If the user chose not to proceed, nothing is locked, so MU_Upload_Finish is not
            ' needed on that path.
            If Proceed Then

                If MU_Upload_Start() Then
                    MapUploader_Upload()
                End If

                '' RE-ENABLE PAGE BUTTONS
                MU_Upload_Finish()

            End If
        Catch ex As Exception
            Log_Message("E     MU_UploadMap_Button_Click Exception Error - " & ex.ToString)
            MU_Upload_Finish()
        End Try
    End Sub

#End Region

#Region " Map List "

    ''' <summary>
    ''' Keeps the selected file name for the Verify handler, shows its parsed description, and
    ''' enables Verify. Upload stays disabled until a verify succeeds.
    ''' </summary>
    Private Sub MU_MapList_Text_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MU_MapList_Text.SelectedIndexChanged
        Try
            MU_CurrentMap_Selected = CStr(MU_MapList_Text.SelectedItem)
            MU_MapInfo_Text.Text = MU_ParseMapInfo(MU_CurrentMap_Selected)
            MU_VerifyMap_Button.Enabled = True
        Catch ex As Exception
            Log_Message("E     MU_MapList_Text_SelectedIndexChanged Exception Error - " & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Parse Map Info "

    ''' <summary>
    ''' Builds a label from the first two characters (the model code) and the first five (the
    ''' version). For example, "14123.map" gives "SXV 4.5 - 14123". Names with any other prefix,
    ''' including "Al", come back unchanged.
    ''' </summary>
    Private Function MU_ParseMapInfo(ByVal Map As String) As String
        Dim ModelCode As String
        Dim MapVersion As String
        Try

            ModelCode = Microsoft.VisualBasic.Left(Map, 2)
            MapVersion = Microsoft.VisualBasic.Left(Map, 5)

            Select Case ModelCode
                Case "14"
                    Return "SXV 4.5 - " & MapVersion
                Case "15"
                    Return "SXV 5.5 - " & MapVersion
                Case "24"
                    Return "RXV 4.5 - " & MapVersion
                Case "25"
                    Return "RXV 5.5 - " & MapVersion
                Case "Al"
                    Return Map
                Case Else
                    Return Map
            End Select

        Catch ex As Exception
            Log_Message("E     MU_ParseMapInfo Exception Error - " & ex.ToString)
            Return Map
        End Try

    End Function

#End Region

#Region " Start Upload Process "

    ''' <summary>
    ''' Locks the page before an upload by disabling page jumps, Com_Timer and the three map
    ''' buttons. It returns False only if one of these steps throws, and the caller then skips the
    ''' upload.
    ''' </summary>
    Private Function MU_Upload_Start() As Boolean

        Try
            BP_PageJumps_Disabled()

            Com_Timer.Enabled = False

            MU_ReadMap_Button.Enabled = False
            MU_VerifyMap_Button.Enabled = False
            MU_UploadMap_Button.Enabled = False

            Return True

        Catch ex As Exception
            Log_Message("E      MU_Upload_Start Exception Error - " & ex.ToString)
            Return False
        End Try

    End Function

#End Region

#End Region

#Region " Methods - Read Map "

    ''' <summary>
    ''' Reads the ECU into a .bin file named by the user. When the firmware reports "WRD", it only
    ''' shows "ECU Locked". Page jumps and Com_Timer are switched back on at the end on every path.
    ''' </summary>
    Private Sub MU_ReadMap_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MU_ReadMap_Button.Click

        Dim Status As String
        Dim ECUType As String = ""

        ' GetECUType is called before the firmware check, which reads
        ' Communications.Info.Firmware.
        GetECUType(ECUType)

        If Communications.Info.Firmware = "WRD" Then
            MU_ReadInfo_Text.Text = "ECU Locked"

        Else

            '' Get The Filename To Save The ECU Map As

            If Form_SaveAs.ShowDialog() = Windows.Forms.DialogResult.OK Then
                '' JUST IN CASE ..
                BP_PageJumps_Disabled()
                ' Com_Timer stays off for the whole read. The read calls ReadAddress in a tight
                ' loop.
                Com_Timer.Enabled = False
                MU_ReadMap_Button.Enabled = False
                MU_VerifyMap_Button.Enabled = False
                MU_UploadMap_Button.Enabled = False

                MU_Read_ProgressBar.Minimum = 0
                MU_Read_ProgressBar.Maximum = &H20001

                MU_ReadInfo_Text.Text = "Reading ECU"
                Try
                    ' The returned text ("Read Complete", "Read Failed" or "Exception Error") is
                    ' shown to the user as it is.
                    Status = ReadFromECU(Form_SaveAs.Value_TextBox.Text, MU_Read_ProgressBar.Value)
                Catch ex As Exception
                    Log_Message("E      MU_ReadMap_Button_Click Exception Error - " & ex.ToString)
                    Status = "Exception Error"
                End Try

                MU_ReadInfo_Text.Text = Status
            End If
        End If

        '' RE-ENABLE PAGE BUTTONS
        BP_PageJumps_Enabled()
        Com_Timer.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads ECU memory in blocks and writes each byte to a .bin file in the maps folder. ReadStart
    ''' and ReadEnd are parsed as hex, and BytesPerRead as decimal. With the defaults, the last
    ''' start address is 131072 - 32 + 1 = 131041. Reads start at 0, 32, ... up to 131040, so 4096
    ''' blocks give 131072 bytes. It returns a status string instead of throwing, and it updates
    ''' MU_Read_ProgressBar directly, one step per byte.
    ''' </summary>
    Public Function ReadFromECU(ByVal FileName As String,
                                Optional ByRef Progress As String = "0",
                                Optional ByVal ReadStart As String = "0",
                                Optional ByVal ReadEnd As String = "20000",
                                Optional ByVal BytesPerRead As String = "32") As String
        ' FileMode.Create replaces any existing file of that name. If the read fails part way, the
        ' bytes read so far remain in the file.
        Dim FS As New System.IO.FileStream(MyDoc_Directory & Required_Maps & FileName & ".bin", FileMode.Create)
        Dim BW As New System.IO.BinaryWriter(FS)
        Dim Status As String
        Dim Current As String
        Dim Reply_Byte As Byte
        Dim Reply_String As String
        Dim RamLoopMax As Long
        Dim Read As UInt32
        Dim ReadLength As Byte
        Dim ReadLoop As Integer
        Dim ReadFailedCount As UInt32

        Try
            '' SET READ INFO
            Read = Convert.ToUInt32(ReadStart, 16)
            RamLoopMax = Convert.ToUInt32(ReadEnd, 16) - Convert.ToUInt32(BytesPerRead)
            RamLoopMax += 1

            Reply_String = ""
            Reply_Byte = 0

            MU_Read_ProgressBar.Value = 0

            ' The loop ends when the address passes the last start address, or after three failed
            ' replies in a row.
            While (Read <= RamLoopMax) And (ReadFailedCount < 3)

                Current = UCase(Microsoft.VisualBasic.Hex(Read))
                Reply_String = ReadAddress(Current, BytesPerRead)

                ' ReadLength is a Byte, so a reply longer than 255 chars makes CByte throw, and
                ' the method returns "Exception Error".
                ReadLength = CByte(Reply_String.Length)

                '' WAS REPLY EXPEXTED ?

                If ReadLength = CDbl(BytesPerRead) * 2 Then

                    '' LOOP THROUGH REPLY , CONVERT 2 CHARS TO A BYTE , SAVE TO BIN FILE

                    For ReadLoop = 0 To ReadLength - 2 Step 2
                        ' Each pair of hex chars in the reply becomes one byte. For example, "3F"
                        ' is written as 0x3F.
                        Reply_Byte = Convert.ToByte(Reply_String.Substring(ReadLoop, 2), 16)
                        BW.Write(Reply_Byte)
                        MU_Read_ProgressBar.Value += 1
                    Next

                    '' RESET FAILED COUNT
                    ReadFailedCount = 0
                Else
                    '' JUMP BACK AND TRY TO READ AGAIN
                    '' INCREASE READ FAILED COUNT IF AFTER 3 LOOPS READ IS STILL FAILING .. 'CONNECTION LOST'
                    Reply_String = ""
                    ' The address is not advanced, so Continue While asks for the same block
                    ' again. Any good reply resets the count to zero.
                    ReadFailedCount += 1
                    Continue While
                End If

                '' LAST READ ?

                If Not Read = RamLoopMax Then

                    '' NO , INCREASE READ
                    Read += Convert.ToUInt32(BytesPerRead, 10)

                End If

                ' DoEvents lets the progress bar and status text repaint between blocks.
                Application.DoEvents()
            End While

            If ReadFailedCount < 3 Then
                '' READ COMPLETED
                Status = "Read Complete"
            Else
                '' READ FAILED
                Status = "Read Failed"
            End If

        Catch ex As Exception
            '' EXCEPTION ERROR
            Status = "Exception Error"

        End Try
        ' Closing the BinaryWriter also closes the FileStream under it. This runs after both a
        ' normal end and a caught exception.
        BW.Close()
        Return Status

    End Function

#End Region

#Region " Methods - Upload "

    ''' <summary>
    ''' Runs the upload steps in a fixed order. Each step must return True before the next one
    ''' starts. The first failure writes its message to the info box, logs it and returns False. The
    ''' text "Cycle Ignition Key" is shown before AutoBaud is called.
    ''' </summary>
    Private Function MapUploader_Upload() As Boolean
        Try
            If CableStatus Then
                ' MU_MapBuffer holds the lines left by the last successful CheckFile. It is empty
                ' if no file has been verified or the last check cleared it.
                If Not MU_MapBuffer = "" Then

                    MU_UpdateUploadInfo("Cycle Ignition Key To Start Upload", True)

                    If AutoBaud() Then
                        MU_UpdateUploadInfo("Uploading Micro Kernel", True)
                        Application.DoEvents()
                        If UploadKernel() Then
                            MU_UpdateUploadInfo("Erasing Flash Memory", True)
                            Application.DoEvents()
                            If StartFlash() Then
                                MU_UpdateUploadInfo("Uploading Map File", True)
                                Application.DoEvents()
                                If UploadMap() Then
                                    If FinalizeUpload() Then
                                        ' On success, the progress bar is reset and the text tells
                                        ' the user to cycle the key.
                                        MU_Upload_ProgressBar.Value = 0
                                        MU_UploadInfo_Text.Text = "Upload Successful .. Cycle Key To Reboot ECU"
                                    Else
                                        MU_UploadInfo_Text.Text = "ERROR - Finalize Failed"
                                        Log_Message("E      MapUploader_Upload - " & MU_UploadInfo_Text.Text)
                                        Return False
                                    End If
                                Else
                                    MU_UploadInfo_Text.Text = "ERROR - Upload Failed"
                                    Log_Message("E      UPLOAD FAILED ..")
                                    Return False
                                End If
                            Else
                                MU_UploadInfo_Text.Text = "ERROR - Erase Failed"
                                Log_Message("E      MapUploader_Upload - " & MU_UploadInfo_Text.Text)
                                Return False
                            End If
                        Else
                            MU_UploadInfo_Text.Text = "ERROR - Micro Kernel Failed"
                            Log_Message("E      MapUploader_Upload - " & MU_UploadInfo_Text.Text)
                            Return False
                        End If
                    Else
                        MU_UploadInfo_Text.Text = " Connection Failed, Ensure You Cycle ECU Power"
                        Log_Message("E      MapUploader_Upload - " & MU_UploadInfo_Text.Text)
                        Return False
                    End If
                Else
                    MU_UploadInfo_Text.Text = "ERROR - File Corrupt"
                    Log_Message("E      MapUploader_Upload - " & MU_UploadInfo_Text.Text)
                    Return False
                End If
            Else
                MU_UploadInfo_Text.Text = "ERROR - Cable Connection Failed"
                Log_Message("E      MapUploader_Upload - " & MU_UploadInfo_Text.Text)
                Return False
            End If
            Return True
        Catch ex As Exception
            Log_Message("E      MapUploader_Upload Exception Error - " & ex.ToString)
            Return False
        End Try

    End Function

#End Region

#Region " Methods - Read/Write from/to ECU from Buffer "

    ''' <summary>
    ''' Fills the map list with .map, .bin, .cmap and .s19 files from the maps folder. Extension
    ''' matching is case-sensitive, so ".MAP" is not listed.
    ''' </summary>
    Private Sub MU_GetMapFiles()
        Try
            Dim Directory As DirectoryInfo
            Dim TempFile As FileSystemInfo
            Dim TempLength As Integer
            Dim Ext As String

            Dim MapFolder As String
            MapFolder = MyDoc_Directory & Required_Maps

            Directory = New DirectoryInfo(MapFolder)

            ' Static keeps Count between calls. The list is rebuilt only when the number of files
            ' in the folder differs from the last call. Because Count starts at 0, an empty folder
            ' never causes a rebuild.
            Static Count As Byte = 0

            ' GetFiles counts files only, while the loop below also sees subfolders. Subfolders
            ' are skipped unless their name ends in one of the four extensions.
            TempLength = (IO.Directory.GetFiles(MapFolder)).Length
            If Not (Count = TempLength) Then

                MU_MapList_Text.Items.Clear()

                For Each TempFile In Directory.GetFileSystemInfos()
                    Ext = TempFile.Extension
                    If Ext = ".map" Then
                        MU_MapList_Text.Items.Add(TempFile.Name)
                    ElseIf Ext = ".bin" Then
                        MU_MapList_Text.Items.Add(TempFile.Name)
                    ElseIf Ext = ".cmap" Then
                        MU_MapList_Text.Items.Add(TempFile.Name)
                    ElseIf Ext = ".s19" Then
                        MU_MapList_Text.Items.Add(TempFile.Name)
                    End If
                Next
            End If
            ' Count is a Byte, so more than 255 files makes CByte throw. The error is logged and
            ' the list stays as it was.
            Count = CByte(TempLength)

        Catch ex As Exception
            Log_Message("E      MU_GetMapFiles Exception Error - " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Picks a reader by the text after the last dot. InStrRev is 1-based, so Substring(DotLoc)
    ''' starts just after the dot: "a.map" gives 2 and then "map". The comparison is case-sensitive.
    ''' A name with no dot gives the whole name, which falls to Case Else. Every reader fills
    ''' MU_MapBuffer, and CheckFile_MU_MapBuffer must then pass too.
    ''' </summary>
    Public Function CheckFile(ByVal FileName As String) As Boolean

        Dim DotLoc As Integer
        Dim FileExt As String
        Try
            DotLoc = InStrRev(FileName, ".")
            FileExt = FileName.Substring(DotLoc)

            Select Case FileExt
                Case "map"
                    ' .map files are read as encrypted. The file passes only when the reader and
                    ' CheckFile_MU_MapBuffer both succeed. An exception returns False.
                    If CheckFile_Map(FileName, True) AndAlso CheckFile_MU_MapBuffer() Then
                        Return True
                    Else
                        Return False
                    End If
                Case "s19"
                    If CheckFile_S19(FileName) AndAlso CheckFile_MU_MapBuffer() Then
                        Return True
                    Else
                        Return False
                    End If
                Case "bin"
                    If CheckFile_Bin(FileName) AndAlso CheckFile_MU_MapBuffer() Then
                        Return True
                    Else
                        Return False
                    End If
                Case "cmap"
                    ' .cmap files go through the same reader as .bin files.
                    If CheckFile_Bin(FileName) AndAlso CheckFile_MU_MapBuffer() Then
                        Return True
                    Else
                        Return False
                    End If
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            ' After an exception the function falls off its end and returns False, the Boolean
            ' default. This includes the exception from a reader that fails to open the file.
            Log_Message("E      CheckFile Exception Error - " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Checks the lines already in MU_MapBuffer and rebuilds the buffer from them. Every line must
    ''' be exactly 74 chars, or the function returns False and leaves the buffer holding only the
    ''' lines rebuilt so far. A 74-char line whose checksum does not match is dropped without
    ''' failing. The checksum covers "5025" plus the first 72 chars and is compared with the last 2.
    ''' </summary>
    Public Function CheckFile_MU_MapBuffer() As Boolean
        Dim Checksum_Byte As String
        Dim Checksum_Value As String

        Dim LineCount As Integer = 0

        Dim Buffer As String
        Dim Line As String
        Dim LineEndLoc As Integer
        Dim Data As String

        Try

            Buffer = MU_MapBuffer
            ' The buffer is cleared first so that only lines that pass are added back.
            MU_MapBuffer = ""

            MU_Upload_ProgressBar.Value = 0
            ' The maximum is an estimate: one step per 74-char line, plus 74 spare steps.
            MU_Upload_ProgressBar.Maximum = CInt((Buffer.Length / 74) + 74)

            While Buffer.Contains(vbNewLine)

                ' IndexOf is 0-based and Mid is 1-based, so Mid(Buffer, 1, LineEndLoc) is the text
                ' before the CR LF. Remove then drops that text plus both newline chars. For "AB"
                ' CR LF "CD", the line is "AB" and "CD" is left. Text after the last CR LF is
                ' never checked.
                LineEndLoc = Buffer.IndexOf(vbNewLine)
                Line = Microsoft.VisualBasic.Mid(Buffer, 1, LineEndLoc)
                Buffer = Buffer.Remove(0, LineEndLoc + 2)

                LineCount += 1
                MU_Upload_ProgressBar.Value = LineCount

                If Line.Length = 74 Then

                        Checksum_Byte = Microsoft.VisualBasic.Right(Line, 2)
                        Data = "5025" & Microsoft.VisualBasic.Mid(Line, 1, Line.Length - 2)
                        Checksum_Value = CheckSum_ByteAdd_Value(Data)

                        If Checksum_Byte = Checksum_Value Then
                            MU_MapBuffer &= Microsoft.VisualBasic.Mid(Line, 1, Line.Length - 2) & _
                                            Checksum_Value & vbCrLf
                        End If
                Else
                    MU_Upload_ProgressBar.Value = 0
                    Buffer = ""
                    Return False
                End If

                Application.DoEvents()
            End While

            MU_Upload_ProgressBar.Value = 0
            Buffer = ""
            Return True

        Catch ex As Exception

            MU_Upload_ProgressBar.Value = 0
            Log_Message("E      CheckFile_MU_MapBuffer Exception Error - " & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads a .map file into MU_MapBuffer and sets MU_MapFileName to the path. Lines can be
    ''' decrypted first. Unlike CheckFile_MU_MapBuffer, any line that is not 74 chars, or whose
    ''' checksum does not match, ends the read with False. Lines already added stay in the buffer.
    ''' </summary>
    Public Function CheckFile_Map(ByRef FileName As String, Optional ByVal Encrypted As Boolean = False) As Boolean

        Dim Checksum_Byte As String
        Dim Checksum_Value As String

        Dim FStream As FileStream
        Dim StrRead As StreamReader

        Dim LineCount As Integer
        Dim Buffer As String
        Dim Line As String
        Dim LineEndLoc As Integer

        Dim Data As String

        Try

            ' The file opens inside the Try, so a missing file is logged and gives False. The
            ' Catch closes the reader only if it was created.
            FStream = New FileStream(FileName, FileMode.Open)
            StrRead = New StreamReader(FStream)
            LineCount = 0

            MU_MapFileName = FileName
            MU_MapBuffer = ""

            Buffer = StrRead.ReadToEnd()

            MU_Upload_ProgressBar.Value = 0
            ' The maximum assumes one step per 74 chars of file text.
            MU_Upload_ProgressBar.Maximum = CInt((Buffer.Length) / 74)

            While Buffer.Contains(vbNewLine)

                LineEndLoc = Buffer.IndexOf(vbNewLine)
                Line = Microsoft.VisualBasic.Mid(Buffer, 1, LineEndLoc)
                Buffer = Buffer.Remove(0, LineEndLoc + 2)

                LineCount += 1

                If Encrypted Then
                    ' Decryption runs before the length and checksum tests, so those tests apply
                    ' to the decrypted line.
                    Line = DecryptMapFile(Line)
                End If

                MU_Upload_ProgressBar.Value = LineCount

                If Line.Length = 74 Then

                    Checksum_Byte = Microsoft.VisualBasic.Right(Line, 2)
                    Data = "5025" & Microsoft.VisualBasic.Mid(Line, 1, Line.Length - 2)
                    Checksum_Value = CheckSum_ByteAdd_Value(Data)

                    If Checksum_Byte = Checksum_Value Then
                        MU_MapBuffer &= Microsoft.VisualBasic.Mid(Line, 1, Line.Length - 2) & _
                                        Checksum_Value & vbCrLf
                    Else
                        StrRead.Close()
                        Return False
                    End If
                Else
                    StrRead.Close()
                    Return False
                End If
            End While
            StrRead.Close()
            Return True
        Catch ex As Exception
            Log_Message("E      CheckFile_Map Exception Error - " & ex.ToString)
            If StrRead IsNot Nothing Then StrRead.Close()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads a Motorola S-record file and turns each data record into a 74-char buffer line: an
    ''' 8-char address, 64 data chars padded with "FF", and a checksum from CheckSum_ByteAdd_Value.
    ''' The first bad record type, length, checksum or missing "S" logs the line number and returns
    ''' False.
    ''' </summary>
    Public Function CheckFile_S19(ByRef FileName) As Boolean

        MU_MapBuffer = ""

        Dim LineCount As Integer = 0

        ' The stream is opened before the Try, so a missing file throws to the caller. CheckFile's
        ' Catch then logs it and returns False.
        Dim FStream As New FileStream(FileName, FileMode.Open)
        Dim StrRead As New StreamReader(FStream)

        Dim Buffer As String = ""
        Dim Line As String = ""

        Dim CheckSum_Value As String = ""
        Dim CheckSum_Byte As String = ""
        Dim CheckSum_Data As String = ""

        Dim CheckSum_Data_Break As String

        Dim LineEndLoc As Integer

        Dim Line_Address As String = ""

        Dim Line_Data_Byte As Byte = 0
        Dim Line_Length As Byte
        Dim Line_Offset As Integer
        Dim Data_Length As Integer = 0

        Dim Rec_Hdr As String = ""

        Dim Data_Loop As Integer
        Try

            Buffer = StrRead.ReadToEnd()

            ' The maximum is an estimate: one step per 79 chars of text, plus 79 spare steps.
            MU_Upload_ProgressBar.Maximum = CInt((Buffer.Length / 79) + 79)

            While Buffer.Contains(vbNewLine)

                LineEndLoc = Buffer.IndexOf(vbNewLine)
                Line = Microsoft.VisualBasic.Mid(Buffer, 1, LineEndLoc)
                Buffer = Buffer.Remove(0, LineEndLoc + 2)

                LineCount += 1

                MU_Upload_ProgressBar.Value = LineCount

                If Line.StartsWith("S") Then

                    Rec_Hdr = Microsoft.VisualBasic.Mid(Line, 1, 2)

                    ' Line_Offset is the width of the record's address in hex chars: 4 for S0, S1,
                    ' S5 and S9, 6 for S2 and S8, and 8 for S3 and S7. Any other type, such as S4
                    ' or S6, fails the file.
                    Select Case Rec_Hdr
                        Case "S0"
                            Line_Offset = 4
                        Case "S1"
                            Line_Offset = 4
                        Case "S2"
                            Line_Offset = 6
                        Case "S3"
                            Line_Offset = 8
                        Case "S5"
                            Line_Offset = 4
                        Case "S7"
                            Line_Offset = 8
                        Case "S8"
                            Line_Offset = 6
                        Case "S9"
                            Line_Offset = 4
                        Case Else
                            Log_Message("E      Line : " & LineCount & " Record Type Not Valid")
                            StrRead.Close()
                            Return False
                    End Select

                    ' The count byte covers address, data and checksum. Two chars are added for
                    ' the count field itself, and the "S" type adds 2 more. For example, "S113..."
                    ' has a count of 0x13 = 19, so Data_Length is 40 and the line must be 42
                    ' chars.
                    Data_Length = CInt(Convert.ToUInt32((Microsoft.VisualBasic.Mid(Line, 3, 2)), 16) * 2 + 2)
                    If Line.Length = Data_Length + 2 Then

                        ' Every rebuilt line carries an 8-char address, as S3 and .map lines do.
                        Line_Address = Microsoft.VisualBasic.Mid(Line, 5, Line_Offset).PadLeft(8, "0"c)

                        ' Data starts after "S" and the type (2), the count (2) and the address.
                        ' Its length leaves out the address, the count and the 2 checksum chars.
                        ' For the S1 example above, 40 - 4 - 4 = 32 chars, starting at position 9.
                        CheckSum_Data = Microsoft.VisualBasic.Mid(Line, 5 + Line_Offset, Data_Length - Line_Offset - 4)

                        CheckSum_Byte = Microsoft.VisualBasic.Right(Line, 2)

                        ' The text compared with the file checksum runs from the count field to
                        ' the end of the data, without the "S" type or the final checksum pair.
                        CheckSum_Data_Break = Microsoft.VisualBasic.Mid(Line, 3, Data_Length - 2)

                        CheckSum_Value = CheckSum_Complement_Value(CheckSum_Data_Break)

                        If CheckSum_Byte = CheckSum_Value Then

                            ' Records with no data bytes, such as an S9 end record, pass the
                            ' checksum test but add nothing.
                            If Not CheckSum_Data.Length = 0 Then

                                Line_Length = CByte(CheckSum_Data.Length)

                                ' Short data is padded with "FF" pairs up to 64 hex chars (32
                                ' bytes). For example, 60 chars runs the loop for 0 and 2, adding
                                ' 4 chars. The rebuilt line is the 8-char address + 64 data + 2
                                ' checksum chars, the 74 chars CheckFile_MU_MapBuffer requires.
                                If Not Line_Length = 64 Then
                                    For Data_Loop = 0 To 62 - Line_Length Step 2
                                        CheckSum_Data &= "FF"
                                    Next
                                End If

                                ' Converting each pair throws on non-hex text, and the Catch turns
                                ' that into a False result. With more than 64 data chars, the line
                                ' built below is longer than 74, and CheckFile_MU_MapBuffer
                                ' rejects it.
                                For Data_Loop = 0 To Line_Length - 2 Step 2
                                    Line_Data_Byte = Convert.ToByte(CheckSum_Data.Substring(Data_Loop, 2), 16)
                                Next

                                ' Records that are all FF after padding are not added to the
                                ' buffer, nor is the S0 header, which holds no flash data.
                                If Not CheckSum_Data = "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF" And Not Rec_Hdr = "S0" Then
                                    ' The line is checksummed again with the same "5025" prefix
                                    ' rule used for .map lines. That lets CheckFile_MU_MapBuffer
                                    ' check every format the same way.
                                    CheckSum_Data_Break = "5025" & Line_Address & CheckSum_Data
                                    CheckSum_Value = CheckSum_ByteAdd_Value(CheckSum_Data_Break)
                                    MU_MapBuffer &= Line_Address & CheckSum_Data & CheckSum_Value & vbNewLine
                                End If

                            End If
                        Else
                            Log_Message("E      Line : " & LineCount & " CheckSum Error ")
                            Log_Message("E     File CheckSum Value is: " & CheckSum_Byte & " Correct CheckSum is: " & CheckSum_Value)
                            StrRead.Close()
                            Return False
                        End If
                    Else
                        Log_Message("E     Line : " & LineCount & " Record Length Error")
                        StrRead.Close()
                        Return False
                    End If
                Else
                    Log_Message("E     Line : " & LineCount & " Vaild Record Header Not Found")
                    StrRead.Close()
                    Return False
                End If

                ' DoEvents keeps the progress bar updating on large files.
                Application.DoEvents()

            End While

            StrRead.Close()

            ' The progress bar is reset only after a successful read. Failure paths leave it at
            ' the last line reached.
            MU_Upload_ProgressBar.Value = 0
            Return True

        Catch ex As Exception
            Log_Message("E      CheckFile_S19 Exception Error - " & ex.ToString)
            Log_Message("E     Line : " & LineCount & " Exception Error")
            ' StrRead was created before the Try, so it can always be closed here.
            StrRead.Close()
            Return False

        End Try
    End Function

#End Region

#End Region

End Class
