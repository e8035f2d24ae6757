''' <summary>
''' Modal dialog that returns OK or Cancel through DialogResult, enabling OK whenever its text box
''' holds text and disabling it when the box is emptied.
''' </summary>
Public Class Form_SaveAs

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before Close lets a ShowDialog caller tell which button closed it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Value_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Value_TextBox.TextChanged
        ' Any character, including a space, counts; until the first edit, OK keeps its initial
        ' Enabled value.
        If Value_TextBox.Text.Length > 0 Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If
    End Sub
End Class
