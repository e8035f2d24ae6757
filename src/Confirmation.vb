''' <summary>
''' Fills a notification dialog from shared Communications fields when it loads, then reports the
''' user's choice through DialogResult, with OK and Cancel each setting their result and closing the
''' form. Those fields are read only on Load, so they must be set before the form is shown.
''' </summary>
Public Class Confirmation

    Private Const ButtonSize_Small As UInteger = 246
    Private Const ButtonSize_Large As UInteger = 500

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Confirmation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Confirmation_Header.ValuesPrimary.Heading = "GALSAFEN Tuner Notification"
        WarningMSG_Text.Text = Communications.ConfirmWindow_WarningText
        ' An empty cancel caption means a single-button notice: Cancel is hidden and OK takes the
        ' large width.
        If Communications.ConfirmWindow_CancelText = "" Then
            OK_Button.Width = ButtonSize_Large
            Cancel_Button.Visible = False
        Else
            OK_Button.Width = ButtonSize_Small
            Cancel_Button.Text = Communications.ConfirmWindow_CancelText
            Cancel_Button.Visible = True
        End If
        OK_Button.Text = Communications.ConfirmWindow_OKText
    End Sub

End Class
