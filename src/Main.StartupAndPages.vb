Imports System.IO

Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "BP Main"

#Region "BP Load Event"
    Private Sub BP_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Code to load the software
            BP_StartUp()
            ' Without a cable no handshake is sent here. The timer tick keeps checking for the
            ' cable and connects once it appears.
            If InterfaceCable.CableCheck = True Then
                '*** Cable has been found : Set Status
                BP_Update_Status(BP_Status_CableFound)
                Communications.ConnectHandshake()
            End If
            '*** Sets The Interval For The Communication Timer : Higher Number Lower Frequency Of Comms Can Be Changed On Each Tab If Wanted
            Com_Timer.Interval = 200
            '*** Start Communication Timer To Do All Software Reads,Writes,Logging ******
            Com_Timer.Enabled = True
        Catch ex As Exception
            MsgBox("Required File Not Found Program Cannot Start" & vbNewLine _
            & "Please Contact CYLEVEX With The Error Code Below" & vbNewLine _
            & "Error Code : BP_BP_Main_Load Exception Error - " & ex.ToString, MsgBoxStyle.Critical, "XV Tuner Error")
            ' Any exception during load ends the program after showing the error.
            Me.Close()
        End Try
    End Sub
#End Region

#Region "BP Form Close Event"
    Private Sub Main_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closes the log file when the form closes.
        Log_STFClose()
    End Sub
#End Region

#Region "BP Startup Code"
    '*** Code Startup Checks : Check Required Files : Check Constants ****************************************************************************
    Private Sub BP_StartUp()
        Try
            ' Code Needed At Startup
            If BP_CheckFiles() = True Then
                BP_Update_Status(BP_Status_Default)
                'Open the bike info page
                BP_Info_Button.PerformClick()
                'Check Software settings
                Software_DeBug = My.Settings.ProduceDeBugFile
                ST_ProduceDeBugFile_CheckBox.Checked = Software_DeBug
                'Set map upload read delay
                MU_ReadDelay = CByte(My.Settings.MU_ReadDelay)
                ST_UploadMU_ReadDelay_TextBox.Text = CStr(MU_ReadDelay)
                ST_SoftwareVer_Text.Text = BP_SoftwareVersion
                ST_AutoUpdate_Checkbox.Checked = My.Settings.CheckForUpdate

                ST_RealtimeLogToFile_CheckBox.Checked = My.Settings.RealtimeLogToFile
                'Set Constant Settings
                Constants.ConstantSettingsInit()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Required File Not Found Program Cannot Start" & vbNewLine _
            & "Please Contact CYLEVEX With The Error Code Below" & vbNewLine _
            & "Error Code : BP_StartUp Exception Error - " & ex.ToString, MsgBoxStyle.Critical, "XV Tuner Error")
            Me.Close()
        End Try
    End Sub


    '*** Code Startup Checks : Check Required Files ****************************************************************************
    Private Function BP_CheckFiles() As Boolean
        Try
            ' Check required files are in the software directory
            If File.Exists(Software_Path & Required_ComponentFactory) = False Then
                MsgBox(BP_Software_ErrorMsg & Required_ComponentFactory, MsgBoxStyle.Critical, "XV Tuner Error")
                Return False
            End If
            If File.Exists(Software_Path & Required_FTChipID) = False Then
                MsgBox(BP_Software_ErrorMsg & Required_FTChipID, MsgBoxStyle.Critical, "XV Tuner Error")
                Return False
            End If
            If File.Exists(Software_Path & Required_FTChipIDNet) = False Then
                MsgBox(BP_Software_ErrorMsg & Required_FTChipIDNet, MsgBoxStyle.Critical, "XV Tuner Error")
                Return False
            End If
            ' If log files folder is not there then create it
            If Directory.Exists(MyDoc_Directory & Required_LogFiles) = False Then
                Directory.CreateDirectory(MyDoc_Directory & Required_LogFiles)
            End If
            If Directory.Exists(MyDoc_Directory & Required_Maps) = False Then
                MsgBox(BP_Software_ErrorMsg & Required_Maps, MsgBoxStyle.Critical, "XV Tuner Error")
                Return False
            End If
            If Directory.Exists(Software_Path & Required_Resources) = False Then
                MsgBox(BP_Software_ErrorMsg & Required_Resources, MsgBoxStyle.Critical, "XV Tuner Error")
                Return False
            End If

            ' Any difference from the default form size fails startup, whether larger or smaller.
            If BP_ProgramWidth <> BP_ProgramWidthDefault Or BP_ProgramHeight <> BP_ProgramHeightDefault Then
                MsgBox("You must set screen magnification to 100% for XV Tuner to run properly", MsgBoxStyle.Critical, "XV Tuner Error")
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox("Required File Not Found Program Cannot Start" & vbNewLine _
            & "Please Contact CYLEVEX With The Error Code Below" & vbNewLine _
            & "Error Code : BP_CheckFiles - " & ex.ToString, MsgBoxStyle.Critical, "XV Tuner Error")
            Return False
        End Try
    End Function
