Partial Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.KryptonTextBox1.Enabled = False
        Me.KryptonTextBox1.Location = New System.Drawing.Point(129, 106)
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.Size = New System.Drawing.Size(393, 26)
        Me.KryptonTextBox1.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.KryptonTextBox1.StateCommon.Content.Color1 = System.Drawing.Color.Black
        Me.KryptonTextBox1.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonTextBox1.TabIndex = 355
        '
        'StartAddressError_Label
        '
        Me.StartAddressError_Label.AutoSize = False
        Me.StartAddressError_Label.Location = New System.Drawing.Point(238, 8)
        Me.StartAddressError_Label.Name = "StartAddressError_Label"
        Me.StartAddressError_Label.Size = New System.Drawing.Size(284, 27)
        Me.StartAddressError_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.StartAddressError_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartAddressError_Label.TabIndex = 354
        Me.StartAddressError_Label.Values.Text = "StartAddressError_Label"
        Me.StartAddressError_Label.Visible = False
        '
        'ByteReadError_Label
        '
        Me.ByteReadError_Label.AutoSize = False
        Me.ByteReadError_Label.Location = New System.Drawing.Point(238, 41)
        Me.ByteReadError_Label.Name = "ByteReadError_Label"
        Me.ByteReadError_Label.Size = New System.Drawing.Size(284, 27)
        Me.ByteReadError_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.ByteReadError_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ByteReadError_Label.TabIndex = 353
        Me.ByteReadError_Label.Values.Text = "ByteReadError_Label"
        Me.ByteReadError_Label.Visible = False
        '
        'Reply_Small_TextBox
        '
        Me.Reply_Small_TextBox.Enabled = False
        Me.Reply_Small_TextBox.Location = New System.Drawing.Point(129, 74)
        Me.Reply_Small_TextBox.Name = "Reply_Small_TextBox"
        Me.Reply_Small_TextBox.Size = New System.Drawing.Size(619, 26)
        Me.Reply_Small_TextBox.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.Reply_Small_TextBox.StateCommon.Content.Color1 = System.Drawing.Color.Black
        Me.Reply_Small_TextBox.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reply_Small_TextBox.TabIndex = 352
        '
        'BytesToRead_TextBox
        '
        Me.BytesToRead_TextBox.Enabled = False
        Me.BytesToRead_TextBox.Location = New System.Drawing.Point(129, 41)
        Me.BytesToRead_TextBox.MaxLength = 3
        Me.BytesToRead_TextBox.Name = "BytesToRead_TextBox"
        Me.BytesToRead_TextBox.Size = New System.Drawing.Size(103, 26)
        Me.BytesToRead_TextBox.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.BytesToRead_TextBox.StateCommon.Content.Color1 = System.Drawing.Color.Black
        Me.BytesToRead_TextBox.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BytesToRead_TextBox.TabIndex = 351
        '
        'KryptonLabel29
        '
        Me.KryptonLabel29.AutoSize = False
        Me.KryptonLabel29.Location = New System.Drawing.Point(4, 41)
        Me.KryptonLabel29.Name = "KryptonLabel29"
        Me.KryptonLabel29.Size = New System.Drawing.Size(120, 27)
        Me.KryptonLabel29.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel29.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel29.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonLabel29.TabIndex = 350
        Me.KryptonLabel29.Values.Text = "Bytes To Read"
        '
        'PollAddress_Button
        '
        Me.PollAddress_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.PollAddress_Button.Enabled = False
        Me.PollAddress_Button.Location = New System.Drawing.Point(528, 41)
        Me.PollAddress_Button.Name = "PollAddress_Button"
        Me.PollAddress_Button.Size = New System.Drawing.Size(220, 27)
        Me.PollAddress_Button.StateCommon.Back.Color1 = System.Drawing.Color.LightGray
        Me.PollAddress_Button.StateCommon.Back.Color2 = System.Drawing.Color.LightGray
        Me.PollAddress_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.PollAddress_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.PollAddress_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.PollAddress_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PollAddress_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.PollAddress_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.PollAddress_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.PollAddress_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.PollAddress_Button.TabIndex = 349
        Me.PollAddress_Button.TabStop = False
        Me.PollAddress_Button.Values.Text = "Poll Address"
        '
        'ReadAddress_Button
        '
        Me.ReadAddress_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.ReadAddress_Button.Enabled = False
        Me.ReadAddress_Button.Location = New System.Drawing.Point(528, 8)
        Me.ReadAddress_Button.Name = "ReadAddress_Button"
        Me.ReadAddress_Button.Size = New System.Drawing.Size(220, 27)
        Me.ReadAddress_Button.StateCommon.Back.Color1 = System.Drawing.Color.LightGray
        Me.ReadAddress_Button.StateCommon.Back.Color2 = System.Drawing.Color.LightGray
        Me.ReadAddress_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.ReadAddress_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.ReadAddress_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.ReadAddress_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadAddress_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.ReadAddress_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.ReadAddress_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.ReadAddress_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.ReadAddress_Button.TabIndex = 348
        Me.ReadAddress_Button.TabStop = False
        Me.ReadAddress_Button.Values.Text = "Read Address"
        '
        'KryptonLabel32
        '
        Me.KryptonLabel32.AutoSize = False
        Me.KryptonLabel32.Location = New System.Drawing.Point(7, 8)
        Me.KryptonLabel32.Name = "KryptonLabel32"
        Me.KryptonLabel32.Size = New System.Drawing.Size(116, 27)
        Me.KryptonLabel32.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel32.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel32.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonLabel32.TabIndex = 347
        Me.KryptonLabel32.Values.Text = "Read Address"
        '
        'StartAddress_TextBox
        '
        Me.StartAddress_TextBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.StartAddress_TextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.StartAddress_TextBox.Enabled = False
        Me.StartAddress_TextBox.Location = New System.Drawing.Point(129, 8)
        Me.StartAddress_TextBox.MaxLength = 8
        Me.StartAddress_TextBox.Name = "StartAddress_TextBox"
        Me.StartAddress_TextBox.Size = New System.Drawing.Size(103, 26)
        Me.StartAddress_TextBox.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.StartAddress_TextBox.StateCommon.Content.Color1 = System.Drawing.Color.Black
        Me.StartAddress_TextBox.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartAddress_TextBox.TabIndex = 346
        '
        'KryptonLabel26
        '
        Me.KryptonLabel26.AutoSize = False
        Me.KryptonLabel26.Location = New System.Drawing.Point(2, 74)
        Me.KryptonLabel26.Name = "KryptonLabel26"
        Me.KryptonLabel26.Size = New System.Drawing.Size(121, 26)
        Me.KryptonLabel26.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel26.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel26.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonLabel26.TabIndex = 345
        Me.KryptonLabel26.TabStop = False
        Me.KryptonLabel26.Values.Text = "ECU Reply"
        '
        'KryptonGroupBox11
        '
        Me.KryptonGroupBox11.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox11.Location = New System.Drawing.Point(517, 4)
        Me.KryptonGroupBox11.Name = "KryptonGroupBox11"
        '
        'KryptonGroupBox11.Panel
        '
        Me.KryptonGroupBox11.Panel.Controls.Add(Me.KryptonCheckBox2)
        Me.KryptonGroupBox11.Panel.Controls.Add(Me.KryptonCheckBox1)
        Me.KryptonGroupBox11.Panel.Controls.Add(Me.ST_UploadMU_ReadDelay_TextBox)
        Me.KryptonGroupBox11.Panel.Controls.Add(Me.KryptonLabel15)
        Me.KryptonGroupBox11.Size = New System.Drawing.Size(247, 175)
        Me.KryptonGroupBox11.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox11.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox11.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox11.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox11.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox11.TabIndex = 324
        Me.KryptonGroupBox11.Text = "Upload Settings"
        Me.KryptonGroupBox11.Values.Heading = "Upload Settings"
        '
        'KryptonCheckBox2
        '
        Me.KryptonCheckBox2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.KryptonCheckBox2.Checked = My.MySettings.Default.CheckForUpdate
        Me.KryptonCheckBox2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckForUpdate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.KryptonCheckBox2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(73, 70)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(167, 23)
        Me.KryptonCheckBox2.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonCheckBox2.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonCheckBox2.TabIndex = 343
        Me.KryptonCheckBox2.TabStop = False
        Me.KryptonCheckBox2.Text = "Filter Custom Maps"
        Me.KryptonCheckBox2.Values.Text = "Filter Custom Maps"
        Me.KryptonCheckBox2.Visible = False
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.KryptonCheckBox1.Checked = My.MySettings.Default.CheckForUpdate
        Me.KryptonCheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckForUpdate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.KryptonCheckBox1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(134, 41)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(106, 23)
        Me.KryptonCheckBox1.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonCheckBox1.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonCheckBox1.TabIndex = 342
        Me.KryptonCheckBox1.TabStop = False
        Me.KryptonCheckBox1.Text = "Filter Maps"
        Me.KryptonCheckBox1.Values.Text = "Filter Maps"
        Me.KryptonCheckBox1.Visible = False
        '
        'ST_UploadMU_ReadDelay_TextBox
        '
        Me.ST_UploadMU_ReadDelay_TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MU_ReadDelay", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ST_UploadMU_ReadDelay_TextBox.Location = New System.Drawing.Point(141, 7)
        Me.ST_UploadMU_ReadDelay_TextBox.Mask = "##"
        Me.ST_UploadMU_ReadDelay_TextBox.Name = "ST_UploadMU_ReadDelay_TextBox"
        Me.ST_UploadMU_ReadDelay_TextBox.Size = New System.Drawing.Size(99, 27)
        Me.ST_UploadMU_ReadDelay_TextBox.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.ST_UploadMU_ReadDelay_TextBox.StateCommon.Content.Color1 = System.Drawing.Color.DimGray
        Me.ST_UploadMU_ReadDelay_TextBox.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ST_UploadMU_ReadDelay_TextBox.TabIndex = 338
        Me.ST_UploadMU_ReadDelay_TextBox.Text = My.MySettings.Default.MU_ReadDelay
        Me.ST_UploadMU_ReadDelay_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.AutoSize = False
        Me.KryptonLabel15.Location = New System.Drawing.Point(14, 7)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(121, 26)
        Me.KryptonLabel15.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel15.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel15.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonLabel15.TabIndex = 336
        Me.KryptonLabel15.TabStop = False
        Me.KryptonLabel15.Values.Text = "Read Delay"
        '
        'KryptonGroupBox10
        '
        Me.KryptonGroupBox10.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox10.Location = New System.Drawing.Point(262, 4)
        Me.KryptonGroupBox10.Name = "KryptonGroupBox10"
        '
        'KryptonGroupBox10.Panel
        '
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.KryptonRadioButton1)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.KryptonRadioButton2)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.ST_RealtimeLogToFile_CheckBox)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.ST_RealtimeRefreshRate_TextBox)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.KryptonLabel28)
        Me.KryptonGroupBox10.Size = New System.Drawing.Size(247, 175)
        Me.KryptonGroupBox10.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox10.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox10.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox10.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox10.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox10.TabIndex = 323
        Me.KryptonGroupBox10.Text = "Realtime Log Settings"
        Me.KryptonGroupBox10.Values.Heading = "Realtime Log Settings"
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.CheckPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Right
        Me.KryptonRadioButton1.Enabled = False
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(98, 94)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(142, 23)
        Me.KryptonRadioButton1.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonRadioButton1.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonRadioButton1.TabIndex = 345
        Me.KryptonRadioButton1.Values.Text = "Log To STF File"
        Me.KryptonRadioButton1.Visible = False
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Checked = True
        Me.KryptonRadioButton2.CheckPosition = ComponentFactory.Krypton.Toolkit.VisualOrientation.Right
        Me.KryptonRadioButton2.Enabled = False
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(98, 65)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(142, 23)
        Me.KryptonRadioButton2.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonRadioButton2.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonRadioButton2.TabIndex = 344
        Me.KryptonRadioButton2.Values.Text = "Log To Text File"
        Me.KryptonRadioButton2.Visible = False
        '
        'ST_RealtimeLogToFile_CheckBox
        '
        Me.ST_RealtimeLogToFile_CheckBox.Checked = My.MySettings.Default.RealtimeLogToFile
        Me.ST_RealtimeLogToFile_CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RealtimeLogToFile", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ST_RealtimeLogToFile_CheckBox.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.ST_RealtimeLogToFile_CheckBox.Location = New System.Drawing.Point(63, 36)
        Me.ST_RealtimeLogToFile_CheckBox.Name = "ST_RealtimeLogToFile_CheckBox"
        Me.ST_RealtimeLogToFile_CheckBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ST_RealtimeLogToFile_CheckBox.Size = New System.Drawing.Size(177, 23)
        Me.ST_RealtimeLogToFile_CheckBox.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.ST_RealtimeLogToFile_CheckBox.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ST_RealtimeLogToFile_CheckBox.TabIndex = 341
        Me.ST_RealtimeLogToFile_CheckBox.TabStop = False
        Me.ST_RealtimeLogToFile_CheckBox.Text = "Log Realtime To File"
        Me.ST_RealtimeLogToFile_CheckBox.Values.Text = "Log Realtime To File"
        Me.ST_RealtimeLogToFile_CheckBox.Visible = False
        '
        'ST_RealtimeRefreshRate_TextBox
        '
        Me.ST_RealtimeRefreshRate_TextBox.AllowPromptAsInput = False
        Me.ST_RealtimeRefreshRate_TextBox.BeepOnError = True
        Me.ST_RealtimeRefreshRate_TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "RealtimeRefreshRate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ST_RealtimeRefreshRate_TextBox.Location = New System.Drawing.Point(191, 7)
        Me.ST_RealtimeRefreshRate_TextBox.Mask = "90"
        Me.ST_RealtimeRefreshRate_TextBox.Name = "ST_RealtimeRefreshRate_TextBox"
        Me.ST_RealtimeRefreshRate_TextBox.Size = New System.Drawing.Size(49, 27)
        Me.ST_RealtimeRefreshRate_TextBox.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.ST_RealtimeRefreshRate_TextBox.StateCommon.Content.Color1 = System.Drawing.Color.DimGray
        Me.ST_RealtimeRefreshRate_TextBox.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ST_RealtimeRefreshRate_TextBox.TabIndex = 340
        Me.ST_RealtimeRefreshRate_TextBox.Text = My.MySettings.Default.RealtimeRefreshRate
        Me.ST_RealtimeRefreshRate_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KryptonLabel28
        '
        Me.KryptonLabel28.AutoSize = False
        Me.KryptonLabel28.Location = New System.Drawing.Point(14, 7)
        Me.KryptonLabel28.Name = "KryptonLabel28"
        Me.KryptonLabel28.Size = New System.Drawing.Size(171, 26)
        Me.KryptonLabel28.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel28.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel28.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonLabel28.TabIndex = 339
        Me.KryptonLabel28.TabStop = False
        Me.KryptonLabel28.Values.Text = "Screen Refresh Rate"
        '
        'KryptonGroupBox6
        '
        Me.KryptonGroupBox6.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox6.Location = New System.Drawing.Point(9, 4)
        Me.KryptonGroupBox6.Name = "KryptonGroupBox6"
        '
        'KryptonGroupBox6.Panel
        '
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.ST_CheckForUpdate_Button)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.ST_ProduceDeBugFile_CheckBox)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.ST_CableSerial_Text)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.KryptonLabel24)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.ST_AutoUpdate_Checkbox)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.ST_SoftwareVer_Text)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.KryptonLabel18)
        Me.KryptonGroupBox6.Size = New System.Drawing.Size(247, 175)
        Me.KryptonGroupBox6.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox6.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox6.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox6.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox6.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox6.TabIndex = 322
        Me.KryptonGroupBox6.Text = "Program Settings"
        Me.KryptonGroupBox6.Values.Heading = "Program Settings"
        '
        'ST_CheckForUpdate_Button
        '
        Me.ST_CheckForUpdate_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.ST_CheckForUpdate_Button.Location = New System.Drawing.Point(4, 103)
        Me.ST_CheckForUpdate_Button.Name = "ST_CheckForUpdate_Button"
        Me.ST_CheckForUpdate_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.ST_CheckForUpdate_Button.Size = New System.Drawing.Size(234, 36)
        Me.ST_CheckForUpdate_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.ST_CheckForUpdate_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.ST_CheckForUpdate_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.ST_CheckForUpdate_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ST_CheckForUpdate_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.ST_CheckForUpdate_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.ST_CheckForUpdate_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.ST_CheckForUpdate_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.ST_CheckForUpdate_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.ST_CheckForUpdate_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.ST_CheckForUpdate_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.ST_CheckForUpdate_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.ST_CheckForUpdate_Button.TabIndex = 350
        Me.ST_CheckForUpdate_Button.TabStop = False
        Me.ST_CheckForUpdate_Button.Values.Text = "Check For Update"
        '
        'ST_ProduceDeBugFile_CheckBox
        '
        Me.ST_ProduceDeBugFile_CheckBox.Checked = My.MySettings.Default.ProduceDeBugFile
        Me.ST_ProduceDeBugFile_CheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ProduceDeBugFile", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ST_ProduceDeBugFile_CheckBox.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.ST_ProduceDeBugFile_CheckBox.Location = New System.Drawing.Point(62, 7)
        Me.ST_ProduceDeBugFile_CheckBox.Name = "ST_ProduceDeBugFile_CheckBox"
        Me.ST_ProduceDeBugFile_CheckBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ST_ProduceDeBugFile_CheckBox.Size = New System.Drawing.Size(170, 23)
        Me.ST_ProduceDeBugFile_CheckBox.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.ST_ProduceDeBugFile_CheckBox.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ST_ProduceDeBugFile_CheckBox.TabIndex = 344
        Me.ST_ProduceDeBugFile_CheckBox.TabStop = False
        Me.ST_ProduceDeBugFile_CheckBox.Text = "Produce Debug File"
        Me.ST_ProduceDeBugFile_CheckBox.Values.Text = "Produce Debug File"
        '
        'ST_CableSerial_Text
        '
        Me.ST_CableSerial_Text.Location = New System.Drawing.Point(135, 73)
        Me.ST_CableSerial_Text.Name = "ST_CableSerial_Text"
        Me.ST_CableSerial_Text.Size = New System.Drawing.Size(99, 26)
        Me.ST_CableSerial_Text.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.ST_CableSerial_Text.StateCommon.Content.Color1 = System.Drawing.Color.DimGray
        Me.ST_CableSerial_Text.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ST_CableSerial_Text.TabIndex = 343
        Me.ST_CableSerial_Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KryptonLabel24
        '
        Me.KryptonLabel24.AutoSize = False
        Me.KryptonLabel24.Location = New System.Drawing.Point(8, 73)
        Me.KryptonLabel24.Name = "KryptonLabel24"
        Me.KryptonLabel24.Size = New System.Drawing.Size(121, 26)
        Me.KryptonLabel24.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel24.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel24.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonLabel24.TabIndex = 342
        Me.KryptonLabel24.TabStop = False
        Me.KryptonLabel24.Values.Text = "Cable Serial"
        '
        'ST_AutoUpdate_Checkbox
        '
        Me.ST_AutoUpdate_Checkbox.Checked = My.MySettings.Default.CheckForUpdate
        Me.ST_AutoUpdate_Checkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ST_AutoUpdate_Checkbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckForUpdate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ST_AutoUpdate_Checkbox.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.ST_AutoUpdate_Checkbox.Location = New System.Drawing.Point(62, 108)
        Me.ST_AutoUpdate_Checkbox.Name = "ST_AutoUpdate_Checkbox"
        Me.ST_AutoUpdate_Checkbox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ST_AutoUpdate_Checkbox.Size = New System.Drawing.Size(166, 23)
        Me.ST_AutoUpdate_Checkbox.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.ST_AutoUpdate_Checkbox.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ST_AutoUpdate_Checkbox.TabIndex = 341
        Me.ST_AutoUpdate_Checkbox.TabStop = False
        Me.ST_AutoUpdate_Checkbox.Text = "Check For Updates"
        Me.ST_AutoUpdate_Checkbox.Values.Text = "Check For Updates"
        Me.ST_AutoUpdate_Checkbox.Visible = False
        '
        'ST_SoftwareVer_Text
        '
        Me.ST_SoftwareVer_Text.Location = New System.Drawing.Point(135, 41)
        Me.ST_SoftwareVer_Text.Name = "ST_SoftwareVer_Text"
        Me.ST_SoftwareVer_Text.Size = New System.Drawing.Size(99, 26)
        Me.ST_SoftwareVer_Text.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.ST_SoftwareVer_Text.StateCommon.Content.Color1 = System.Drawing.Color.DimGray
        Me.ST_SoftwareVer_Text.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ST_SoftwareVer_Text.TabIndex = 340
        Me.ST_SoftwareVer_Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KryptonLabel18
        '
        Me.KryptonLabel18.AutoSize = False
        Me.KryptonLabel18.Location = New System.Drawing.Point(8, 41)
        Me.KryptonLabel18.Name = "KryptonLabel18"
        Me.KryptonLabel18.Size = New System.Drawing.Size(121, 26)
        Me.KryptonLabel18.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel18.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel18.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.KryptonLabel18.TabIndex = 339
        Me.KryptonLabel18.TabStop = False
        Me.KryptonLabel18.Values.Text = "Software Ver."
        '
        'MapUploader_Header
        '
        Me.MapUploader_Header.CollapseTarget = ComponentFactory.Krypton.Toolkit.HeaderGroupCollapsedTarget.CollapsedToBoth
        Me.MapUploader_Header.HeaderVisibleSecondary = False
        Me.MapUploader_Header.Location = New System.Drawing.Point(816, 836)
        Me.MapUploader_Header.Name = "MapUploader_Header"
        '
        'MapUploader_Header.Panel
        '
        Me.MapUploader_Header.Panel.Controls.Add(Me.KryptonGroupBox23)
        Me.MapUploader_Header.Panel.Controls.Add(Me.KryptonGroupBox14)
        Me.MapUploader_Header.Panel.Controls.Add(Me.KryptonGroupBox13)
        Me.MapUploader_Header.Panel.Controls.Add(Me.KryptonGroupBox12)
        Me.MapUploader_Header.Size = New System.Drawing.Size(774, 389)
        Me.MapUploader_Header.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.MapUploader_Header.StateCommon.HeaderPrimary.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.MapUploader_Header.StateCommon.HeaderPrimary.Back.Color2 = System.Drawing.Color.Silver
        Me.MapUploader_Header.StateCommon.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.MapUploader_Header.TabIndex = 269
        Me.MapUploader_Header.ValuesPrimary.Heading = "Upload Map"
        Me.MapUploader_Header.ValuesPrimary.Image = Nothing
        Me.MapUploader_Header.ValuesSecondary.Heading = ""
        '
        'KryptonGroupBox23
        '
        Me.KryptonGroupBox23.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox23.Location = New System.Drawing.Point(262, 98)
        Me.KryptonGroupBox23.Name = "KryptonGroupBox23"
        '
        'KryptonGroupBox23.Panel
        '
        Me.KryptonGroupBox23.Panel.Controls.Add(Me.MU_ReadInfo_Text)
        Me.KryptonGroupBox23.Panel.Controls.Add(Me.MU_Read_ProgressBar)
        Me.KryptonGroupBox23.Panel.Controls.Add(Me.MU_ReadMap_Button)
        Me.KryptonGroupBox23.Size = New System.Drawing.Size(502, 93)
        Me.KryptonGroupBox23.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox23.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox23.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox23.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox23.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox23.TabIndex = 325
        Me.KryptonGroupBox23.Text = "Read Map From ECU"
        Me.KryptonGroupBox23.Values.Heading = "Read Map From ECU"
        '
        'MU_ReadInfo_Text
        '
        Me.MU_ReadInfo_Text.Location = New System.Drawing.Point(5, 34)
        Me.MU_ReadInfo_Text.Multiline = False
        Me.MU_ReadInfo_Text.Name = "MU_ReadInfo_Text"
        Me.MU_ReadInfo_Text.Size = New System.Drawing.Size(241, 26)
        Me.MU_ReadInfo_Text.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.MU_ReadInfo_Text.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.MU_ReadInfo_Text.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_ReadInfo_Text.StateCommon.Content.Color1 = System.Drawing.Color.DimGray
        Me.MU_ReadInfo_Text.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MU_ReadInfo_Text.TabIndex = 332
        Me.MU_ReadInfo_Text.TabStop = False
        Me.MU_ReadInfo_Text.Text = ""
        '
        'MU_Read_ProgressBar
        '
        Me.MU_Read_ProgressBar.Location = New System.Drawing.Point(5, 6)
        Me.MU_Read_ProgressBar.Name = "MU_Read_ProgressBar"
        Me.MU_Read_ProgressBar.Size = New System.Drawing.Size(488, 23)
        Me.MU_Read_ProgressBar.TabIndex = 331
        '
        'MU_ReadMap_Button
        '
        Me.MU_ReadMap_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.MU_ReadMap_Button.Location = New System.Drawing.Point(252, 35)
        Me.MU_ReadMap_Button.Name = "MU_ReadMap_Button"
        Me.MU_ReadMap_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.MU_ReadMap_Button.Size = New System.Drawing.Size(241, 25)
        Me.MU_ReadMap_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_ReadMap_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_ReadMap_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.MU_ReadMap_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MU_ReadMap_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.MU_ReadMap_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_ReadMap_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.MU_ReadMap_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.MU_ReadMap_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.MU_ReadMap_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_ReadMap_Button.TabIndex = 328
        Me.MU_ReadMap_Button.TabStop = False
        Me.MU_ReadMap_Button.Values.Text = "Read Map From ECU"
        '
        'KryptonGroupBox14
        '
        Me.KryptonGroupBox14.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox14.Location = New System.Drawing.Point(9, 4)
        Me.KryptonGroupBox14.Name = "KryptonGroupBox14"
        '
        'KryptonGroupBox14.Panel
        '
        Me.KryptonGroupBox14.Panel.Controls.Add(Me.MU_MapList_Text)
        Me.KryptonGroupBox14.Size = New System.Drawing.Size(247, 351)
        Me.KryptonGroupBox14.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox14.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox14.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox14.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox14.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox14.TabIndex = 324
        Me.KryptonGroupBox14.Text = "Map List"
        Me.KryptonGroupBox14.Values.Heading = "Map List"
        '
        'MU_MapList_Text
        '
        Me.MU_MapList_Text.Location = New System.Drawing.Point(3, 3)
        Me.MU_MapList_Text.Name = "MU_MapList_Text"
        Me.MU_MapList_Text.Size = New System.Drawing.Size(236, 319)
        Me.MU_MapList_Text.StateCheckedNormal.Item.Back.Color1 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateCheckedNormal.Item.Back.Color2 = System.Drawing.Color.DarkGray
        Me.MU_MapList_Text.StateCheckedNormal.Item.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_MapList_Text.StateCheckedNormal.Item.Border.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateCheckedNormal.Item.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_MapList_Text.StateCheckedPressed.Item.Back.Color1 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateCheckedPressed.Item.Back.Color2 = System.Drawing.Color.DarkGray
        Me.MU_MapList_Text.StateCheckedPressed.Item.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_MapList_Text.StateCheckedPressed.Item.Border.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateCheckedPressed.Item.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_MapList_Text.StateCheckedTracking.Item.Back.Color1 = System.Drawing.Color.LightGray
        Me.MU_MapList_Text.StateCheckedTracking.Item.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateCheckedTracking.Item.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_MapList_Text.StateCheckedTracking.Item.Border.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateCheckedTracking.Item.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_MapList_Text.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.MU_MapList_Text.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_MapList_Text.StateCommon.Border.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.MU_MapList_Text.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_MapList_Text.StateCommon.Item.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.MU_MapList_Text.StatePressed.Item.Back.Color1 = System.Drawing.Color.LightGray
        Me.MU_MapList_Text.StatePressed.Item.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StatePressed.Item.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_MapList_Text.StatePressed.Item.Border.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StatePressed.Item.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_MapList_Text.StateTracking.Item.Back.Color1 = System.Drawing.Color.LightGray
        Me.MU_MapList_Text.StateTracking.Item.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateTracking.Item.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_MapList_Text.StateTracking.Item.Border.Color2 = System.Drawing.Color.Silver
        Me.MU_MapList_Text.StateTracking.Item.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_MapList_Text.TabIndex = 295
        '
        'KryptonGroupBox13
        '
        Me.KryptonGroupBox13.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox13.Location = New System.Drawing.Point(262, 4)
        Me.KryptonGroupBox13.Name = "KryptonGroupBox13"
        '
        'KryptonGroupBox13.Panel
        '
        Me.KryptonGroupBox13.Panel.Controls.Add(Me.MU_MapInfo_Text)
        Me.KryptonGroupBox13.Size = New System.Drawing.Size(502, 93)
        Me.KryptonGroupBox13.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox13.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox13.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
    End Sub
End Class
