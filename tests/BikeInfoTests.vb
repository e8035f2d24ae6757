''' <summary>
''' The connection, the Bike Info page, fault codes, Read Map From ECU and the debug log.
''' </summary>
Public Class BikeInfoTests

    ''' <summary>
    ''' Reads DeBug.txt through ReadShared, because the program still holds it open for writing, and
    ''' counts the lines that begin with Text. Splitting on both CRLF and LF counts the lines
    ''' whatever ending the log uses. Because the match is on a prefix, an entry counts whatever
    ''' follows it on its line.
    ''' </summary>
    Private Shared Function Count(ByVal Text As String) As Integer
        Return ReadShared(DeBugFile).Split({vbCrLf, vbLf}, StringSplitOptions.None).Count(Function(L) L.StartsWith(Text))
    End Function

    <Fact>
    Public Sub ConnectsShowsTheCableSerialAndReconnectsAfterUnplugging()
        ' PlugIn returns the image file's path so the test can delete it later, which makes the
        ' ECU stop answering.
        Dim Image = PlugIn()
        Using Form = StartMain()
            Assert.Equal("Connecting To ECU", Form.TextExtra)
            ' StartMain stops Com_Timer, so nothing moves on its own: the first manual tick is
            ' what turns "Connecting To ECU" into "Connected To ECU".
            Tick(Form)
            Assert.Equal("Connected To ECU", Form.TextExtra)
            Form.BP_Settings_Button.PerformClick()
            Tick(Form)
            ' The Settings page's cable serial appears only after a tick following the click.
            Assert.Equal("FTB3K9QZ", Form.ST_CableSerial_Text.Text)
            File.Delete(Image)
            ' With the image gone, the test ticks twice before it expects "Interface Cable Not
            ' Found".
            Tick(Form, 2)
            Assert.Equal("Interface Cable Not Found", Form.TextExtra)
            PlugIn()
            Tick(Form)
            Assert.Equal("Connecting To ECU", Form.TextExtra)
            ' A fresh PlugIn writes a new image file, and a tick starts connecting again. Clicking
            ' Info and ticking once more finishes the reconnect, the same two steps as at
            ' start-up.
            Form.BP_Info_Button.PerformClick()
            Tick(Form)
            Assert.Equal("Connected To ECU", Form.TextExtra)
        End Using
    End Sub

    <Fact>
    Public Sub BikeInfoShowsTheEcusValues()
        ' The extra line is laid over the sample image before the form starts, so the expected
        ' values are those of the combined image.
        PlugIn("020800 28 D2 85 C8 05 7E")
        Using Form = StartMain()
            Tick(Form)
            Assert.Equal("ZD4RXV45X7S000417", Form.ChassisSerial_Text.Text)
            Assert.Equal("MM41A0012345", Form.ECUSerial_Text.Text)
            Assert.Equal("Gallanex Racing SXV 4.5 Non-Solenoid", Form.CurrentMap_Text.Text)
            Assert.Equal("66 Hours 40 Minutes", Form.EngineHours_Text.Text)
            Assert.Equal("40", Form.TPSLow_Text.Text)
            Assert.Equal("210", Form.TPSHigh_Text.Text)
            Assert.Equal("3.9%", Form.IdleCO_Text.Text)
            Assert.Equal("-1.6%", Form.BikeInfo_FuelOffset_Text.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FaultCodesAreListedAndClearedOrTheClearFails()
        Dim Image = PlugIn()
        Using Form = StartMain()
            Tick(Form)
            Assert.Contains("P0119 - Engine Temperature Sensor Open Circuit", Form.Faults_Text.Text)
            Assert.Contains("P1201 - Injector 1 Malfunction", Form.Faults_Text.Text)
            Assert.True(Form.ClearFaults_Button.Enabled)
            ' With the image deleted, clicking Clear fails at once, with no tick needed, and the
            ' failure text replaces the fault list.
            File.Delete(Image)
            Form.ClearFaults_Button.PerformClick()
            Assert.Equal("Fault Codes Clear Failed", Form.Faults_Text.Text)
            PlugIn()
            ' Two ticks after re-plugging bring the connection back, as in the connection test.
            Tick(Form, 2)
            Form.ClearFaults_Button.PerformClick()
            ' The click itself writes seven zero bytes at 0x20008. The list and the button change
            ' only on the next tick, which reads the faults again.
            Assert.Equal("00000000000000", Memory(&H20008, 7))
            Tick(Form)
            Assert.Equal("No Faults Found", Form.Faults_Text.Text)
            Assert.False(Form.ClearFaults_Button.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Clicks Read Map From ECU, saves as Name, and returns the furthest the progress bar got.
    ''' </summary>
    Private Shared Function ReadMap(ByVal Form As Main, ByVal Name As String) As Integer
        ' A 100 ms timer samples the progress bar, so Furthest is the largest value caught by a
        ' sample, not necessarily the last one. WinForms timers tick only while messages are
        ' pumped, for example while the modal Form_SaveAs dialog is open.
        Dim Furthest As Integer
        Using Watch As New Timer With {.Interval = 100}
            AddHandler Watch.Tick, Sub() Furthest = Math.Max(Furthest, Form.MU_Read_ProgressBar.Value)
            Watch.Start()
            ' Answer types Name into the Save As dialog and presses OK, and the read runs from
            ' that click.
            Answer(Of Form_SaveAs)(AddressOf Form.MU_ReadMap_Button.PerformClick, Sub(D)
                                                                                    D.Value_TextBox.Text = Name
                                                                                    D.OK_Button.PerformClick()
                                                                                End Sub)
        End Using
        Return Furthest
    End Function

    <Fact>
    Public Sub ReadMapSavesTheEcusFlash()
        PlugIn()
        Using Form = StartMain()
            ' The Upload Map page must be opened and ticked before Read Map is clicked.
            Form.BP_UploadMap_Button.PerformClick()
            Tick(Form)
            ' A name the file system can't take gives the page back.
            ReadMap(Form, "No/Such")
            ' A failed save must still hand the page back: the Info button and Com_Timer are
            ' enabled again.
            Assert.Equal("Exception Error", Form.MU_ReadInfo_Text.Text)
            Assert.True(Form.BP_Info_Button.Enabled)
            Assert.True(Form.Com_Timer.Enabled)
            Tick(Form)
            ' The bar passes 0x10000 (65,536). The saved file must equal the first 0x20000
            ' (131,072) bytes of the ECU's memory.
            Assert.True(ReadMap(Form, "FromEcu") > &H10000)
            Assert.Equal("Read Complete", Form.MU_ReadInfo_Text.Text)
            Assert.Equal(FTD2XX_NET.EcuStandIn.Peek(0, &H20000), File.ReadAllBytes(Path.Combine(Maps, "FromEcu.bin")))
        End Using
    End Sub

    <Fact>
    Public Sub ReadMapIsLockedOnWrdAndFailsWhenTheEcuStopsAnswering()
        PlugIn("ID WRD-2.00")
        Using Form = StartMain()
            Form.BP_UploadMap_Button.PerformClick()
            Tick(Form)
            ' With the WRD id line, no Save As dialog opens, so Answer returns Nothing and the
            ' page reports the ECU as locked.
            Assert.Null(Answer(Of Form_SaveAs)(AddressOf Form.MU_ReadMap_Button.PerformClick, Sub(D) D.Cancel_Button.PerformClick()))
            Assert.Equal("ECU Locked", Form.MU_ReadInfo_Text.Text)
        End Using
        Dim Image = PlugIn()
        ' The Using disposes the deleting timer together with the form.
        Using Form = StartMain(), Pull As New Timer With {.Interval = 500}
            Form.BP_UploadMap_Button.PerformClick()
            Tick(Form)
            AddHandler Pull.Tick, Sub()
                                      ' Stopping first makes the handler run once: the image
                                      ' vanishes 500 ms into the read.
                                      Pull.Stop()
                                      File.Delete(Image)
                                  End Sub
            Pull.Start()
            ' Progress must have started but fallen short of the full 0x20000, which shows the
            ' read stopped part way.
            Assert.InRange(ReadMap(Form, "Broken"), 1, &H1FFFF)
            Assert.Equal("Read Failed", Form.MU_ReadInfo_Text.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DebugLogHoldsErrorsAndEveryMessageWhenSet()
        ' With ProduceDeBugFile off, notes are left out of the log while errors are still written.
        ' The setting is shared, so it is reset to False at the end.
        XV_Tuner.My.MySettings.Default.ProduceDeBugFile = False
        Dim Image = PlugIn()
        Using Form = StartMain()
            Dim Before = Count("N     GetHours - Data Length Short")
            ' At the boot speed the ECU stays silent.
            InterfaceCable.CableSetup(9600, True)
            Tick(Form)
            Assert.Equal(Before, Count("N     GetHours - Data Length Short"))
            File.Delete(Image)
            ' Errors are counted just before the tick that runs with the image gone, so any
            ' increase belongs to that tick.
            Dim Errors = Count("E     ECU Not Connected")
            Tick(Form)
            Assert.True(Count("E     ECU Not Connected") > Errors)
        End Using
        XV_Tuner.My.MySettings.Default.ProduceDeBugFile = True
        PlugIn()
        Using Form = StartMain()
            Dim Before = Count("N     GetHours - Data Length Short")
            InterfaceCable.CableSetup(9600, True)
            Tick(Form)
            ' With the setting on, the same short-data note is now written to the log.
            Assert.True(Count("N     GetHours - Data Length Short") > Before)
        End Using
        XV_Tuner.My.MySettings.Default.ProduceDeBugFile = False
    End Sub

End Class