#End Region


#End Region

#Region "BP Page Move Code"

    ''' <summary>
    ''' Both methods set all five page buttons to one shared state, so the buttons are never partly
    ''' enabled.
    ''' </summary>
    Private Sub BP_PageJumps_Enabled()
        Try
            ' Enable The 5 Button Jumps To Other Pages
            Dim ButtonState As Boolean = True
            BP_Info_Button.Enabled = ButtonState
            BP_RealTime_Button.Enabled = ButtonState
            BP_TuneConstant_Button.Enabled = ButtonState
            BP_UploadMap_Button.Enabled = ButtonState
            BP_Settings_Button.Enabled = ButtonState
        Catch ex As Exception
            Log_Message("E    BP_PageJumps_Enabled Exception Error - " & ex.ToString)
        End Try
    End Sub

    Private Sub BP_PageJumps_Disabled()
        Try
            '*** Disable The 5 Button Jumps To Other Pages
            Dim ButtonState As Boolean = False
            BP_Info_Button.Enabled = ButtonState
            BP_RealTime_Button.Enabled = ButtonState
            BP_TuneConstant_Button.Enabled = ButtonState
            BP_UploadMap_Button.Enabled = ButtonState
            BP_Settings_Button.Enabled = ButtonState
        Catch ex As Exception
            Log_Message("E    BP_PageJumps_Disabled Exception Error - " & ex.ToString)
        End Try
    End Sub

    Private Sub BP_Page_MoveToActive(ByVal PageNumber As Byte)
        Try
            'First : Move all the headers back to the storage positions
            BikeInfo_Header.Location = BP_Header_Storage_Position
            RealTime_Header.Location = BP_Header_Storage_Position
            TuneConstant_Header.Location = BP_Header_Storage_Position
            MapUploader_Header.Location = BP_Header_Storage_Position
            Settings_Header.Location = BP_Header_Storage_Position
            BP_ActivePage = PageNumber

            ' BP_ActivePage is already set to the number passed in. For a number outside 1 to 5,
            ' the Bike Info header is shown, but the timer tick matches no page and runs no page
            ' code.
            Select Case PageNumber
            '*********************************************************************************************
                Case 1 'Bike Info - Button1 Was Clicked So Set Active Page To 1 And Move Header Position
                    BikeInfo_Header.Location = BP_Header_Active_Position
                Case 2 'Realtime - Button2 Was Clicked So Set Active Page To 2 And Move Header Position
                    RealTime_Header.Location = BP_Header_Active_Position
                Case 3 'Tune Constant - Button3 Was Clicked So Set Active Page To 3 And Move Header Position
                    TuneConstant_Header.Location = BP_Header_Active_Position
                Case 4 'Map Uploader - Button4 Was Clicked So Set Active Page To 4 And Move Header Position
                    MapUploader_Header.Location = BP_Header_Active_Position
                Case 5 'Settings - Button5 Was Clicked So Set Active Page To 5 And Move Header Position
                    Settings_Header.Location = BP_Header_Active_Position
                Case Else
                    BikeInfo_Header.Location = BP_Header_Active_Position
            End Select
        Catch ex As Exception
            MsgBox("Required File Not Found Program Cannot Start" & vbNewLine _
            & "Please Contact CYLEVEX With The Error Code Below" & vbNewLine _
            & "Error Code : BP_Page_MoveToActive - " & ex.ToString, MsgBoxStyle.Critical, "XV Tuner Error")
            Me.Close()
        End Try
    End Sub

    Private Sub MainPage_Group_CheckedButtonChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MainPage_Group.CheckedButtonChanged
        Try
        ' CheckedIndex 0 to 4 maps to pages 1 to 5. Any other index, such as -1 with nothing
        ' checked, matches no case and leaves the active page unchanged.
        Select Case MainPage_Group.CheckedIndex
            Case 0 ' Bike Page
                BP_Page_MoveToActive(1)
            Case 1 ' Realtime Page 
                BP_Page_MoveToActive(2)
            Case 2 ' Tune Constant Page
                BP_Page_MoveToActive(3)
            Case 3 ' Map Uploader Page
                BP_Page_MoveToActive(4)
            Case 4 ' Settings Page
                BP_Page_MoveToActive(5)
        End Select
        Catch ex As Exception
            Log_Message("E    MainPage_Group_CheckedButtonChanged Exception Error - " & ex.ToString)
        End Try
    End Sub

