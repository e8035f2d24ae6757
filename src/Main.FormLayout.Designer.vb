Imports ComponentFactory.Krypton.Toolkit
Partial Class Main
    Inherits KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.BP_RealTime_Button.StateCheckedPressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_RealTime_Button.StateCheckedPressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_RealTime_Button.StateCheckedPressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_RealTime_Button.StateCheckedTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_RealTime_Button.StateCheckedTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_RealTime_Button.StateCommon.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_RealTime_Button.StateCommon.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_RealTime_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_RealTime_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.BP_RealTime_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_RealTime_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.BP_RealTime_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_RealTime_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.BP_RealTime_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.BP_RealTime_Button.StatePressed.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_RealTime_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.BP_RealTime_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.BP_RealTime_Button.StateTracking.Border.Color1 = System.Drawing.Color.DimGray
        Me.BP_RealTime_Button.StateTracking.Border.Color2 = System.Drawing.Color.DimGray
        Me.BP_RealTime_Button.StateTracking.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.BP_RealTime_Button.TabIndex = 125
        Me.BP_RealTime_Button.TabStop = False
        Me.BP_RealTime_Button.Values.Text = "Realtime Data"
        Me.KryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Black
        Me.ButtonSpecAny1.UniqueName = "18B1BAE76EA34EDCEF8A1E2B97BEAAA2"
        Me.MainPage_Group.CheckButtons.Add(Me.BP_Info_Button)
        Me.MainPage_Group.CheckButtons.Add(Me.BP_RealTime_Button)
        Me.MainPage_Group.CheckButtons.Add(Me.BP_TuneConstant_Button)
        Me.MainPage_Group.CheckButtons.Add(Me.BP_UploadMap_Button)
        Me.MainPage_Group.CheckButtons.Add(Me.BP_Settings_Button)
        Me.Com_Timer.Interval = 1
        Me.UploadInfo_Text.Location = New System.Drawing.Point(5, 3)
        Me.UploadInfo_Text.Name = "UploadInfo_Text"
        Me.UploadInfo_Text.Size = New System.Drawing.Size(489, 114)
        Me.UploadInfo_Text.TabIndex = 328
        Me.UploadInfo_Text.TabStop = False
        Me.UploadInfo_Text.Text = ""
        Me.KryptonGroupBox12.Panel.Controls.Add(Me.UploadInfo_Text)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1})
        Me.ClientSize = New System.Drawing.Size(1601, 1274)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StateCommon.Header.Content.LongText.Color1 = System.Drawing.Color.Gainsboro
        Me.StateCommon.Header.Content.ShortText.Color1 = System.Drawing.Color.Gainsboro
        Me.StateCommon.Header.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text = "XV Tuner"
        Me.TextExtra = "Software Mode"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.RealTime_Header.Panel.ResumeLayout(False)
        CType(Me.RealTime_Header, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RealTime_Header.ResumeLayout(False)
        Me.KryptonGroupBox22.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox22.ResumeLayout(False)
        Me.KryptonGroupBox21.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox21.ResumeLayout(False)
        Me.KryptonGroupBox20.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox20.ResumeLayout(False)
        Me.KryptonGroupBox19.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox19.ResumeLayout(False)
        Me.KryptonGroupBox18.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox18.ResumeLayout(False)
        Me.KryptonGroupBox17.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox17.ResumeLayout(False)
        Me.KryptonGroupBox31.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox31.ResumeLayout(False)
        Me.KryptonGroupBox27.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox27.ResumeLayout(False)
        Me.KryptonGroupBox16.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox16.ResumeLayout(False)
        Me.BikeInfo_Header.Panel.ResumeLayout(False)
        CType(Me.BikeInfo_Header, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BikeInfo_Header.ResumeLayout(False)
        Me.KryptonGroupBox5.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.ResumeLayout(False)
        Me.KryptonGroupBox4.Panel.ResumeLayout(False)
        Me.KryptonGroupBox4.Panel.PerformLayout()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.ResumeLayout(False)
        Me.Settings_Header.Panel.ResumeLayout(False)
        CType(Me.Settings_Header, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Settings_Header.ResumeLayout(False)
        Me.KryptonGroupBox15.Panel.ResumeLayout(False)
        Me.KryptonGroupBox15.Panel.PerformLayout()
        CType(Me.KryptonGroupBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox15.ResumeLayout(False)
        Me.KryptonGroupBox11.Panel.ResumeLayout(False)
        Me.KryptonGroupBox11.Panel.PerformLayout()
        CType(Me.KryptonGroupBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox11.ResumeLayout(False)
        Me.KryptonGroupBox10.Panel.ResumeLayout(False)
        Me.KryptonGroupBox10.Panel.PerformLayout()
        CType(Me.KryptonGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox10.ResumeLayout(False)
        Me.KryptonGroupBox6.Panel.ResumeLayout(False)
        Me.KryptonGroupBox6.Panel.PerformLayout()
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox6.ResumeLayout(False)
        Me.MapUploader_Header.Panel.ResumeLayout(False)
        CType(Me.MapUploader_Header, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MapUploader_Header.ResumeLayout(False)
        Me.KryptonGroupBox23.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox23.ResumeLayout(False)
        Me.KryptonGroupBox14.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox14.ResumeLayout(False)
        Me.KryptonGroupBox13.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox13.ResumeLayout(False)
        Me.KryptonGroupBox12.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox12.ResumeLayout(False)
        Me.TuneConstant_Header.Panel.ResumeLayout(False)
        CType(Me.TuneConstant_Header, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TuneConstant_Header.ResumeLayout(False)
        Me.KryptonGroupBox8.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox8.ResumeLayout(False)
        Me.KryptonGroupBox7.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox7.ResumeLayout(False)
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.KryptonGroupBox9.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox9.ResumeLayout(False)
        CType(Me.MainPage_Group, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
