Partial Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.KryptonGroupBox13.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox13.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox13.TabIndex = 323
        Me.KryptonGroupBox13.Text = "Map Info"
        Me.KryptonGroupBox13.Values.Heading = "Map Info"
        '
        'MU_MapInfo_Text
        '
        Me.MU_MapInfo_Text.Location = New System.Drawing.Point(5, 3)
        Me.MU_MapInfo_Text.Name = "MU_MapInfo_Text"
        Me.MU_MapInfo_Text.Size = New System.Drawing.Size(489, 58)
        Me.MU_MapInfo_Text.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.MU_MapInfo_Text.StateCommon.Border.Draw = ComponentFactory.Krypton.Toolkit.InheritBool.[False]
        Me.MU_MapInfo_Text.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_MapInfo_Text.StateCommon.Content.Color1 = System.Drawing.Color.DimGray
        Me.MU_MapInfo_Text.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MU_MapInfo_Text.TabIndex = 0
        Me.MU_MapInfo_Text.TabStop = False
        Me.MU_MapInfo_Text.Text = ""
        '
        'KryptonGroupBox12
        '
        Me.KryptonGroupBox12.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox12.Location = New System.Drawing.Point(262, 191)
        Me.KryptonGroupBox12.Name = "KryptonGroupBox12"
        '
        'KryptonGroupBox12.Panel
        '
        Me.KryptonGroupBox12.Panel.Controls.Add(Me.MU_UploadInfo_Text)
        Me.KryptonGroupBox12.Panel.Controls.Add(Me.MU_Upload_ProgressBar)
        Me.KryptonGroupBox12.Panel.Controls.Add(Me.MU_VerifyMap_Button)
        Me.KryptonGroupBox12.Panel.Controls.Add(Me.MU_UploadMap_Button)
        Me.KryptonGroupBox12.Size = New System.Drawing.Size(502, 163)
        Me.KryptonGroupBox12.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox12.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox12.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox12.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox12.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox12.TabIndex = 322
        Me.KryptonGroupBox12.Text = "Write Map To ECU"
        Me.KryptonGroupBox12.Values.Heading = "Write Map To ECU"
        '
        'MU_UploadInfo_Text
        '
        Me.MU_UploadInfo_Text.AutoSize = False
        Me.MU_UploadInfo_Text.Location = New System.Drawing.Point(7, 3)
        Me.MU_UploadInfo_Text.Name = "MU_UploadInfo_Text"
        Me.MU_UploadInfo_Text.Size = New System.Drawing.Size(487, 68)
        Me.MU_UploadInfo_Text.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.MU_UploadInfo_Text.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MU_UploadInfo_Text.TabIndex = 331
        Me.MU_UploadInfo_Text.TabStop = False
        Me.MU_UploadInfo_Text.Values.Text = ""
        '
        'MU_Upload_ProgressBar
        '
        Me.MU_Upload_ProgressBar.Location = New System.Drawing.Point(5, 77)
        Me.MU_Upload_ProgressBar.Name = "MU_Upload_ProgressBar"
        Me.MU_Upload_ProgressBar.Size = New System.Drawing.Size(488, 23)
        Me.MU_Upload_ProgressBar.TabIndex = 330
        '
        'MU_VerifyMap_Button
        '
        Me.MU_VerifyMap_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.MU_VerifyMap_Button.Enabled = False
        Me.MU_VerifyMap_Button.Location = New System.Drawing.Point(5, 106)
        Me.MU_VerifyMap_Button.Name = "MU_VerifyMap_Button"
        Me.MU_VerifyMap_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.MU_VerifyMap_Button.Size = New System.Drawing.Size(241, 25)
        Me.MU_VerifyMap_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_VerifyMap_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_VerifyMap_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.MU_VerifyMap_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MU_VerifyMap_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.MU_VerifyMap_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_VerifyMap_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.MU_VerifyMap_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.MU_VerifyMap_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.MU_VerifyMap_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_VerifyMap_Button.TabIndex = 329
        Me.MU_VerifyMap_Button.TabStop = False
        Me.MU_VerifyMap_Button.Values.Text = "Verify Map Data"
        '
        'MU_UploadMap_Button
        '
        Me.MU_UploadMap_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.MU_UploadMap_Button.Enabled = False
        Me.MU_UploadMap_Button.Location = New System.Drawing.Point(252, 106)
        Me.MU_UploadMap_Button.Name = "MU_UploadMap_Button"
        Me.MU_UploadMap_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.MU_UploadMap_Button.Size = New System.Drawing.Size(241, 25)
        Me.MU_UploadMap_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.MU_UploadMap_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.MU_UploadMap_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.MU_UploadMap_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MU_UploadMap_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.MU_UploadMap_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_UploadMap_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.MU_UploadMap_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.MU_UploadMap_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.MU_UploadMap_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.MU_UploadMap_Button.TabIndex = 327
        Me.MU_UploadMap_Button.TabStop = False
        Me.MU_UploadMap_Button.Values.Text = "Write Map To ECU"
        '
        'TuneConstant_Header
        '
        Me.TuneConstant_Header.CollapseTarget = ComponentFactory.Krypton.Toolkit.HeaderGroupCollapsedTarget.CollapsedToBoth
        Me.TuneConstant_Header.HeaderVisibleSecondary = False
        Me.TuneConstant_Header.Location = New System.Drawing.Point(816, 444)
        Me.TuneConstant_Header.Name = "TuneConstant_Header"
        '
        'TuneConstant_Header.Panel
        '
        Me.TuneConstant_Header.Panel.Controls.Add(Me.KryptonGroupBox8)
        Me.TuneConstant_Header.Panel.Controls.Add(Me.KryptonGroupBox7)
        Me.TuneConstant_Header.Panel.Controls.Add(Me.KryptonGroupBox3)
        Me.TuneConstant_Header.Panel.Controls.Add(Me.KryptonGroupBox2)
        Me.TuneConstant_Header.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.TuneConstant_Header.Panel.Controls.Add(Me.KryptonGroupBox9)
        Me.TuneConstant_Header.Size = New System.Drawing.Size(774, 389)
        Me.TuneConstant_Header.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.TuneConstant_Header.StateCommon.HeaderPrimary.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.TuneConstant_Header.StateCommon.HeaderPrimary.Back.Color2 = System.Drawing.Color.Silver
        Me.TuneConstant_Header.StateCommon.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.TuneConstant_Header.TabIndex = 268
        Me.TuneConstant_Header.ValuesPrimary.Heading = "Tune Constants"
        Me.TuneConstant_Header.ValuesPrimary.Image = Nothing
        Me.TuneConstant_Header.ValuesSecondary.Description = "Tune Constants Status"
        Me.TuneConstant_Header.ValuesSecondary.Heading = ""
        '
        'KryptonGroupBox8
        '
        Me.KryptonGroupBox8.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox8.Location = New System.Drawing.Point(517, 182)
        Me.KryptonGroupBox8.Name = "KryptonGroupBox8"
        '
        'KryptonGroupBox8.Panel
        '
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.Offset_PhaseReset_Button)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.Offset_RearPhase_Label)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.KryptonLabel10)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.Offset_FrontPhase_Label)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.KryptonLabel12)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.Offset_Phase_Up_Button)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.Offset_Phase_Down_Button)
        Me.KryptonGroupBox8.Size = New System.Drawing.Size(247, 173)
        Me.KryptonGroupBox8.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox8.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox8.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox8.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox8.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox8.TabIndex = 93
        Me.KryptonGroupBox8.Text = "Injection Phase Offset"
        Me.KryptonGroupBox8.Values.Heading = "Injection Phase Offset"
        '
        'Offset_PhaseReset_Button
        '
        Me.Offset_PhaseReset_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_PhaseReset_Button.Location = New System.Drawing.Point(162, 63)
        Me.Offset_PhaseReset_Button.Name = "Offset_PhaseReset_Button"
        Me.Offset_PhaseReset_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_PhaseReset_Button.Size = New System.Drawing.Size(77, 76)
        Me.Offset_PhaseReset_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_PhaseReset_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_PhaseReset_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_PhaseReset_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_PhaseReset_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_PhaseReset_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_PhaseReset_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_PhaseReset_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_PhaseReset_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_PhaseReset_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_PhaseReset_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_PhaseReset_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_PhaseReset_Button.TabIndex = 98
        Me.Offset_PhaseReset_Button.TabStop = False
        Me.Offset_PhaseReset_Button.Values.Text = "Reset"
        '
        'Offset_RearPhase_Label
        '
        Me.Offset_RearPhase_Label.AutoSize = False
        Me.Offset_RearPhase_Label.Location = New System.Drawing.Point(126, 19)
        Me.Offset_RearPhase_Label.Name = "Offset_RearPhase_Label"
        Me.Offset_RearPhase_Label.Size = New System.Drawing.Size(115, 43)
        Me.Offset_RearPhase_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_RearPhase_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_RearPhase_Label.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_RearPhase_Label.TabIndex = 96
        Me.Offset_RearPhase_Label.TabStop = False
        Me.Offset_RearPhase_Label.Values.Text = ""
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.AutoSize = False
        Me.KryptonLabel10.Location = New System.Drawing.Point(126, -1)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel10.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel10.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel10.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel10.TabIndex = 95
        Me.KryptonLabel10.TabStop = False
        Me.KryptonLabel10.Values.Text = "Rear"
        '
        'Offset_FrontPhase_Label
        '
        Me.Offset_FrontPhase_Label.AutoSize = False
        Me.Offset_FrontPhase_Label.Location = New System.Drawing.Point(7, 19)
        Me.Offset_FrontPhase_Label.Name = "Offset_FrontPhase_Label"
        Me.Offset_FrontPhase_Label.Size = New System.Drawing.Size(115, 43)
        Me.Offset_FrontPhase_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_FrontPhase_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_FrontPhase_Label.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_FrontPhase_Label.TabIndex = 92
        Me.Offset_FrontPhase_Label.TabStop = False
        Me.Offset_FrontPhase_Label.Values.Text = ""
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.AutoSize = False
        Me.KryptonLabel12.Location = New System.Drawing.Point(7, -1)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel12.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel12.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel12.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel12.TabIndex = 91
        Me.KryptonLabel12.TabStop = False
        Me.KryptonLabel12.Values.Text = "Front"
        '
        'Offset_Phase_Up_Button
        '
        Me.Offset_Phase_Up_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_Phase_Up_Button.Location = New System.Drawing.Point(5, 63)
        Me.Offset_Phase_Up_Button.Name = "Offset_Phase_Up_Button"
        Me.Offset_Phase_Up_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_Phase_Up_Button.Size = New System.Drawing.Size(151, 36)
        Me.Offset_Phase_Up_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_Phase_Up_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_Phase_Up_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_Phase_Up_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_Phase_Up_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Phase_Up_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Phase_Up_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_Phase_Up_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Phase_Up_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_Phase_Up_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_Phase_Up_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_Phase_Up_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Phase_Up_Button.TabIndex = 86
        Me.Offset_Phase_Up_Button.TabStop = False
        Me.Offset_Phase_Up_Button.Values.Text = "Increase"
        '
        'Offset_Phase_Down_Button
        '
        Me.Offset_Phase_Down_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_Phase_Down_Button.Location = New System.Drawing.Point(5, 103)
        Me.Offset_Phase_Down_Button.Name = "Offset_Phase_Down_Button"
        Me.Offset_Phase_Down_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_Phase_Down_Button.Size = New System.Drawing.Size(151, 36)
        Me.Offset_Phase_Down_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_Phase_Down_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_Phase_Down_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_Phase_Down_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_Phase_Down_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Phase_Down_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Phase_Down_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_Phase_Down_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Phase_Down_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_Phase_Down_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_Phase_Down_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_Phase_Down_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Phase_Down_Button.TabIndex = 85
        Me.Offset_Phase_Down_Button.TabStop = False
        Me.Offset_Phase_Down_Button.Values.Text = "Decrease"
        '
        'KryptonGroupBox7
        '
        Me.KryptonGroupBox7.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox7.Location = New System.Drawing.Point(262, 182)
        Me.KryptonGroupBox7.Name = "KryptonGroupBox7"
        '
        'KryptonGroupBox7.Panel
        '
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.Offset_SparkReset_Button)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.Offset_RearSpark_Label)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.KryptonLabel6)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.Offset_FrontSpark_Label)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.KryptonLabel8)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.Offset_Spark_Up_Button)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.Offset_Spark_Down_Button)
        Me.KryptonGroupBox7.Size = New System.Drawing.Size(247, 173)
        Me.KryptonGroupBox7.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox7.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox7.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox7.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox7.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox7.TabIndex = 92
        Me.KryptonGroupBox7.Text = "Ignition Timing Offset"
        Me.KryptonGroupBox7.Values.Heading = "Ignition Timing Offset"
        '
        'Offset_SparkReset_Button
        '
        Me.Offset_SparkReset_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_SparkReset_Button.Location = New System.Drawing.Point(162, 63)
        Me.Offset_SparkReset_Button.Name = "Offset_SparkReset_Button"
        Me.Offset_SparkReset_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_SparkReset_Button.Size = New System.Drawing.Size(77, 76)
        Me.Offset_SparkReset_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_SparkReset_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_SparkReset_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_SparkReset_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_SparkReset_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_SparkReset_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_SparkReset_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_SparkReset_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_SparkReset_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_SparkReset_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_SparkReset_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_SparkReset_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_SparkReset_Button.TabIndex = 98
        Me.Offset_SparkReset_Button.TabStop = False
        Me.Offset_SparkReset_Button.Values.Text = "Reset"
        '
        'Offset_RearSpark_Label
        '
        Me.Offset_RearSpark_Label.AutoSize = False
        Me.Offset_RearSpark_Label.Location = New System.Drawing.Point(126, 19)
        Me.Offset_RearSpark_Label.Name = "Offset_RearSpark_Label"
        Me.Offset_RearSpark_Label.Size = New System.Drawing.Size(115, 43)
        Me.Offset_RearSpark_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_RearSpark_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_RearSpark_Label.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_RearSpark_Label.TabIndex = 96
        Me.Offset_RearSpark_Label.TabStop = False
        Me.Offset_RearSpark_Label.Values.Text = ""
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.AutoSize = False
        Me.KryptonLabel6.Location = New System.Drawing.Point(126, -1)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel6.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel6.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel6.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel6.TabIndex = 95
        Me.KryptonLabel6.TabStop = False
        Me.KryptonLabel6.Values.Text = "Rear"
        '
        'Offset_FrontSpark_Label
        '
        Me.Offset_FrontSpark_Label.AutoSize = False
        Me.Offset_FrontSpark_Label.Location = New System.Drawing.Point(7, 19)
        Me.Offset_FrontSpark_Label.Name = "Offset_FrontSpark_Label"
        Me.Offset_FrontSpark_Label.Size = New System.Drawing.Size(115, 43)
        Me.Offset_FrontSpark_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_FrontSpark_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_FrontSpark_Label.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_FrontSpark_Label.TabIndex = 92
        Me.Offset_FrontSpark_Label.TabStop = False
        Me.Offset_FrontSpark_Label.Values.Text = ""
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.AutoSize = False
        Me.KryptonLabel8.Location = New System.Drawing.Point(7, -1)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel8.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel8.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel8.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel8.TabIndex = 91
        Me.KryptonLabel8.TabStop = False
        Me.KryptonLabel8.Values.Text = "Front"
        '
        'Offset_Spark_Up_Button
        '
        Me.Offset_Spark_Up_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_Spark_Up_Button.Location = New System.Drawing.Point(5, 63)
        Me.Offset_Spark_Up_Button.Name = "Offset_Spark_Up_Button"
        Me.Offset_Spark_Up_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_Spark_Up_Button.Size = New System.Drawing.Size(151, 36)
        Me.Offset_Spark_Up_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_Spark_Up_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_Spark_Up_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_Spark_Up_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_Spark_Up_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Spark_Up_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Spark_Up_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_Spark_Up_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Spark_Up_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_Spark_Up_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_Spark_Up_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_Spark_Up_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Spark_Up_Button.TabIndex = 86
        Me.Offset_Spark_Up_Button.TabStop = False
        Me.Offset_Spark_Up_Button.Values.Text = "Increase"
        '
        'Offset_Spark_Down_Button
        '
        Me.Offset_Spark_Down_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_Spark_Down_Button.Location = New System.Drawing.Point(5, 103)
        Me.Offset_Spark_Down_Button.Name = "Offset_Spark_Down_Button"
        Me.Offset_Spark_Down_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_Spark_Down_Button.Size = New System.Drawing.Size(151, 36)
        Me.Offset_Spark_Down_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_Spark_Down_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_Spark_Down_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_Spark_Down_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_Spark_Down_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Spark_Down_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Spark_Down_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_Spark_Down_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Spark_Down_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_Spark_Down_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_Spark_Down_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_Spark_Down_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Spark_Down_Button.TabIndex = 85
        Me.Offset_Spark_Down_Button.TabStop = False
        Me.Offset_Spark_Down_Button.Values.Text = "Decrease"
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(9, 182)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.Offset_FuelReset_Button)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.Offset_RearFuel_Label)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.Offset_FrontFuel_Label)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.Offset_Fuel_Up_Button)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.Offset_Fuel_Down_Button)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(247, 173)
        Me.KryptonGroupBox3.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox3.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox3.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox3.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox3.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox3.TabIndex = 91
        Me.KryptonGroupBox3.Text = "Injection Quantity Offset"
        Me.KryptonGroupBox3.Values.Heading = "Injection Quantity Offset"
        '
        'Offset_FuelReset_Button
        '
        Me.Offset_FuelReset_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_FuelReset_Button.Location = New System.Drawing.Point(162, 63)
        Me.Offset_FuelReset_Button.Name = "Offset_FuelReset_Button"
        Me.Offset_FuelReset_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_FuelReset_Button.Size = New System.Drawing.Size(77, 76)
        Me.Offset_FuelReset_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_FuelReset_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_FuelReset_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_FuelReset_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_FuelReset_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_FuelReset_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_FuelReset_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_FuelReset_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_FuelReset_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_FuelReset_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_FuelReset_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_FuelReset_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_FuelReset_Button.TabIndex = 97
        Me.Offset_FuelReset_Button.TabStop = False
        Me.Offset_FuelReset_Button.Values.Text = "Reset"
        '
        'Offset_RearFuel_Label
        '
        Me.Offset_RearFuel_Label.AutoSize = False
        Me.Offset_RearFuel_Label.Location = New System.Drawing.Point(126, 19)
        Me.Offset_RearFuel_Label.Name = "Offset_RearFuel_Label"
        Me.Offset_RearFuel_Label.Size = New System.Drawing.Size(115, 43)
        Me.Offset_RearFuel_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_RearFuel_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_RearFuel_Label.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_RearFuel_Label.TabIndex = 96
        Me.Offset_RearFuel_Label.TabStop = False
        Me.Offset_RearFuel_Label.Values.Text = ""
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.AutoSize = False
        Me.KryptonLabel4.Location = New System.Drawing.Point(126, -1)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel4.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel4.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel4.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel4.TabIndex = 95
        Me.KryptonLabel4.TabStop = False
        Me.KryptonLabel4.Values.Text = "Rear"
        '
        'Offset_FrontFuel_Label
        '
        Me.Offset_FrontFuel_Label.AutoSize = False
        Me.Offset_FrontFuel_Label.Location = New System.Drawing.Point(7, 19)
        Me.Offset_FrontFuel_Label.Name = "Offset_FrontFuel_Label"
        Me.Offset_FrontFuel_Label.Size = New System.Drawing.Size(115, 43)
        Me.Offset_FrontFuel_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_FrontFuel_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_FrontFuel_Label.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_FrontFuel_Label.TabIndex = 92
        Me.Offset_FrontFuel_Label.TabStop = False
        Me.Offset_FrontFuel_Label.Values.Text = ""
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.AutoSize = False
        Me.KryptonLabel1.Location = New System.Drawing.Point(7, -1)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel1.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel1.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel1.TabIndex = 91
        Me.KryptonLabel1.TabStop = False
        Me.KryptonLabel1.Values.Text = "Front"
        '
        'Offset_Fuel_Up_Button
        '
        Me.Offset_Fuel_Up_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_Fuel_Up_Button.Location = New System.Drawing.Point(5, 63)
        Me.Offset_Fuel_Up_Button.Name = "Offset_Fuel_Up_Button"
        Me.Offset_Fuel_Up_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_Fuel_Up_Button.Size = New System.Drawing.Size(151, 36)
        Me.Offset_Fuel_Up_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_Fuel_Up_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_Fuel_Up_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_Fuel_Up_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_Fuel_Up_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Fuel_Up_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Fuel_Up_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_Fuel_Up_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Fuel_Up_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_Fuel_Up_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_Fuel_Up_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_Fuel_Up_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Fuel_Up_Button.TabIndex = 86
        Me.Offset_Fuel_Up_Button.TabStop = False
        Me.Offset_Fuel_Up_Button.Values.Text = "Increase"
        '
        'Offset_Fuel_Down_Button
        '
        Me.Offset_Fuel_Down_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Cluster
        Me.Offset_Fuel_Down_Button.Location = New System.Drawing.Point(5, 103)
        Me.Offset_Fuel_Down_Button.Name = "Offset_Fuel_Down_Button"
        Me.Offset_Fuel_Down_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Offset_Fuel_Down_Button.Size = New System.Drawing.Size(151, 36)
        Me.Offset_Fuel_Down_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Offset_Fuel_Down_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Offset_Fuel_Down_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Offset_Fuel_Down_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Offset_Fuel_Down_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Fuel_Down_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Offset_Fuel_Down_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Offset_Fuel_Down_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Fuel_Down_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Offset_Fuel_Down_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Offset_Fuel_Down_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Offset_Fuel_Down_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Offset_Fuel_Down_Button.TabIndex = 85
        Me.Offset_Fuel_Down_Button.TabStop = False
        Me.Offset_Fuel_Down_Button.Values.Text = "Decrease"
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(517, 4)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.WheelPulse_TextBox)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel11)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.WheelPulse_Increase_Button)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.WheelPulse_Decrease_Button)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.WheelSize_TextBox)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel14)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.WheelSize_Increase_Button)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.WheelSize_Decrease_Button)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(247, 173)
        Me.KryptonGroupBox2.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox2.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox2.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox2.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox2.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox2.TabIndex = 90
        Me.KryptonGroupBox2.Text = "Speedometer Settings"
        Me.KryptonGroupBox2.Values.Heading = "Speedometer Settings"
        '
        'WheelPulse_TextBox
        '
        Me.WheelPulse_TextBox.AutoSize = False
        Me.WheelPulse_TextBox.Location = New System.Drawing.Point(126, 19)
        Me.WheelPulse_TextBox.Name = "WheelPulse_TextBox"
        Me.WheelPulse_TextBox.Size = New System.Drawing.Size(115, 43)
        Me.WheelPulse_TextBox.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.WheelPulse_TextBox.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WheelPulse_TextBox.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelPulse_TextBox.TabIndex = 96
        Me.WheelPulse_TextBox.TabStop = False
        Me.WheelPulse_TextBox.Values.Text = ""
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.AutoSize = False
        Me.KryptonLabel11.Location = New System.Drawing.Point(126, -1)
    End Sub

End Class