#End Region

#Region "BP Com Timer"

    Private Sub BP_Update_Status(ByVal Text As String)
        Try
            'Update labels
            TextExtra = Text
        Catch ex As Exception
            Log_Message("E    BP_Update_Status Exception Error - " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs every Com_Timer interval and drives all traffic with the bike. Each page sets its own
    ''' interval here, so the rate follows the active page from the next tick on.
    ''' </summary>
    Private Sub BP_Com_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Com_Timer.Tick
        Try
            'If there is a valid connection with the Bike Then show bottom status as Connected
            If InterfaceCable.CableStatus = True Then
                'Now flag has firmware and the bike info is clear we can pull the bike info out
                If Info.Firmware = "" Then
                    Communications.GetECUType("")
                End If
                'IF the cable is detected and a valid link can be made then run the current page code

                Select Case BP_ActivePage
                    Case 1 'Bike Info
                        'Disable Realtime field stream
                        RT_RealtimeStream_Stop()
                        Com_Timer.Interval = 200
                        BikeInfo_Tick()
                    Case 2 'Realtime
                        ' The realtime page uses the shortest interval of all pages so live data
                        ' is polled as often as the timer allows. It is the only page that does
                        ' not stop the realtime stream.
                        Com_Timer.Interval = 3
                        Realtime_Tick()
                    Case 3 'Constants
                        'Disable Realtime field stream
                        RT_RealtimeStream_Stop()
                        Com_Timer.Interval = 16
                        TuneConstants_Tick()
                    Case 4
                        'Disable Realtime field stream
                        RT_RealtimeStream_Stop()
                        Com_Timer.Interval = 20
                        MU_MapUpload_Tick()
                    Case 5 'SelfTest and Update
                        'Disable Realtime field stream
                        RT_RealtimeStream_Stop()
                        ST_CableSerial_Text.Text = InterfaceCable.FT_Serial_Number
                        Com_Timer.Interval = 200

                        ' The Settings page only refreshes the cable serial and reads the cable.
                        ' It sends no ECU requests.
                        InterfaceCable.ReadFromDevice(False)

                End Select
            Else
                ' See if the cable is plugged in
                If InterfaceCable.CableCheck = True Then
                    ' *** Cable has been found : Set Status
                    BP_Update_Status(BP_Status_CableFound)
                    'Disable Realtime field stream
                    RT_RealtimeStream_Stop()
                    'Connect to PMS Reply Will Be Firmware Version
                    Communications.ConnectHandshake()
                Else
                    'Set Connection Status to Default
                    BP_Update_Status(BP_Status_Default)
                End If
            End If
        Catch ex As Exception
            Log_Message("E    Com_Timer_Tick Exception Error - " & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Bike Info Code"
    ''' <summary>
    ''' Code for Bike Info Tab
    ''' </summary>
    Private Sub BikeInfo_Tick()
        Try
            ' Four requests go to the ECU on every 200 ms tick while this page is active.
            Communications.GetECUType("") ' get the ecu type so the correct pids are used
            Communications.GetHours("") ' get the operational hours
            Communications.GetFaultCodes() ' Get Fault Codes
            ' If GetBikeInfo fails, the fields keep the values from the last good read and only
            ' the status drops back to cable found.
            If Communications.GetBikeInfo = True Then
                'Update the status text saying the bike connection is a success
                BP_Update_Status(BP_Status_Connect)
                'Update bike information
                Update_BikeInfo()
                'Update fault codes tab
                Update_FaultCodes()
            Else
                BP_Update_Status(BP_Status_CableFound)
            End If
        Catch ex As Exception
            Log_Message("E    BikeInfo_Tick Exception Error - " & ex.ToString)
        End Try
    End Sub

    Private Sub Update_BikeInfo()
        Try
            ChassisSerial_Text.Text = Info.ChassisNumber
            ECUSerial_Text.Text = Info.ECUSerial
            CurrentMap_Text.Text = Info.ECUMap
            EngineHours_Text.Text = Info.EngineHours
            TPSLow_Text.Text = CStr(Info.MinTPS)
            TPSHigh_Text.Text = CStr(Info.MaxTPS)

            'Set The CO,Fuel Offset And Mapping Correct Setting
            IdleCO_Text.Text = TuneConstantScale(Corrections.COLevel, Constant.FuelAdjustmentStep, "%")
            BikeInfo_FuelOffset_Text.Text = TuneConstantScale(Corrections.InjectionOffset, Constant.FuelAdjustmentStep, "%")

        Catch ex As Exception
            Log_Message("E    Update_BikeInfo Exception Error - " & ex.ToString)
        End Try
    End Sub

    Private Sub Update_FaultCodes()
        Try
            'Update Fault Codes
            Faults_Text.Text = Info.FaultCodes
            ' The button is disabled only for this exact text. Any other value, including an empty
            ' string, enables it.
            If Info.FaultCodes = "No Faults Found" Then
                ClearFaults_Button.Enabled = False
            Else
                ClearFaults_Button.Enabled = True
            End If
        Catch ex As Exception
            Log_Message("E    Update_FaultCodes Exception Error - " & ex.ToString)
        End Try
    End Sub

    Private Sub ClearFaults_Button_Click(sender As Object, e As EventArgs) Handles ClearFaults_Button.Click
        Try
            'Code To Clear The Fault Codes
            'Change Text
            Faults_Text.Text = "Clearing Fault Codes"
            'Allow Application To Update Text
            Application.DoEvents()
            'Send Code To Bike
            If Communications.ClearFaultCodes() Then
                Update_FaultCodes()
            Else
                ' On failure the stored fault list is re-read, but the failure text below replaces
                ' it on screen until Update_FaultCodes runs again.
                Communications.GetFaultCodes()
                'Set As Error Message So User Knows Failed
                Faults_Text.Text = "Fault Codes Clear Failed"
            End If
        Catch ex As Exception
            Log_Message("E    ClearFaults_Button_Click Exception Error - " & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Tune Constant Page"
    ''' <summary>
    ''' Code needed to be performed in comm timer for tune constants page commands
    ''' </summary>
    Private Sub TuneConstants_Tick()
        Try
            ' Read the fuel, spark and phase offsets if they are not shown yet
            If Offset_FrontFuel_Label.Text = "" Or Offset_RearFuel_Label.Text = "" Then
                TC_UpdateOffsetValues(Communications.TuneConstant_GetOffsetValues(Fuel), Fuel)
            End If
            If Offset_FrontSpark_Label.Text = "" Or Offset_RearSpark_Label.Text = "" Then
                TC_UpdateOffsetValues(Communications.TuneConstant_GetOffsetValues(Spark), Spark)
            End If
            If Offset_FrontPhase_Label.Text = "" Or Offset_RearPhase_Label.Text = "" Then
                TC_UpdateOffsetValues(Communications.TuneConstant_GetOffsetValues(Phase), Phase)
            End If
            ' Get The Current TPS
            If Communications.GetRawTPS() Then
                BP_Update_Status(BP_Status_Connect)
                CurrentTPS_Text.Text = CStr(Info.CurrentTPS)
                UpdateConstantsScreen()

                ' Enable Buttons *********************************************************************
                TPSSet_Low_Button.Enabled = True
                TPSSet_High_Button.Enabled = True

                ' Strict comparisons disable a button once its limit is reached. For example, with
                ' COLevel equal to IdleCO_Max only Decrease stays enabled. The same pattern
                ' applies to fuel offset, wheel size and wheel pulses.
                If Corrections.COLevel < Constant.IdleCO_Max Then
                    COLevel_Increase_Button.Enabled = True
                Else
                    COLevel_Increase_Button.Enabled = False
                End If

                If Corrections.COLevel > Constant.IdleCO_Min Then
                    COLevel_Decrease_Button.Enabled = True
                Else
                    COLevel_Decrease_Button.Enabled = False
                End If

                If Corrections.InjectionOffset < Constant.FuelOffset_Max Then
                    FuelOffset_Increase_Button.Enabled = True
                Else
                    FuelOffset_Increase_Button.Enabled = False
                End If

                If Corrections.InjectionOffset > Constant.FuelOffset_Min Then
                    FuelOffset_Decrease_Button.Enabled = True
                Else
                    FuelOffset_Decrease_Button.Enabled = False
                End If

                If Info.WheelSize > Constant.WheelSize_Min Then
                    WheelSize_Decrease_Button.Enabled = True
                Else
                    WheelSize_Decrease_Button.Enabled = False
                End If

                If Info.WheelSize < Constant.WheelSize_Max Then
                    WheelSize_Increase_Button.Enabled = True
                Else
                    WheelSize_Increase_Button.Enabled = False
                End If

                If Info.WheelPulses > Constant.WheelPulse_Min Then
                    WheelPulse_Decrease_Button.Enabled = True
                Else
                    WheelPulse_Decrease_Button.Enabled = False
                End If

                If Info.WheelPulses < Constant.WheelPulse_Max Then
                    WheelPulse_Increase_Button.Enabled = True
                Else
                    WheelPulse_Increase_Button.Enabled = False
                End If

            Else
                ' A failed TPS read disables the tuning buttons, so no adjustment is offered
                ' without a live link.
                DisableTuneButtons()
                BP_Update_Status(BP_Status_CableFound)
            End If
        Catch ex As Exception
            Log_Message("E    TuneConstants_Tick Exception Error - " & ex.ToString)
        End Try
    End Sub

    Private Sub UpdateConstantsScreen()
        Try
            ' Values come from the last successful reads. The wheel fields show raw numbers with
            ' no scaling.
            COLevel_Text.Text = TuneConstantScale(Corrections.COLevel, Constant.FuelAdjustmentStep, "%")
            FuelOffset_Text.Text = TuneConstantScale(Corrections.InjectionOffset, Constant.FuelAdjustmentStep, "%")
            WheelSize_TextBox.Text = CStr(Info.WheelSize)
            WheelPulse_TextBox.Text = CStr(Info.WheelPulses)
        Catch ex As Exception
            Log_Message("E    UpdateConstantsScreen Exception Error - " & ex.ToString)
        End Try
    End Sub
#End Region
End Class
