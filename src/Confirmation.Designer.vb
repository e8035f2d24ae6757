<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Confirmation
    Inherits System.Windows.Forms.Form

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Confirmation))
        Me.Confirmation_Header = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Cancel_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OK_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.WarningMSG_Text = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        CType(Me.Confirmation_Header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Confirmation_Header.Panel.SuspendLayout()
        Me.Confirmation_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'Confirmation_Header
        '
        Me.Confirmation_Header.CollapseTarget = ComponentFactory.Krypton.Toolkit.HeaderGroupCollapsedTarget.CollapsedToBoth
        Me.Confirmation_Header.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Confirmation_Header.HeaderVisibleSecondary = False
        Me.Confirmation_Header.Location = New System.Drawing.Point(0, 0)
        Me.Confirmation_Header.Name = "Confirmation_Header"
        '
        'Confirmation_Header.Panel
        '
        Me.Confirmation_Header.Panel.Controls.Add(Me.Cancel_Button)
        Me.Confirmation_Header.Panel.Controls.Add(Me.OK_Button)
        Me.Confirmation_Header.Panel.Controls.Add(Me.WarningMSG_Text)
        Me.Confirmation_Header.Size = New System.Drawing.Size(523, 197)
        Me.Confirmation_Header.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.Confirmation_Header.StateCommon.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Confirmation_Header.TabIndex = 273
        Me.Confirmation_Header.ValuesPrimary.Heading = "Confirm Setting"
        Me.Confirmation_Header.ValuesPrimary.Image = Nothing
        Me.Confirmation_Header.ValuesSecondary.Description = "Tune Constants Status"
        Me.Confirmation_Header.ValuesSecondary.Heading = ""
        '
        'Cancel_Button
        '
        Me.Cancel_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
        Me.Cancel_Button.Location = New System.Drawing.Point(265, 126)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.Cancel_Button.Size = New System.Drawing.Size(246, 36)
        Me.Cancel_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Cancel_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Cancel_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Cancel_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Cancel_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Cancel_Button.StatePressed.Back.Color1 = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.Cancel_Button.StatePressed.Back.Color2 = System.Drawing.Color.Red
        Me.Cancel_Button.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.Cancel_Button.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(255, 128, 128)
        Me.Cancel_Button.TabIndex = 102
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Values.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Command
        Me.OK_Button.Location = New System.Drawing.Point(11, 126)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.OK_Button.Size = New System.Drawing.Size(246, 36)
        Me.OK_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.OK_Button.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.OK_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.OK_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.OK_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.OK_Button.StatePressed.Back.Color1 = System.Drawing.Color.FromArgb(128, 255, 128)
        Me.OK_Button.StatePressed.Back.Color2 = System.Drawing.Color.Lime
        Me.OK_Button.StateTracking.Back.Color1 = System.Drawing.Color.FromArgb(128, 255, 128)
        Me.OK_Button.StateTracking.Back.Color2 = System.Drawing.Color.FromArgb(128, 255, 128)
        Me.OK_Button.TabIndex = 101
        Me.OK_Button.TabStop = False
        Me.OK_Button.Values.Text = "Confirm Setting"
        '
        'WarningMSG_Text
        '
        Me.WarningMSG_Text.AutoSize = False
        Me.WarningMSG_Text.Location = New System.Drawing.Point(11, 3)
        Me.WarningMSG_Text.Name = "WarningMSG_Text"
        Me.WarningMSG_Text.Size = New System.Drawing.Size(500, 117)
        Me.WarningMSG_Text.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.WarningMSG_Text.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningMSG_Text.StateCommon.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.WarningMSG_Text.StateCommon.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WarningMSG_Text.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WarningMSG_Text.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.WarningMSG_Text.StateCommon.ShortText.Trim = ComponentFactory.Krypton.Toolkit.PaletteTextTrim.Hide
        Me.WarningMSG_Text.TabIndex = 100
        Me.WarningMSG_Text.TabStop = False
        Me.WarningMSG_Text.Values.Text = "WarningMSG_Text"
        '
        'Confirmation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 197)
        Me.Controls.Add(Me.Confirmation_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Confirmation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Confirmation"
        Me.Confirmation_Header.Panel.ResumeLayout(False)
        CType(Me.Confirmation_Header, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Confirmation_Header.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Confirmation_Header As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents Cancel_Button As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OK_Button As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents WarningMSG_Text As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class
