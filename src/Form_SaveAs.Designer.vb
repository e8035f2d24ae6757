<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SaveAs
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Confirmation_Header = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.EntryPrompt_Label = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Value_TextBox = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.Cancel_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OK_Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.Confirmation_Header, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Confirmation_Header.Panel.SuspendLayout()
        Me.Confirmation_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.Confirmation_Header)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(302, 149)
        Me.KryptonPanel.StateCommon.Color1 = System.Drawing.Color.WhiteSmoke
        Me.KryptonPanel.TabIndex = 0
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
        Me.Confirmation_Header.Panel.Controls.Add(Me.EntryPrompt_Label)
        Me.Confirmation_Header.Panel.Controls.Add(Me.Value_TextBox)
        Me.Confirmation_Header.Panel.Controls.Add(Me.Cancel_Button)
        Me.Confirmation_Header.Panel.Controls.Add(Me.OK_Button)
        Me.Confirmation_Header.Size = New System.Drawing.Size(302, 149)
        Me.Confirmation_Header.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.Confirmation_Header.StateCommon.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Confirmation_Header.TabIndex = 350
        Me.Confirmation_Header.ValuesPrimary.Heading = "Save File As"
        Me.Confirmation_Header.ValuesPrimary.Image = Nothing
        Me.Confirmation_Header.ValuesSecondary.Description = "Tune Constants Status"
        Me.Confirmation_Header.ValuesSecondary.Heading = ""
        '
        'EntryPrompt_Label
        '
        Me.EntryPrompt_Label.AutoSize = False
        Me.EntryPrompt_Label.Location = New System.Drawing.Point(11, 10)
        Me.EntryPrompt_Label.Name = "EntryPrompt_Label"
        Me.EntryPrompt_Label.Size = New System.Drawing.Size(278, 26)
        Me.EntryPrompt_Label.StateCommon.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.EntryPrompt_Label.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntryPrompt_Label.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.EntryPrompt_Label.TabIndex = 353
        Me.EntryPrompt_Label.TabStop = False
        Me.EntryPrompt_Label.Values.Text = "Enter File Name"
        '
        'Value_TextBox
        '
        Me.Value_TextBox.Location = New System.Drawing.Point(11, 40)
        Me.Value_TextBox.Name = "Value_TextBox"
        Me.Value_TextBox.Size = New System.Drawing.Size(278, 26)
        Me.Value_TextBox.StateCommon.Back.Color1 = System.Drawing.Color.WhiteSmoke
        Me.Value_TextBox.StateCommon.Content.Color1 = System.Drawing.Color.DimGray
        Me.Value_TextBox.StateCommon.Content.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_TextBox.TabIndex = 352
        Me.Value_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cancel_Button
        '
        Me.Cancel_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.Cancel_Button.Location = New System.Drawing.Point(153, 72)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.Cancel_Button.Size = New System.Drawing.Size(136, 36)
        Me.Cancel_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.Cancel_Button.StateCommon.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or (ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.Cancel_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.Cancel_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Cancel_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.Cancel_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.Cancel_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.Cancel_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.Cancel_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.Cancel_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.Cancel_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.Cancel_Button.TabIndex = 351
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Values.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.OK_Button.Enabled = False
        Me.OK_Button.Location = New System.Drawing.Point(11, 72)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.OK_Button.Size = New System.Drawing.Size(136, 36)
        Me.OK_Button.StateCommon.Border.Color1 = System.Drawing.Color.Gray
        Me.OK_Button.StateCommon.Border.DrawBorders = CType((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or (ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.OK_Button.StateCommon.Content.ShortText.Color1 = System.Drawing.Color.DimGray
        Me.OK_Button.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.OK_Button.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.OK_Button.StateNormal.Back.Color1 = System.Drawing.Color.Gainsboro
        Me.OK_Button.StateNormal.Back.Color2 = System.Drawing.Color.Silver
        Me.OK_Button.StatePressed.Back.Color1 = System.Drawing.Color.DarkGray
        Me.OK_Button.StatePressed.Back.Color2 = System.Drawing.Color.DimGray
        Me.OK_Button.StateTracking.Back.Color1 = System.Drawing.Color.LightGray
        Me.OK_Button.StateTracking.Back.Color2 = System.Drawing.Color.Silver
        Me.OK_Button.TabIndex = 350
        Me.OK_Button.TabStop = False
        Me.OK_Button.Values.Text = "OK"
        '
        'KryptonManager
        '
        Me.KryptonManager.GlobalPaletteMode = CType(4, ComponentFactory.Krypton.Toolkit.PaletteModeManager)
        '
        'Form_SaveAs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 149)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form_SaveAs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.StateCommon.Header.Content.ShortText.Color1 = System.Drawing.Color.WhiteSmoke
        Me.Text = "SaveAs"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.Confirmation_Header.Panel.ResumeLayout(False)
        Me.Confirmation_Header.Panel.PerformLayout()
        CType(Me.Confirmation_Header, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Confirmation_Header.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents Confirmation_Header As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents EntryPrompt_Label As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Value_TextBox As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents Cancel_Button As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OK_Button As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
