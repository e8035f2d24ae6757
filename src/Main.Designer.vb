Partial Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.InitializeComponentPart1()
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart1()
        Me.components = New System.ComponentModel.Container()
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.BP_Info_Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BP_RealTime_Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BP_TuneConstant_Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BP_UploadMap_Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BP_Settings_Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BikeInfo_Header = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonGroupBox4 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ChassisSerial_Text = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ECUSerial_Text = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CurrentMap_Text = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.EngineHours_Text = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TPSLow_Text = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel21 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TPSHigh_Text = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.IdleCO_Text = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel23 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BikeInfo_FuelOffset_Text = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonGroupBox5 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.Faults_Text = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ClearFaults_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RealTime_Header = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonGroupBox20 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.RPMText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox22 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.ThrottlePosText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox21 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.GearText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox19 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel31 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ActiveMapText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel35 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RT_FrontLambda_Text = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel30 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RT_RearLambda_Text = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox17 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AirTempText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.WaterTempText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox18 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel25 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BattVoltageText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BaroText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox16 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel36 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FrontFuelText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel34 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RearFuelText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox27 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel40 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FrontSparkText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel38 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RearSparkText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox31 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel44 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FrontPhaseText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel42 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RearPhaseText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TuneConstant_Header = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonGroupBox8 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.Offset_PhaseReset_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Offset_RearPhase_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Offset_FrontPhase_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Offset_Phase_Up_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Offset_Phase_Down_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox7 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.Offset_SparkReset_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Offset_RearSpark_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Offset_FrontSpark_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Offset_Spark_Up_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Offset_Spark_Down_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.Offset_FuelReset_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Offset_RearFuel_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Offset_FrontFuel_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Offset_Fuel_Up_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Offset_Fuel_Down_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.WheelPulse_TextBox = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.WheelPulse_Increase_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.WheelPulse_Decrease_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.WheelSize_TextBox = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.WheelSize_Increase_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.WheelSize_Decrease_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.FuelOffset_Text = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FuelOffset_Increase_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FuelOffset_Decrease_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.COLevel_Text = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.COLevel_Increase_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.COLevel_Decrease_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox9 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.CurrentTPS_Text = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TPSSet_Low_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TPSSet_High_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MapUploader_Header = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonGroupBox23 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.MU_ReadInfo_Text = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.MU_Read_ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.MU_ReadMap_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox14 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.MU_MapList_Text = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.KryptonGroupBox13 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.MU_MapInfo_Text = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.KryptonGroupBox12 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.MU_UploadInfo_Text = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.MU_Upload_ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.MU_VerifyMap_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MU_UploadMap_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Settings_Header = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonGroupBox6 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.ST_CheckForUpdate_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ST_ProduceDeBugFile_CheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ST_CableSerial_Text = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ST_AutoUpdate_Checkbox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ST_SoftwareVer_Text = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox10 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.ST_RealtimeLogToFile_CheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ST_RealtimeRefreshRate_TextBox = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel28 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox11 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ST_UploadMU_ReadDelay_TextBox = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox15 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel32 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.StartAddress_TextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.StartAddressError_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ReadAddress_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel29 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BytesToRead_TextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.ByteReadError_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PollAddress_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Reply_Small_TextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel37 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.UploadInfo_Text = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.KryptonLabel33 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.MainPage_Group = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.Com_Timer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.RealTime_Header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RealTime_Header.Panel.SuspendLayout()
        Me.RealTime_Header.SuspendLayout()
        CType(Me.KryptonGroupBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox22.Panel.SuspendLayout()
        Me.KryptonGroupBox22.SuspendLayout()
        CType(Me.KryptonGroupBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox21.Panel.SuspendLayout()
        Me.KryptonGroupBox21.SuspendLayout()
        CType(Me.KryptonGroupBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox20.Panel.SuspendLayout()
        Me.KryptonGroupBox20.SuspendLayout()
        CType(Me.KryptonGroupBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox19.Panel.SuspendLayout()
        Me.KryptonGroupBox19.SuspendLayout()
        CType(Me.KryptonGroupBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox18.Panel.SuspendLayout()
        Me.KryptonGroupBox18.SuspendLayout()
        CType(Me.KryptonGroupBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox17.Panel.SuspendLayout()
        Me.KryptonGroupBox17.SuspendLayout()
        CType(Me.KryptonGroupBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox31.Panel.SuspendLayout()
        Me.KryptonGroupBox31.SuspendLayout()
        CType(Me.KryptonGroupBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox27.Panel.SuspendLayout()
        Me.KryptonGroupBox27.SuspendLayout()
        CType(Me.KryptonGroupBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox16.Panel.SuspendLayout()
        Me.KryptonGroupBox16.SuspendLayout()
        CType(Me.BikeInfo_Header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BikeInfo_Header.Panel.SuspendLayout()
        Me.BikeInfo_Header.SuspendLayout()
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox5.Panel.SuspendLayout()
        Me.KryptonGroupBox5.SuspendLayout()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox4.Panel.SuspendLayout()
        Me.KryptonGroupBox4.SuspendLayout()
        CType(Me.Settings_Header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Settings_Header.Panel.SuspendLayout()
        Me.Settings_Header.SuspendLayout()
        CType(Me.KryptonGroupBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox15.Panel.SuspendLayout()
        Me.KryptonGroupBox15.SuspendLayout()
        CType(Me.KryptonGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox11.Panel.SuspendLayout()
        Me.KryptonGroupBox11.SuspendLayout()
        CType(Me.KryptonGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox10.Panel.SuspendLayout()
        Me.KryptonGroupBox10.SuspendLayout()
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox6.Panel.SuspendLayout()
        Me.KryptonGroupBox6.SuspendLayout()
        CType(Me.MapUploader_Header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MapUploader_Header.Panel.SuspendLayout()
        Me.MapUploader_Header.SuspendLayout()
        CType(Me.KryptonGroupBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox23.Panel.SuspendLayout()
        Me.KryptonGroupBox23.SuspendLayout()
        CType(Me.KryptonGroupBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox14.Panel.SuspendLayout()
        Me.KryptonGroupBox14.SuspendLayout()
        CType(Me.KryptonGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox13.Panel.SuspendLayout()
        Me.KryptonGroupBox13.SuspendLayout()
        CType(Me.KryptonGroupBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox12.Panel.SuspendLayout()
        Me.KryptonGroupBox12.SuspendLayout()
        CType(Me.TuneConstant_Header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TuneConstant_Header.Panel.SuspendLayout()
        Me.TuneConstant_Header.SuspendLayout()
        CType(Me.KryptonGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox8.Panel.SuspendLayout()
        Me.KryptonGroupBox8.SuspendLayout()
        CType(Me.KryptonGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox7.Panel.SuspendLayout()
        Me.KryptonGroupBox7.SuspendLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox9.Panel.SuspendLayout()
        Me.KryptonGroupBox9.SuspendLayout()
        CType(Me.MainPage_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.BP_Info_Button)
        Me.KryptonPanel.Controls.Add(Me.BP_RealTime_Button)
        Me.KryptonPanel.Controls.Add(Me.BP_TuneConstant_Button)
        Me.KryptonPanel.Controls.Add(Me.BP_UploadMap_Button)
        Me.KryptonPanel.Controls.Add(Me.BP_Settings_Button)
        Me.KryptonPanel.Controls.Add(Me.BikeInfo_Header)
        Me.KryptonPanel.Controls.Add(Me.RealTime_Header)
        Me.KryptonPanel.Controls.Add(Me.TuneConstant_Header)
        Me.KryptonPanel.Controls.Add(Me.MapUploader_Header)
        Me.KryptonPanel.Controls.Add(Me.Settings_Header)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(1601, 1274)
        Me.KryptonPanel.TabIndex = 0
        '
        'BikeInfo_Header
        '
        Me.BikeInfo_Header.HeaderVisibleSecondary = False
        Me.BikeInfo_Header.Location = New System.Drawing.Point(10, 46)
        Me.BikeInfo_Header.Name = "BikeInfo_Header"
        '
        'BikeInfo_Header.Panel
        '
        Me.BikeInfo_Header.Panel.Controls.Add(Me.KryptonGroupBox4)
        Me.BikeInfo_Header.Panel.Controls.Add(Me.KryptonGroupBox5)
        Me.BikeInfo_Header.Size = New System.Drawing.Size(774, 389)
        Me.BikeInfo_Header.TabIndex = 266
        Me.BikeInfo_Header.ValuesPrimary.Heading = "Bike Info"
        '
        'KryptonGroupBox4
        '
        Me.KryptonGroupBox4.Location = New System.Drawing.Point(9, 4)
        Me.KryptonGroupBox4.Name = "KryptonGroupBox4"
        '
        'KryptonGroupBox4.Panel
        '
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.ChassisSerial_Text)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.ECUSerial_Text)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel9)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.CurrentMap_Text)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel13)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.EngineHours_Text)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel20)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.TPSLow_Text)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel21)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.TPSHigh_Text)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel22)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.IdleCO_Text)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel23)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.BikeInfo_FuelOffset_Text)
        Me.KryptonGroupBox4.Size = New System.Drawing.Size(380, 351)
        Me.KryptonGroupBox4.TabIndex = 0
        Me.KryptonGroupBox4.Values.Heading = "ECU Information"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.AutoSize = False
        Me.KryptonLabel2.Location = New System.Drawing.Point(4, 6)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(150, 26)
        Me.KryptonLabel2.TabIndex = 0
        Me.KryptonLabel2.Values.Text = "Chassis Serial"
        '
        'ChassisSerial_Text
        '
        Me.ChassisSerial_Text.Location = New System.Drawing.Point(160, 6)
        Me.ChassisSerial_Text.Name = "ChassisSerial_Text"
        Me.ChassisSerial_Text.ReadOnly = True
        Me.ChassisSerial_Text.Size = New System.Drawing.Size(210, 26)
        Me.ChassisSerial_Text.TabIndex = 1
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.AutoSize = False
        Me.KryptonLabel5.Location = New System.Drawing.Point(4, 46)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(150, 26)
        Me.KryptonLabel5.TabIndex = 2
        Me.KryptonLabel5.Values.Text = "ECU Serial"
        '
        'ECUSerial_Text
        '
        Me.ECUSerial_Text.Location = New System.Drawing.Point(160, 46)
        Me.ECUSerial_Text.Name = "ECUSerial_Text"
        Me.ECUSerial_Text.ReadOnly = True
        Me.ECUSerial_Text.Size = New System.Drawing.Size(210, 26)
        Me.ECUSerial_Text.TabIndex = 3
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.AutoSize = False
        Me.KryptonLabel9.Location = New System.Drawing.Point(4, 86)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(150, 26)
        Me.KryptonLabel9.TabIndex = 4
        Me.KryptonLabel9.Values.Text = "Current Map"
        '
        'CurrentMap_Text
        '
        Me.CurrentMap_Text.Location = New System.Drawing.Point(160, 86)
        Me.CurrentMap_Text.Name = "CurrentMap_Text"
        Me.CurrentMap_Text.ReadOnly = True
        Me.CurrentMap_Text.Size = New System.Drawing.Size(210, 26)
        Me.CurrentMap_Text.TabIndex = 5
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.AutoSize = False
        Me.KryptonLabel13.Location = New System.Drawing.Point(4, 126)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(150, 26)
        Me.KryptonLabel13.TabIndex = 6
        Me.KryptonLabel13.Values.Text = "Engine Hours"
        '
        'EngineHours_Text
        '
        Me.EngineHours_Text.Location = New System.Drawing.Point(160, 126)
        Me.EngineHours_Text.Name = "EngineHours_Text"
        Me.EngineHours_Text.ReadOnly = True
        Me.EngineHours_Text.Size = New System.Drawing.Size(210, 26)
        Me.EngineHours_Text.TabIndex = 7
        '
        'KryptonLabel20
        '
        Me.KryptonLabel20.AutoSize = False
        Me.KryptonLabel20.Location = New System.Drawing.Point(4, 166)
        Me.KryptonLabel20.Name = "KryptonLabel20"
        Me.KryptonLabel20.Size = New System.Drawing.Size(150, 26)
        Me.KryptonLabel20.TabIndex = 8
        Me.KryptonLabel20.Values.Text = "TPS Low"
        '
        'TPSLow_Text
        '
        Me.TPSLow_Text.Location = New System.Drawing.Point(160, 166)
        Me.TPSLow_Text.Name = "TPSLow_Text"
        Me.TPSLow_Text.ReadOnly = True
        Me.TPSLow_Text.Size = New System.Drawing.Size(210, 26)
        Me.TPSLow_Text.TabIndex = 9
        '
        'KryptonLabel21
        '
        Me.KryptonLabel21.AutoSize = False
        Me.KryptonLabel21.Location = New System.Drawing.Point(4, 206)
        Me.KryptonLabel21.Name = "KryptonLabel21"
        Me.KryptonLabel21.Size = New System.Drawing.Size(150, 26)
        Me.KryptonLabel21.TabIndex = 10
        Me.KryptonLabel21.Values.Text = "TPS High"
        '
        'TPSHigh_Text
        '
        Me.TPSHigh_Text.Location = New System.Drawing.Point(160, 206)
        Me.TPSHigh_Text.Name = "TPSHigh_Text"
        Me.TPSHigh_Text.ReadOnly = True
        Me.TPSHigh_Text.Size = New System.Drawing.Size(210, 26)
        Me.TPSHigh_Text.TabIndex = 11
        '
        'KryptonLabel22
        '
        Me.KryptonLabel22.AutoSize = False
        Me.KryptonLabel22.Location = New System.Drawing.Point(4, 246)
        Me.KryptonLabel22.Name = "KryptonLabel22"
        Me.KryptonLabel22.Size = New System.Drawing.Size(150, 26)
        Me.KryptonLabel22.TabIndex = 12
        Me.KryptonLabel22.Values.Text = "Idle CO"
        '
        'IdleCO_Text
        '
        Me.IdleCO_Text.Location = New System.Drawing.Point(160, 246)
        Me.IdleCO_Text.Name = "IdleCO_Text"
        Me.IdleCO_Text.ReadOnly = True
        Me.IdleCO_Text.Size = New System.Drawing.Size(210, 26)
        Me.IdleCO_Text.TabIndex = 13
        '
        'KryptonLabel23
        '
        Me.KryptonLabel23.AutoSize = False
        Me.KryptonLabel23.Location = New System.Drawing.Point(4, 286)
        Me.KryptonLabel23.Name = "KryptonLabel23"
        Me.KryptonLabel23.Size = New System.Drawing.Size(150, 26)
        Me.KryptonLabel23.TabIndex = 14
        Me.KryptonLabel23.Values.Text = "Fuel Offset"
        '
        'BikeInfo_FuelOffset_Text
        '
        Me.BikeInfo_FuelOffset_Text.Location = New System.Drawing.Point(160, 286)
        Me.BikeInfo_FuelOffset_Text.Name = "BikeInfo_FuelOffset_Text"
        Me.BikeInfo_FuelOffset_Text.ReadOnly = True
        Me.BikeInfo_FuelOffset_Text.Size = New System.Drawing.Size(210, 26)
        Me.BikeInfo_FuelOffset_Text.TabIndex = 15
        '
        'KryptonGroupBox5
        '
        Me.KryptonGroupBox5.Location = New System.Drawing.Point(395, 4)
        Me.KryptonGroupBox5.Name = "KryptonGroupBox5"
        '
        'KryptonGroupBox5.Panel
        '
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.Faults_Text)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.ClearFaults_Button)
        Me.KryptonGroupBox5.Size = New System.Drawing.Size(369, 351)
        Me.KryptonGroupBox5.TabIndex = 1
        Me.KryptonGroupBox5.Values.Heading = "Fault Codes"
        '
        'Faults_Text
        '
        Me.Faults_Text.AutoSize = False
        Me.Faults_Text.Location = New System.Drawing.Point(5, 5)
        Me.Faults_Text.Name = "Faults_Text"
        Me.Faults_Text.Size = New System.Drawing.Size(355, 270)
        Me.Faults_Text.TabIndex = 0
        '
        'ClearFaults_Button
        '
        Me.ClearFaults_Button.Location = New System.Drawing.Point(5, 281)
        Me.ClearFaults_Button.Name = "ClearFaults_Button"
        Me.ClearFaults_Button.Size = New System.Drawing.Size(355, 36)
        Me.ClearFaults_Button.TabIndex = 1
        Me.ClearFaults_Button.Values.Text = "Clear Faults"
        '
        'RealTime_Header
        '
        Me.RealTime_Header.HeaderVisibleSecondary = False
        Me.RealTime_Header.Location = New System.Drawing.Point(816, 46)
        Me.RealTime_Header.Name = "RealTime_Header"
        '
        'RealTime_Header.Panel
        '
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox20)
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox22)
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox21)
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox19)
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox17)
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox18)
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox16)
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox27)
        Me.RealTime_Header.Panel.Controls.Add(Me.KryptonGroupBox31)
        Me.RealTime_Header.Size = New System.Drawing.Size(774, 389)
        Me.RealTime_Header.TabIndex = 267
        Me.RealTime_Header.ValuesPrimary.Heading = "Realtime Data"
        '
        'KryptonGroupBox20
        '
        Me.KryptonGroupBox20.Location = New System.Drawing.Point(9, 4)
        Me.KryptonGroupBox20.Name = "KryptonGroupBox20"
        '
        'KryptonGroupBox20.Panel
        '
        Me.KryptonGroupBox20.Panel.Controls.Add(Me.RPMText)
        Me.KryptonGroupBox20.Size = New System.Drawing.Size(247, 86)
        Me.KryptonGroupBox20.TabIndex = 0
        Me.KryptonGroupBox20.Values.Heading = "RPM"
        '
        'RPMText
        '
        Me.RPMText.AutoSize = False
        Me.RPMText.Location = New System.Drawing.Point(5, 5)
        Me.RPMText.Name = "RPMText"
        Me.RPMText.Size = New System.Drawing.Size(234, 43)
        Me.RPMText.TabIndex = 0
        '
        'KryptonGroupBox22
        '
        Me.KryptonGroupBox22.Location = New System.Drawing.Point(262, 4)
        Me.KryptonGroupBox22.Name = "KryptonGroupBox22"
        '
        'KryptonGroupBox22.Panel
        '
        Me.KryptonGroupBox22.Panel.Controls.Add(Me.ThrottlePosText)
        Me.KryptonGroupBox22.Size = New System.Drawing.Size(247, 86)
        Me.KryptonGroupBox22.TabIndex = 1
        Me.KryptonGroupBox22.Values.Heading = "Throttle Position"
        '
        'ThrottlePosText
        '
        Me.ThrottlePosText.AutoSize = False
        Me.ThrottlePosText.Location = New System.Drawing.Point(5, 5)
        Me.ThrottlePosText.Name = "ThrottlePosText"
        Me.ThrottlePosText.Size = New System.Drawing.Size(234, 43)
        Me.ThrottlePosText.TabIndex = 0
        '
        'KryptonGroupBox21
        '
        Me.KryptonGroupBox21.Location = New System.Drawing.Point(517, 4)
        Me.KryptonGroupBox21.Name = "KryptonGroupBox21"
        '
        'KryptonGroupBox21.Panel
        '
        Me.KryptonGroupBox21.Panel.Controls.Add(Me.GearText)
        Me.KryptonGroupBox21.Size = New System.Drawing.Size(247, 86)
        Me.KryptonGroupBox21.TabIndex = 2
        Me.KryptonGroupBox21.Values.Heading = "Gear"
        '
        'GearText
        '
        Me.GearText.AutoSize = False
        Me.GearText.Location = New System.Drawing.Point(5, 5)
        Me.GearText.Name = "GearText"
        Me.GearText.Size = New System.Drawing.Size(234, 43)
        Me.GearText.TabIndex = 0
        '
        'KryptonGroupBox19
        '
        Me.KryptonGroupBox19.Location = New System.Drawing.Point(9, 96)
        Me.KryptonGroupBox19.Name = "KryptonGroupBox19"
        '
        'KryptonGroupBox19.Panel
        '
        Me.KryptonGroupBox19.Panel.Controls.Add(Me.KryptonLabel31)
        Me.KryptonGroupBox19.Panel.Controls.Add(Me.ActiveMapText)
        Me.KryptonGroupBox19.Panel.Controls.Add(Me.KryptonLabel35)
        Me.KryptonGroupBox19.Panel.Controls.Add(Me.RT_FrontLambda_Text)
        Me.KryptonGroupBox19.Panel.Controls.Add(Me.KryptonLabel30)
        Me.KryptonGroupBox19.Panel.Controls.Add(Me.RT_RearLambda_Text)
        Me.KryptonGroupBox19.Size = New System.Drawing.Size(247, 126)
        Me.KryptonGroupBox19.TabIndex = 3
        Me.KryptonGroupBox19.Values.Heading = "Active Map / Lambda"
        '
        'KryptonLabel31
        '
        Me.KryptonLabel31.AutoSize = False
        Me.KryptonLabel31.Location = New System.Drawing.Point(5, 3)
        Me.KryptonLabel31.Name = "KryptonLabel31"
        Me.KryptonLabel31.Size = New System.Drawing.Size(75, 24)
        Me.KryptonLabel31.TabIndex = 0
        Me.KryptonLabel31.Values.Text = "Active Map"
        '
        'ActiveMapText
        '
        Me.ActiveMapText.AutoSize = False
        Me.ActiveMapText.Location = New System.Drawing.Point(5, 27)
        Me.ActiveMapText.Name = "ActiveMapText"
        Me.ActiveMapText.Size = New System.Drawing.Size(75, 43)
        Me.ActiveMapText.TabIndex = 1
        '
        'KryptonLabel35
        '
        Me.KryptonLabel35.AutoSize = False
        Me.KryptonLabel35.Location = New System.Drawing.Point(84, 3)
        Me.KryptonLabel35.Name = "KryptonLabel35"
        Me.KryptonLabel35.Size = New System.Drawing.Size(75, 24)
        Me.KryptonLabel35.TabIndex = 2
        Me.KryptonLabel35.Values.Text = "Front Lambda"
        '
        'RT_FrontLambda_Text
        '
        Me.RT_FrontLambda_Text.AutoSize = False
        Me.RT_FrontLambda_Text.Location = New System.Drawing.Point(84, 27)
        Me.RT_FrontLambda_Text.Name = "RT_FrontLambda_Text"
        Me.RT_FrontLambda_Text.Size = New System.Drawing.Size(75, 43)
        Me.RT_FrontLambda_Text.TabIndex = 3
        '
        'KryptonLabel30
        '
        Me.KryptonLabel30.AutoSize = False
        Me.KryptonLabel30.Location = New System.Drawing.Point(163, 3)
        Me.KryptonLabel30.Name = "KryptonLabel30"
        Me.KryptonLabel30.Size = New System.Drawing.Size(75, 24)
        Me.KryptonLabel30.TabIndex = 4
        Me.KryptonLabel30.Values.Text = "Rear Lambda"
        '
        'RT_RearLambda_Text
        '
        Me.RT_RearLambda_Text.AutoSize = False
        Me.RT_RearLambda_Text.Location = New System.Drawing.Point(163, 27)
        Me.RT_RearLambda_Text.Name = "RT_RearLambda_Text"
        Me.RT_RearLambda_Text.Size = New System.Drawing.Size(75, 43)
        Me.RT_RearLambda_Text.TabIndex = 5
        '
        'KryptonGroupBox17
        '
        Me.KryptonGroupBox17.Location = New System.Drawing.Point(262, 96)
        Me.KryptonGroupBox17.Name = "KryptonGroupBox17"
        '
        'KryptonGroupBox17.Panel
        '
        Me.KryptonGroupBox17.Panel.Controls.Add(Me.KryptonLabel19)
        Me.KryptonGroupBox17.Panel.Controls.Add(Me.AirTempText)
        Me.KryptonGroupBox17.Panel.Controls.Add(Me.KryptonLabel17)
        Me.KryptonGroupBox17.Panel.Controls.Add(Me.WaterTempText)
        Me.KryptonGroupBox17.Size = New System.Drawing.Size(247, 126)
        Me.KryptonGroupBox17.TabIndex = 4
        Me.KryptonGroupBox17.Values.Heading = "Temperature"
        '
        'KryptonLabel19
        '
        Me.KryptonLabel19.AutoSize = False
        Me.KryptonLabel19.Location = New System.Drawing.Point(5, 3)
        Me.KryptonLabel19.Name = "KryptonLabel19"
        Me.KryptonLabel19.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel19.TabIndex = 0
        Me.KryptonLabel19.Values.Text = "Air"
        '
        'AirTempText
        '
        Me.AirTempText.AutoSize = False
        Me.AirTempText.Location = New System.Drawing.Point(5, 27)
        Me.AirTempText.Name = "AirTempText"
        Me.AirTempText.Size = New System.Drawing.Size(115, 43)
        Me.AirTempText.TabIndex = 1
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.AutoSize = False
        Me.KryptonLabel17.Location = New System.Drawing.Point(124, 3)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel17.TabIndex = 2
        Me.KryptonLabel17.Values.Text = "Coolant"
        '
        'WaterTempText
        '
        Me.WaterTempText.AutoSize = False
        Me.WaterTempText.Location = New System.Drawing.Point(124, 27)
        Me.WaterTempText.Name = "WaterTempText"
        Me.WaterTempText.Size = New System.Drawing.Size(115, 43)
        Me.WaterTempText.TabIndex = 3
        '
        'KryptonGroupBox18
        '
        Me.KryptonGroupBox18.Location = New System.Drawing.Point(517, 96)
        Me.KryptonGroupBox18.Name = "KryptonGroupBox18"
        '
        'KryptonGroupBox18.Panel
        '
        Me.KryptonGroupBox18.Panel.Controls.Add(Me.KryptonLabel25)
        Me.KryptonGroupBox18.Panel.Controls.Add(Me.BattVoltageText)
        Me.KryptonGroupBox18.Panel.Controls.Add(Me.KryptonLabel27)
        Me.KryptonGroupBox18.Panel.Controls.Add(Me.BaroText)
        Me.KryptonGroupBox18.Size = New System.Drawing.Size(247, 126)
        Me.KryptonGroupBox18.TabIndex = 5
        Me.KryptonGroupBox18.Values.Heading = "Battery / Baro"
        '
        'KryptonLabel25
        '
        Me.KryptonLabel25.AutoSize = False
        Me.KryptonLabel25.Location = New System.Drawing.Point(5, 3)
        Me.KryptonLabel25.Name = "KryptonLabel25"
        Me.KryptonLabel25.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel25.TabIndex = 0
        Me.KryptonLabel25.Values.Text = "Battery"
        '
        'BattVoltageText
        '
        Me.BattVoltageText.AutoSize = False
        Me.BattVoltageText.Location = New System.Drawing.Point(5, 27)
        Me.BattVoltageText.Name = "BattVoltageText"
        Me.BattVoltageText.Size = New System.Drawing.Size(115, 43)
        Me.BattVoltageText.TabIndex = 1
        '
        'KryptonLabel27
        '
        Me.KryptonLabel27.AutoSize = False
        Me.KryptonLabel27.Location = New System.Drawing.Point(124, 3)
        Me.KryptonLabel27.Name = "KryptonLabel27"
        Me.KryptonLabel27.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel27.TabIndex = 2
        Me.KryptonLabel27.Values.Text = "Baro Pressure"
        '
        'BaroText
        '
        Me.BaroText.AutoSize = False
        Me.BaroText.Location = New System.Drawing.Point(124, 27)
        Me.BaroText.Name = "BaroText"
        Me.BaroText.Size = New System.Drawing.Size(115, 43)
        Me.BaroText.TabIndex = 3
        '
        'KryptonGroupBox16
        '
        Me.KryptonGroupBox16.Location = New System.Drawing.Point(9, 228)
        Me.KryptonGroupBox16.Name = "KryptonGroupBox16"
        '
        'KryptonGroupBox16.Panel
        '
        Me.KryptonGroupBox16.Panel.Controls.Add(Me.KryptonLabel36)
        Me.KryptonGroupBox16.Panel.Controls.Add(Me.FrontFuelText)
        Me.KryptonGroupBox16.Panel.Controls.Add(Me.KryptonLabel34)
        Me.KryptonGroupBox16.Panel.Controls.Add(Me.RearFuelText)
        Me.KryptonGroupBox16.Size = New System.Drawing.Size(247, 126)
        Me.KryptonGroupBox16.TabIndex = 6
        Me.KryptonGroupBox16.Values.Heading = "Injection Quantity"
        '
        'KryptonLabel36
        '
        Me.KryptonLabel36.AutoSize = False
        Me.KryptonLabel36.Location = New System.Drawing.Point(5, 3)
        Me.KryptonLabel36.Name = "KryptonLabel36"
        Me.KryptonLabel36.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel36.TabIndex = 0
        Me.KryptonLabel36.Values.Text = "Front"
        '
        'FrontFuelText
        '
        Me.FrontFuelText.AutoSize = False
        Me.FrontFuelText.Location = New System.Drawing.Point(5, 27)
        Me.FrontFuelText.Name = "FrontFuelText"
        Me.FrontFuelText.Size = New System.Drawing.Size(115, 43)
        Me.FrontFuelText.TabIndex = 1
        '
        'KryptonLabel34
        '
        Me.KryptonLabel34.AutoSize = False
        Me.KryptonLabel34.Location = New System.Drawing.Point(124, 3)
        Me.KryptonLabel34.Name = "KryptonLabel34"
        Me.KryptonLabel34.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel34.TabIndex = 2
        Me.KryptonLabel34.Values.Text = "Rear"
        '
        'RearFuelText
        '
        Me.RearFuelText.AutoSize = False
        Me.RearFuelText.Location = New System.Drawing.Point(124, 27)
        Me.RearFuelText.Name = "RearFuelText"
        Me.RearFuelText.Size = New System.Drawing.Size(115, 43)
        Me.RearFuelText.TabIndex = 3
        '
        'KryptonGroupBox27
        '
        Me.KryptonGroupBox27.Location = New System.Drawing.Point(262, 228)
        Me.KryptonGroupBox27.Name = "KryptonGroupBox27"
        '
        'KryptonGroupBox27.Panel
        '
        Me.KryptonGroupBox27.Panel.Controls.Add(Me.KryptonLabel40)
        Me.KryptonGroupBox27.Panel.Controls.Add(Me.FrontSparkText)
        Me.KryptonGroupBox27.Panel.Controls.Add(Me.KryptonLabel38)
        Me.KryptonGroupBox27.Panel.Controls.Add(Me.RearSparkText)
        Me.KryptonGroupBox27.Size = New System.Drawing.Size(247, 126)
        Me.KryptonGroupBox27.TabIndex = 7
        Me.KryptonGroupBox27.Values.Heading = "Ignition Timing"
        '
        'KryptonLabel40
        '
        Me.KryptonLabel40.AutoSize = False
        Me.KryptonLabel40.Location = New System.Drawing.Point(5, 3)
        Me.KryptonLabel40.Name = "KryptonLabel40"
        Me.KryptonLabel40.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel40.TabIndex = 0
        Me.KryptonLabel40.Values.Text = "Front"
        '
        'FrontSparkText
        '
        Me.FrontSparkText.AutoSize = False
        Me.FrontSparkText.Location = New System.Drawing.Point(5, 27)
        Me.FrontSparkText.Name = "FrontSparkText"
        Me.FrontSparkText.Size = New System.Drawing.Size(115, 43)
        Me.FrontSparkText.TabIndex = 1
        '
        'KryptonLabel38
        '
        Me.KryptonLabel38.AutoSize = False
        Me.KryptonLabel38.Location = New System.Drawing.Point(124, 3)
        Me.KryptonLabel38.Name = "KryptonLabel38"
        Me.KryptonLabel38.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel38.TabIndex = 2
        Me.KryptonLabel38.Values.Text = "Rear"
        '
        'RearSparkText
        '
        Me.RearSparkText.AutoSize = False
        Me.RearSparkText.Location = New System.Drawing.Point(124, 27)
        Me.RearSparkText.Name = "RearSparkText"
        Me.RearSparkText.Size = New System.Drawing.Size(115, 43)
        Me.RearSparkText.TabIndex = 3
        '
        'KryptonGroupBox31
        '
        Me.KryptonGroupBox31.Location = New System.Drawing.Point(517, 228)
        Me.KryptonGroupBox31.Name = "KryptonGroupBox31"
        '
        'KryptonGroupBox31.Panel
        '
        Me.KryptonGroupBox31.Panel.Controls.Add(Me.KryptonLabel44)
        Me.KryptonGroupBox31.Panel.Controls.Add(Me.FrontPhaseText)
        Me.KryptonGroupBox31.Panel.Controls.Add(Me.KryptonLabel42)
        Me.KryptonGroupBox31.Panel.Controls.Add(Me.RearPhaseText)
        Me.KryptonGroupBox31.Size = New System.Drawing.Size(247, 126)
        Me.KryptonGroupBox31.TabIndex = 8
        Me.KryptonGroupBox31.Values.Heading = "Injection Phase"
        '
        'KryptonLabel44
        '
        Me.KryptonLabel44.AutoSize = False
        Me.KryptonLabel44.Location = New System.Drawing.Point(5, 3)
        Me.KryptonLabel44.Name = "KryptonLabel44"
        Me.KryptonLabel44.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel44.TabIndex = 0
        Me.KryptonLabel44.Values.Text = "Front"
        '
        'FrontPhaseText
        '
        Me.FrontPhaseText.AutoSize = False
        Me.FrontPhaseText.Location = New System.Drawing.Point(5, 27)
        Me.FrontPhaseText.Name = "FrontPhaseText"
        Me.FrontPhaseText.Size = New System.Drawing.Size(115, 43)
        Me.FrontPhaseText.TabIndex = 1
        '
        'KryptonLabel42
        '
        Me.KryptonLabel42.AutoSize = False
        Me.KryptonLabel42.Location = New System.Drawing.Point(124, 3)
        Me.KryptonLabel42.Name = "KryptonLabel42"
        Me.KryptonLabel42.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel42.TabIndex = 2
        Me.KryptonLabel42.Values.Text = "Rear"
        '
        'RearPhaseText
        '
        Me.RearPhaseText.AutoSize = False
        Me.RearPhaseText.Location = New System.Drawing.Point(124, 27)
        Me.RearPhaseText.Name = "RearPhaseText"
        Me.RearPhaseText.Size = New System.Drawing.Size(115, 43)
        Me.RearPhaseText.TabIndex = 3
        '
        'Settings_Header
        '
        Me.Settings_Header.HeaderVisibleSecondary = False
        Me.Settings_Header.Location = New System.Drawing.Point(10, 444)
        Me.Settings_Header.Name = "Settings_Header"
        '
        'Settings_Header.Panel
        '
        Me.Settings_Header.Panel.Controls.Add(Me.KryptonGroupBox6)
        Me.Settings_Header.Panel.Controls.Add(Me.KryptonGroupBox10)
        Me.Settings_Header.Panel.Controls.Add(Me.KryptonGroupBox11)
        Me.Settings_Header.Panel.Controls.Add(Me.KryptonGroupBox15)
        Me.Settings_Header.Size = New System.Drawing.Size(774, 389)
        Me.Settings_Header.TabIndex = 270
        Me.Settings_Header.ValuesPrimary.Heading = "Settings"
        '
        'KryptonGroupBox15
        '
        Me.KryptonGroupBox15.Location = New System.Drawing.Point(9, 185)
        Me.KryptonGroupBox15.Name = "KryptonGroupBox15"
        '
        'KryptonGroupBox15.Panel
        '
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.KryptonLabel32)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.StartAddress_TextBox)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.StartAddressError_Label)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.ReadAddress_Button)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.KryptonLabel29)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.BytesToRead_TextBox)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.ByteReadError_Label)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.PollAddress_Button)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.KryptonLabel26)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.Reply_Small_TextBox)
        Me.KryptonGroupBox15.Panel.Controls.Add(Me.KryptonTextBox1)
        Me.KryptonGroupBox15.Size = New System.Drawing.Size(755, 170)
        Me.KryptonGroupBox15.TabIndex = 325
        Me.KryptonGroupBox15.Values.Heading = "Read ECU Address"
    End Sub

End Class
