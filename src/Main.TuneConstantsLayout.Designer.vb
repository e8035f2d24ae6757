Partial Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel11.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel11.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel11.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel11.TabIndex = 95
        Me.KryptonLabel11.TabStop = False
        Me.KryptonLabel11.Values.Text = "Pulses"
        '
        'WheelPulse_Increase_Button
        '
        Me.WheelPulse_Increase_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.WheelPulse_Increase_Button.Location = New System.Drawing.Point(124, 63)
        Me.WheelPulse_Increase_Button.Name = "WheelPulse_Increase_Button"
        Me.WheelPulse_Increase_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.WheelPulse_Increase_Button.Size = New System.Drawing.Size(115, 36)
        Me.WheelPulse_Increase_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.WheelPulse_Increase_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.WheelPulse_Increase_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.WheelPulse_Increase_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WheelPulse_Increase_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelPulse_Increase_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelPulse_Increase_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.WheelPulse_Increase_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.WheelPulse_Increase_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.WheelPulse_Increase_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.WheelPulse_Increase_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.WheelPulse_Increase_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.WheelPulse_Increase_Button.TabIndex = 94
        Me.WheelPulse_Increase_Button.TabStop = False
        Me.WheelPulse_Increase_Button.Values.Text = "Increase"
        '
        'WheelPulse_Decrease_Button
        '
        Me.WheelPulse_Decrease_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.WheelPulse_Decrease_Button.Location = New System.Drawing.Point(124, 103)
        Me.WheelPulse_Decrease_Button.Name = "WheelPulse_Decrease_Button"
        Me.WheelPulse_Decrease_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.WheelPulse_Decrease_Button.Size = New System.Drawing.Size(115, 36)
        Me.WheelPulse_Decrease_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.WheelPulse_Decrease_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.WheelPulse_Decrease_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.WheelPulse_Decrease_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WheelPulse_Decrease_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelPulse_Decrease_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelPulse_Decrease_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.WheelPulse_Decrease_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.WheelPulse_Decrease_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.WheelPulse_Decrease_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.WheelPulse_Decrease_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.WheelPulse_Decrease_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.WheelPulse_Decrease_Button.TabIndex = 93
        Me.WheelPulse_Decrease_Button.TabStop = False
        Me.WheelPulse_Decrease_Button.Values.Text = "Decrease"
        '
        'WheelSize_TextBox
        '
        Me.WheelSize_TextBox.AutoSize = False
        Me.WheelSize_TextBox.Location = New System.Drawing.Point(7, 19)
        Me.WheelSize_TextBox.Name = "WheelSize_TextBox"
        Me.WheelSize_TextBox.Size = New System.Drawing.Size(115, 43)
        Me.WheelSize_TextBox.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.WheelSize_TextBox.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WheelSize_TextBox.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelSize_TextBox.TabIndex = 92
        Me.WheelSize_TextBox.TabStop = False
        Me.WheelSize_TextBox.Values.Text = ""
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.AutoSize = False
        Me.KryptonLabel14.Location = New System.Drawing.Point(7, -1)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel14.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel14.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel14.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel14.TabIndex = 91
        Me.KryptonLabel14.TabStop = False
        Me.KryptonLabel14.Values.Text = "Circumference"
        '
        'WheelSize_Increase_Button
        '
        Me.WheelSize_Increase_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.WheelSize_Increase_Button.Location = New System.Drawing.Point(5, 63)
        Me.WheelSize_Increase_Button.Name = "WheelSize_Increase_Button"
        Me.WheelSize_Increase_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.WheelSize_Increase_Button.Size = New System.Drawing.Size(115, 36)
        Me.WheelSize_Increase_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.WheelSize_Increase_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.WheelSize_Increase_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.WheelSize_Increase_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WheelSize_Increase_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelSize_Increase_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelSize_Increase_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.WheelSize_Increase_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.WheelSize_Increase_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.WheelSize_Increase_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.WheelSize_Increase_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.WheelSize_Increase_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.WheelSize_Increase_Button.TabIndex = 86
        Me.WheelSize_Increase_Button.TabStop = False
        Me.WheelSize_Increase_Button.Values.Text = "Increase"
        '
        'WheelSize_Decrease_Button
        '
        Me.WheelSize_Decrease_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.WheelSize_Decrease_Button.Location = New System.Drawing.Point(5, 103)
        Me.WheelSize_Decrease_Button.Name = "WheelSize_Decrease_Button"
        Me.WheelSize_Decrease_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.WheelSize_Decrease_Button.Size = New System.Drawing.Size(115, 36)
        Me.WheelSize_Decrease_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.WheelSize_Decrease_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.WheelSize_Decrease_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.WheelSize_Decrease_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WheelSize_Decrease_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelSize_Decrease_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WheelSize_Decrease_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.WheelSize_Decrease_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.WheelSize_Decrease_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.WheelSize_Decrease_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.WheelSize_Decrease_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.WheelSize_Decrease_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.WheelSize_Decrease_Button.TabIndex = 85
        Me.WheelSize_Decrease_Button.TabStop = False
        Me.WheelSize_Decrease_Button.Values.Text = "Decrease"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.CaptionStyle = CType(3, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(262, 4)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.FuelOffset_Text)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel16)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.FuelOffset_Increase_Button)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.FuelOffset_Decrease_Button)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.COLevel_Text)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.COLevel_Increase_Button)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.COLevel_Decrease_Button)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(247, 173)
        Me.KryptonGroupBox1.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox1.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox1.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox1.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox1.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox1.TabIndex = 89
        Me.KryptonGroupBox1.Text = "Injection Corrections"
        Me.KryptonGroupBox1.Values.Heading = "Injection Corrections"
        '
        'FuelOffset_Text
        '
        Me.FuelOffset_Text.AutoSize = False
        Me.FuelOffset_Text.Location = New System.Drawing.Point(126, 19)
        Me.FuelOffset_Text.Name = "FuelOffset_Text"
        Me.FuelOffset_Text.Size = New System.Drawing.Size(115, 43)
        Me.FuelOffset_Text.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.FuelOffset_Text.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FuelOffset_Text.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.FuelOffset_Text.TabIndex = 96
        Me.FuelOffset_Text.TabStop = False
        Me.FuelOffset_Text.Values.Text = ""
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.AutoSize = False
        Me.KryptonLabel16.Location = New System.Drawing.Point(126, -1)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel16.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel16.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel16.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel16.TabIndex = 95
        Me.KryptonLabel16.TabStop = False
        Me.KryptonLabel16.Values.Text = "Fuel Offset"
        '
        'FuelOffset_Increase_Button
        '
        Me.FuelOffset_Increase_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.FuelOffset_Increase_Button.Location = New System.Drawing.Point(124, 63)
        Me.FuelOffset_Increase_Button.Name = "FuelOffset_Increase_Button"
        Me.FuelOffset_Increase_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.FuelOffset_Increase_Button.Size = New System.Drawing.Size(115, 36)
        Me.FuelOffset_Increase_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.FuelOffset_Increase_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.FuelOffset_Increase_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.FuelOffset_Increase_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FuelOffset_Increase_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.FuelOffset_Increase_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.FuelOffset_Increase_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.FuelOffset_Increase_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.FuelOffset_Increase_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.FuelOffset_Increase_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.FuelOffset_Increase_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.FuelOffset_Increase_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.FuelOffset_Increase_Button.TabIndex = 94
        Me.FuelOffset_Increase_Button.TabStop = False
        Me.FuelOffset_Increase_Button.Values.Text = "Increase"
        '
        'FuelOffset_Decrease_Button
        '
        Me.FuelOffset_Decrease_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.FuelOffset_Decrease_Button.Location = New System.Drawing.Point(124, 103)
        Me.FuelOffset_Decrease_Button.Name = "FuelOffset_Decrease_Button"
        Me.FuelOffset_Decrease_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.FuelOffset_Decrease_Button.Size = New System.Drawing.Size(115, 36)
        Me.FuelOffset_Decrease_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.FuelOffset_Decrease_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.FuelOffset_Decrease_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.FuelOffset_Decrease_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FuelOffset_Decrease_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.FuelOffset_Decrease_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.FuelOffset_Decrease_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.FuelOffset_Decrease_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.FuelOffset_Decrease_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.FuelOffset_Decrease_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.FuelOffset_Decrease_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.FuelOffset_Decrease_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.FuelOffset_Decrease_Button.TabIndex = 93
        Me.FuelOffset_Decrease_Button.TabStop = False
        Me.FuelOffset_Decrease_Button.Values.Text = "Decrease"
        '
        'COLevel_Text
        '
        Me.COLevel_Text.AutoSize = False
        Me.COLevel_Text.Location = New System.Drawing.Point(7, 19)
        Me.COLevel_Text.Name = "COLevel_Text"
        Me.COLevel_Text.Size = New System.Drawing.Size(115, 43)
        Me.COLevel_Text.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.COLevel_Text.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COLevel_Text.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.COLevel_Text.TabIndex = 92
        Me.COLevel_Text.TabStop = False
        Me.COLevel_Text.Values.Text = ""
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.AutoSize = False
        Me.KryptonLabel3.Location = New System.Drawing.Point(7, -1)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(115, 24)
        Me.KryptonLabel3.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel3.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel3.TabIndex = 91
        Me.KryptonLabel3.TabStop = False
        Me.KryptonLabel3.Values.Text = "Idle CO"
        '
        'COLevel_Increase_Button
        '
        Me.COLevel_Increase_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.COLevel_Increase_Button.Location = New System.Drawing.Point(5, 63)
        Me.COLevel_Increase_Button.Name = "COLevel_Increase_Button"
        Me.COLevel_Increase_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.COLevel_Increase_Button.Size = New System.Drawing.Size(115, 36)
        Me.COLevel_Increase_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.COLevel_Increase_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.COLevel_Increase_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.COLevel_Increase_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COLevel_Increase_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.COLevel_Increase_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.COLevel_Increase_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.COLevel_Increase_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.COLevel_Increase_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.COLevel_Increase_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.COLevel_Increase_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.COLevel_Increase_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.COLevel_Increase_Button.TabIndex = 86
        Me.COLevel_Increase_Button.TabStop = False
        Me.COLevel_Increase_Button.Values.Text = "Increase"
        '
        'COLevel_Decrease_Button
        '
        Me.COLevel_Decrease_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.COLevel_Decrease_Button.Location = New System.Drawing.Point(5, 103)
        Me.COLevel_Decrease_Button.Name = "COLevel_Decrease_Button"
        Me.COLevel_Decrease_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.COLevel_Decrease_Button.Size = New System.Drawing.Size(115, 36)
        Me.COLevel_Decrease_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.COLevel_Decrease_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.COLevel_Decrease_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.COLevel_Decrease_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COLevel_Decrease_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.COLevel_Decrease_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.COLevel_Decrease_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.COLevel_Decrease_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.COLevel_Decrease_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.COLevel_Decrease_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.COLevel_Decrease_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.COLevel_Decrease_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.COLevel_Decrease_Button.TabIndex = 85
        Me.COLevel_Decrease_Button.TabStop = False
        Me.COLevel_Decrease_Button.Values.Text = "Decrease"
        '
        'KryptonGroupBox9
        '
        Me.KryptonGroupBox9.CaptionStyle = CType(3, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonGroupBox9.Location = New System.Drawing.Point(9, 4)
        Me.KryptonGroupBox9.Name = "KryptonGroupBox9"
        '
        'KryptonGroupBox9.Panel
        '
        Me.KryptonGroupBox9.Panel.Controls.Add(Me.CurrentTPS_Text)
        Me.KryptonGroupBox9.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonGroupBox9.Panel.Controls.Add(Me.TPSSet_Low_Button)
        Me.KryptonGroupBox9.Panel.Controls.Add(Me.TPSSet_High_Button)
        Me.KryptonGroupBox9.Size = New System.Drawing.Size(247, 173)
        Me.KryptonGroupBox9.StateCommon.Back.Color1 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox9.StateCommon.Back.Color2 = System.Drawing.Color.Transparent
        Me.KryptonGroupBox9.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox9.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonGroupBox9.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonGroupBox9.TabIndex = 88
        Me.KryptonGroupBox9.Text = "TPS Min/Max"
        Me.KryptonGroupBox9.Values.Heading = "TPS Min/Max"
        '
        'CurrentTPS_Text
        '
        Me.CurrentTPS_Text.AutoSize = False
        Me.CurrentTPS_Text.Location = New System.Drawing.Point(7, 19)
        Me.CurrentTPS_Text.Name = "CurrentTPS_Text"
        Me.CurrentTPS_Text.Size = New System.Drawing.Size(232, 43)
        Me.CurrentTPS_Text.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.CurrentTPS_Text.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentTPS_Text.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.CurrentTPS_Text.TabIndex = 92
        Me.CurrentTPS_Text.TabStop = False
        Me.CurrentTPS_Text.Values.Text = ""
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.AutoSize = False
        Me.KryptonLabel7.Location = New System.Drawing.Point(7, -1)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(232, 24)
        Me.KryptonLabel7.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.KryptonLabel7.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel7.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel7.TabIndex = 91
        Me.KryptonLabel7.TabStop = False
        Me.KryptonLabel7.Values.Text = "TPS Value"
        '
        'TPSSet_Low_Button
        '
        Me.TPSSet_Low_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.TPSSet_Low_Button.Location = New System.Drawing.Point(5, 63)
        Me.TPSSet_Low_Button.Name = "TPSSet_Low_Button"
        Me.TPSSet_Low_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.TPSSet_Low_Button.Size = New System.Drawing.Size(234, 36)
        Me.TPSSet_Low_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.TPSSet_Low_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.TPSSet_Low_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.TPSSet_Low_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPSSet_Low_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TPSSet_Low_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TPSSet_Low_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.TPSSet_Low_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.TPSSet_Low_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.TPSSet_Low_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.TPSSet_Low_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.TPSSet_Low_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.TPSSet_Low_Button.TabIndex = 86
        Me.TPSSet_Low_Button.TabStop = False
        Me.TPSSet_Low_Button.Values.Text = "Save Min"
        '
        'TPSSet_High_Button
        '
        Me.TPSSet_High_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.TPSSet_High_Button.Location = New System.Drawing.Point(5, 103)
        Me.TPSSet_High_Button.Name = "TPSSet_High_Button"
        Me.TPSSet_High_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.TPSSet_High_Button.Size = New System.Drawing.Size(234, 36)
        Me.TPSSet_High_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.TPSSet_High_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.TPSSet_High_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.TPSSet_High_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPSSet_High_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TPSSet_High_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.TPSSet_High_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.TPSSet_High_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.TPSSet_High_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.TPSSet_High_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.TPSSet_High_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.TPSSet_High_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.TPSSet_High_Button.TabIndex = 85
        Me.TPSSet_High_Button.TabStop = False
        Me.TPSSet_High_Button.Values.Text = "Save Max"
        '
        'BP_Settings_Button
        '
        Me.BP_Settings_Button.Location = New System.Drawing.Point(634, 5)
        Me.BP_Settings_Button.Name = "BP_Settings_Button"
        Me.BP_Settings_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.BP_Settings_Button.Size = New System.Drawing.Size(150, 35)
        Me.BP_Settings_Button.StateCheckedNormal.Back.Color1 = System.Drawing.Color.Silver
        Me.BP_Settings_Button.StateCheckedNormal.Back.Color2 = System.Drawing.Color.DarkGray
        Me.BP_Settings_Button.StateCheckedNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Settings_Button.StateCheckedPressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_Settings_Button.StateCheckedPressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_Settings_Button.StateCheckedPressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Settings_Button.StateCheckedTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_Settings_Button.StateCheckedTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_Settings_Button.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_Settings_Button.StateCommon.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_Settings_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Settings_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.BP_Settings_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Settings_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.BP_Settings_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_Settings_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_Settings_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_Settings_Button.StatePressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Settings_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_Settings_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_Settings_Button.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_Settings_Button.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_Settings_Button.StateTracking.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Settings_Button.TabIndex = 130
        Me.BP_Settings_Button.TabStop = False
        Me.BP_Settings_Button.Values.Text = "Settings"
        '
        'BP_UploadMap_Button
        '
        Me.BP_UploadMap_Button.Location = New System.Drawing.Point(478, 5)
        Me.BP_UploadMap_Button.Name = "BP_UploadMap_Button"
        Me.BP_UploadMap_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.BP_UploadMap_Button.Size = New System.Drawing.Size(150, 35)
        Me.BP_UploadMap_Button.StateCheckedNormal.Back.Color1 = System.Drawing.Color.Silver
        Me.BP_UploadMap_Button.StateCheckedNormal.Back.Color2 = System.Drawing.Color.DarkGray
        Me.BP_UploadMap_Button.StateCheckedNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_UploadMap_Button.StateCheckedPressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_UploadMap_Button.StateCheckedPressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_UploadMap_Button.StateCheckedPressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_UploadMap_Button.StateCheckedTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_UploadMap_Button.StateCheckedTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_UploadMap_Button.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_UploadMap_Button.StateCommon.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_UploadMap_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_UploadMap_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.BP_UploadMap_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_UploadMap_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.BP_UploadMap_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_UploadMap_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_UploadMap_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_UploadMap_Button.StatePressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_UploadMap_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_UploadMap_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_UploadMap_Button.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_UploadMap_Button.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_UploadMap_Button.StateTracking.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_UploadMap_Button.TabIndex = 128
        Me.BP_UploadMap_Button.TabStop = False
        Me.BP_UploadMap_Button.Values.Text = "Upload Map"
        '
        'BP_TuneConstant_Button
        '
        Me.BP_TuneConstant_Button.Location = New System.Drawing.Point(322, 5)
        Me.BP_TuneConstant_Button.Name = "BP_TuneConstant_Button"
        Me.BP_TuneConstant_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.BP_TuneConstant_Button.Size = New System.Drawing.Size(150, 35)
        Me.BP_TuneConstant_Button.StateCheckedNormal.Back.Color1 = System.Drawing.Color.Silver
        Me.BP_TuneConstant_Button.StateCheckedNormal.Back.Color2 = System.Drawing.Color.DarkGray
        Me.BP_TuneConstant_Button.StateCheckedNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_TuneConstant_Button.StateCheckedPressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_TuneConstant_Button.StateCheckedPressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_TuneConstant_Button.StateCheckedPressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_TuneConstant_Button.StateCheckedTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_TuneConstant_Button.StateCheckedTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_TuneConstant_Button.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_TuneConstant_Button.StateCommon.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_TuneConstant_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_TuneConstant_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.BP_TuneConstant_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_TuneConstant_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.BP_TuneConstant_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_TuneConstant_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_TuneConstant_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_TuneConstant_Button.StatePressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_TuneConstant_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_TuneConstant_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_TuneConstant_Button.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_TuneConstant_Button.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_TuneConstant_Button.StateTracking.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_TuneConstant_Button.TabIndex = 127
        Me.BP_TuneConstant_Button.TabStop = False
        Me.BP_TuneConstant_Button.Values.Text = "Tune Constants"
        '
        'BP_Info_Button
        '
        Me.BP_Info_Button.Location = New System.Drawing.Point(10, 5)
        Me.BP_Info_Button.Name = "BP_Info_Button"
        Me.BP_Info_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.BP_Info_Button.Size = New System.Drawing.Size(150, 35)
        Me.BP_Info_Button.StateCheckedNormal.Back.Color1 = System.Drawing.Color.Silver
        Me.BP_Info_Button.StateCheckedNormal.Back.Color2 = System.Drawing.Color.DarkGray
        Me.BP_Info_Button.StateCheckedNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Info_Button.StateCheckedPressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_Info_Button.StateCheckedPressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_Info_Button.StateCheckedPressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Info_Button.StateCheckedTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_Info_Button.StateCheckedTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_Info_Button.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_Info_Button.StateCommon.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_Info_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Info_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.BP_Info_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Info_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.BP_Info_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_Info_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_Info_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_Info_Button.StatePressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Info_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_Info_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_Info_Button.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_Info_Button.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_Info_Button.StateTracking.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_Info_Button.TabIndex = 126
        Me.BP_Info_Button.TabStop = False
        Me.BP_Info_Button.Values.Text = "Bike Info"
        '
        'BP_RealTime_Button
        '
        Me.BP_RealTime_Button.Location = New System.Drawing.Point(166, 5)
        Me.BP_RealTime_Button.Name = "BP_RealTime_Button"
        Me.BP_RealTime_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.BP_RealTime_Button.Size = New System.Drawing.Size(150, 35)
        Me.BP_RealTime_Button.StateCheckedNormal.Back.Color1 = System.Drawing.Color.Silver
        Me.BP_RealTime_Button.StateCheckedNormal.Back.Color2 = System.Drawing.Color.DarkGray
        Me.BP_RealTime_Button.StateCheckedNormal.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
    End Sub
End Class
