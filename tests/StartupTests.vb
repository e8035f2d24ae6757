''' <summary>
''' Start-up, page navigation, the Settings page, Check For Update and the two small dialogs.
''' </summary>
Public Class StartupTests

    ''' <summary>
    ''' The headers are in page order 0 to 4, the same order as the Buttons array in
    ''' EachPageButtonShowsItsPageOnly.
    ''' </summary>
    Private Shared Function Headers(ByVal Form As Main) As Control()
        Return {Form.BikeInfo_Header, Form.RealTime_Header, Form.TuneConstant_Header, Form.MapUploader_Header, Form.Settings_Header}
    End Function

    ''' <summary>
    ''' True when only the header of the given page lies inside the window.
    ''' </summary>
    Private Shared Function Showing(ByVal Form As Main, ByVal Page As Integer) As Boolean
        ' A header counts only when its whole bounds lie inside ClientRectangle. Requiring exactly
        ' one rejects a state where a second header is also fully in view.
        Dim Shown = Headers(Form).Where(Function(H) Form.ClientRectangle.Contains(H.Bounds)).ToArray
        Return Shown.Length = 1 AndAlso Shown(0) Is Headers(Form)(Page)
    End Function

    <Fact>
    Public Sub StartsOnBikeInfoWithoutCable()
        Unplug()
        Using Form = StartMain()
            Assert.True(Form.Visible)
            Assert.Equal("Interface Cable Not Found", Form.TextExtra)
            Assert.True(Showing(Form, 0))
            ' DeBug.txt exists even with no cable and the debug setting off.
            Assert.True(File.Exists(DeBugFile))
        End Using
    End Sub

    <Fact>
    Public Sub MissingMapsFolderIsNamedAndClosesTheProgram()
        Unplug()
        ' Starting once first makes Prepare build HOME and Maps, so the folder exists to be moved
        ' aside.
        StartMain().Dispose()
        Directory.Move(Maps, Maps & ".off")
        Try
            Dim Form As Main = Nothing
            ' StartMain runs inside Answer, and Answer's reply closes the error box. Form is
            ' assigned inside the lambda and must end up not visible.
            Dim Message = Answer(Of Form)(Sub() Form = StartMain(), Sub(Box) Box.Close())
            Assert.NotNull(Message)
            Assert.Equal("XV Tuner Error", Message.Text)
            Assert.Contains("\XV Tuner\Maps\", MessageText(Message))
            Assert.False(Form.Visible)
        Finally
            ' Putting Maps back in Finally keeps it there for later tests, which share HOME.
            Directory.Move(Maps & ".off", Maps)
        End Try
    End Sub

    <Fact>
    Public Sub EachPageButtonShowsItsPageOnly()
        Unplug()
        Using Form = StartMain()
            Dim Buttons = {Form.BP_Info_Button, Form.BP_RealTime_Button, Form.BP_TuneConstant_Button, Form.BP_UploadMap_Button, Form.BP_Settings_Button}
            ' The loop counts down from Settings, so each click moves away from a different page.
            ' Bike Info, the start page, is checked last.
            For Page = 4 To 0 Step -1
                Buttons(Page).PerformClick()
                Assert.True(Showing(Form, Page), "page " & Page)
            Next
            ' The window is narrower than two headers, so no two headers can both fit inside it.
            Assert.True(Form.ClientSize.Width < 2 * Form.BikeInfo_Header.Width)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsPageShowsSavedSettingsAndSavesChangesOnExit()
        Unplug()
        XV_Tuner.My.MySettings.Default.ProduceDeBugFile = False
        XV_Tuner.My.MySettings.Default.MU_ReadDelay = 15
        XV_Tuner.My.MySettings.Default.RealtimeRefreshRate = 7
        ' The values are saved first so that Main's Load reads them from the saved settings.
        XV_Tuner.My.MySettings.Default.Save()
        Using Form = StartMain()
            Form.BP_Settings_Button.PerformClick()
            Assert.Equal(GetType(Main).Assembly.GetName.Version.ToString, Form.ST_SoftwareVer_Text.Text)
            Assert.False(Form.ST_ProduceDeBugFile_CheckBox.Checked)
            Assert.Equal("15", Form.ST_UploadMU_ReadDelay_TextBox.Text)
            Assert.Equal("7", Form.ST_RealtimeRefreshRate_TextBox.Text)
            Form.ST_ProduceDeBugFile_CheckBox.Checked = True
            ' Edited as a user edits them: emptied first (the settings keep their values), then typed.
            For Each Box In {Form.ST_RealtimeRefreshRate_TextBox, Form.ST_UploadMU_ReadDelay_TextBox}
                Box.Text = ""
            Next
            ' Emptying a box leaves its setting unchanged.
            Assert.Equal(7, XV_Tuner.My.MySettings.Default.RealtimeRefreshRate)
            Form.ST_RealtimeRefreshRate_TextBox.Text = "8"
            Form.ST_UploadMU_ReadDelay_TextBox.Text = "35"
            Form.Close()
        End Using
        ' The program saves its settings when it shuts down.
        Run(XV_Tuner.My.MyProject.Application, "OnShutdown")
        ' Reload drops the values held in memory, so the second form sees only what OnShutdown
        ' saved.
        XV_Tuner.My.MySettings.Default.Reload()
        Using Form = StartMain()
            Assert.True(Form.ST_ProduceDeBugFile_CheckBox.Checked)
            Assert.Equal("8", Form.ST_RealtimeRefreshRate_TextBox.Text)
            Assert.Equal("35", Form.ST_UploadMU_ReadDelay_TextBox.Text)
            ' The form copies the read delay into a Byte field when it starts.
            Assert.Equal(CByte(35), Field(Form, "MU_ReadDelay"))
        End Using
        ' These reset the shared settings and save them, so later tests start with debug off and a
        ' read delay of 20.
        XV_Tuner.My.MySettings.Default.ProduceDeBugFile = False
        XV_Tuner.My.MySettings.Default.MU_ReadDelay = 20
        XV_Tuner.My.MySettings.Default.Save()
    End Sub

    <Fact>
    Public Sub CheckForUpdateTellsUpToDateNewerOrFailed()
        Unplug()
        Dim VersionFile = Path.Combine(Home, "version.txt")
        ' A file: URI under HOME makes the update check read a local file, compared with the
        ' assembly version.
        XV_Tuner.My.MySettings.Default.UpdateLocation = New Uri(VersionFile).AbsoluteUri
        Using Form = StartMain()
            Form.BP_Settings_Button.PerformClick()
            ' A trailing LF after the matching version still counts as up to date.
            File.WriteAllText(VersionFile, GetType(Main).Assembly.GetName.Version.ToString & vbLf)
            Assert.StartsWith("XV Tuner Is Up To Date", Confirm(AddressOf Form.ST_CheckForUpdate_Button.PerformClick))
            File.WriteAllText(VersionFile, "99.1.0.0")
            Assert.StartsWith("A Newer Version Of XV Tuner Is Available", Confirm(AddressOf Form.ST_CheckForUpdate_Button.PerformClick))
            File.Delete(VersionFile)
            Assert.StartsWith("Check For Update Failed", Confirm(AddressOf Form.ST_CheckForUpdate_Button.PerformClick))
            ' A missing version file gives "Check For Update Failed" and an error entry in the
            ' debug log.
            Assert.Contains("E    ST_CheckForUpdate_Button_Click", ReadShared(DeBugFile))
        End Using
    End Sub

    <Fact>
    Public Sub ConfirmationShowsItsTextsAndReturnsTheChoice()
        ' Confirmation takes its texts from the shared fields on Communications, so they are set
        ' before ShowDialog.
        Communications.ConfirmWindow_WarningText = "Warning Text"
        Communications.ConfirmWindow_OKText = "Go"
        Communications.ConfirmWindow_CancelText = "Stop"
        Dim Dialog = Answer(Of Confirmation)(Sub() XV_Tuner.My.MyProject.Forms.Confirmation.ShowDialog(), Sub(C) C.OK_Button.PerformClick())
        Assert.Equal("Warning Text", Dialog.WarningMSG_Text.Text)
        Assert.Equal("Go", Dialog.OK_Button.Text)
        Assert.Equal("Stop", Dialog.Cancel_Button.Text)
        Assert.Equal(DialogResult.OK, Dialog.DialogResult)
        Answer(Of Confirmation)(Sub() XV_Tuner.My.MyProject.Forms.Confirmation.ShowDialog(), Sub(C) C.Cancel_Button.PerformClick())
        ' The default instance is reused, and its DialogResult is read after it closes.
        Assert.Equal(DialogResult.Cancel, XV_Tuner.My.MyProject.Forms.Confirmation.DialogResult)
    End Sub

    <Fact>
    Public Sub SaveAsEnablesOkOnlyWithANameTyped()
        Using Dialog As New Form_SaveAs
            ' Show opens the dialog without blocking, so no Answer is needed. OK is enabled
            ' whenever the box holds any text.
            Dialog.Show()
            Assert.False(Dialog.OK_Button.Enabled)
            Dialog.Value_TextBox.Text = "MyMap"
            Assert.True(Dialog.OK_Button.Enabled)
            Dialog.Value_TextBox.Text = ""
            Assert.False(Dialog.OK_Button.Enabled)
        End Using
    End Sub

End Class
