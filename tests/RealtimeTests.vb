''' <summary>
''' The Realtime page, the realtime log and the STF log.
''' </summary>
Public Class RealtimeTests

    Private Shared Function OpenRealtimePage(ParamArray Image() As String) As Main
        PlugIn(Image)
        Dim Form = StartMain()
        Tick(Form)
        Form.BP_RealTime_Button.PerformClick()
        Tick(Form)
        Return Form
    End Function

    ''' <summary>
    ''' Ticks until the RPM shown is Rpm; the screen refreshes only RealtimeRefreshRate times a second.
    ''' </summary>
    Private Shared Sub TickUntilRpm(ByVal Form As Main, ByVal Rpm As String)
        For i = 1 To 20
            If Form.RPMText.Text = Rpm Then Exit For
            Threading.Thread.Sleep(100)
            Tick(Form)
        Next
        Assert.Equal(Rpm, Form.RPMText.Text)
    End Sub

    <Fact>
    Public Sub RealtimePageShowsTheFrameFollowsItAndStopsWhenLeft()
        Using Form = OpenRealtimePage()
            Assert.Equal("1450", Form.RPMText.Text)
            Assert.Equal("2", Form.ThrottlePosText.Text)
            Assert.Equal("N", Form.GearText.Text)
            Assert.Equal("Hard", Form.ActiveMapText.Text)
            Assert.Equal("NA", Form.RT_FrontLambda_Text.Text)
            Assert.Equal("1013", Form.BaroText.Text)
            Assert.Equal("24.81", Form.AirTempText.Text)
            Assert.Equal("85.29", Form.WaterTempText.Text)
            Assert.Equal("12.67", Form.BattVoltageText.Text)
            Assert.Equal("800", Form.FrontFuelText.Text)
            Assert.Equal("790", Form.RearFuelText.Text)
            Assert.Equal("10", Form.FrontSparkText.Text)
            Assert.Equal("300", Form.RearPhaseText.Text)
            ' Gear 3, soft map, 8000 rpm.
            Communications.WriteAddress("FFFF02", "1F40")
            Communications.WriteAddress("FFFF1B", "00")
            Communications.WriteAddress("FFFF24", "03")
            TickUntilRpm(Form, "8000")
            Assert.Equal("3", Form.GearText.Text)
            Assert.Equal("Soft", Form.ActiveMapText.Text)
            ' A frame behind a doubled colon is still decoded.
            Dim Frame = Communications.Realtime.RawData
            Communications.ProcessRealtime(":" & Frame.Substring(0, 5) & "0BB8" & Frame.Substring(9))
            Assert.Equal("3000", CStr(Communications.Realtime.EngineRPM))
            Form.BP_Info_Button.PerformClick()
            Tick(Form)
            Assert.False(Communications.Realtime.StreamActive)
            Assert.Equal("Connected To ECU", Form.TextExtra)
            Assert.Equal("66 Hours 40 Minutes", Form.EngineHours_Text.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RealtimeLogGetsTheHeaderAndARowPerFrame()
        Using Form = OpenRealtimePage()
            Tick(Form, 3)
            Dim Log = Directory.GetFiles(Path.Combine(Home, "XV Tuner"), "Realtime Log *.txt").Single
            Dim Lines = ReadShared(Log).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.StartsWith("Sample Time" & vbTab & "Engine Revolutions" & vbTab & "Engine RPM", Lines(0))
            Assert.True(Lines.Length > 2)
            Assert.Equal({"3884", "1450", "1013"}, Lines.Last.Split(vbTab(0)).Skip(1).Take(3))
        End Using
    End Sub

    ''' <summary>
    ''' Entries of the STF log; kept apart so the Logging module (which opens DeBug.txt) starts only
    ''' after the bench empties HOME.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Shared Function StfEntries(ByVal Index As Integer, ByVal Count As Integer) As UShort()
        Return Logging.STFLog.Skip(Index).Take(Count).ToArray
    End Function

    <Fact>
    Public Sub StfLogHoldsWrdSamplesAtTheChannelOffsetsOnClose()
        Dim Form = OpenRealtimePage("ID WRD-2.00")
        Tick(Form, 3)
        Assert.Equal("1", Form.RT_FrontLambda_Text.Text)
        ' Channel 4, the rear fuel, starts at the odd offset 362367: each sample has its own entry.
        Assert.Equal(New UShort() {&H316, &H316, &H316}, StfEntries(362367 \ 2 + 1, 3))
        ' A long session fills channel 1's region and stops there, short of channel 2's.
        For i = 1 To 60020
            Logging.Log_STFAddress(String.Concat(Enumerable.Repeat("AAAA", 31)))
        Next
        Form.Close()
        Dim Stf = File.ReadAllBytes(Directory.GetFiles(Path.Combine(Home, "XV Tuner"), "XV Tuner Log *.stf").Single)
        ' Channel 1 is the RPM, channel 3 the front fuel; each sample is two bytes.
        Assert.Equal(New Byte() {&H5, &HAA, &H5, &HAA}, Stf.Skip(2260).Take(4))
        Assert.Equal(New Byte() {&H3, &H20}, Stf.Skip(242334).Take(2))
        Assert.Equal(New Byte() {&H0, &H4}, Stf.Skip(122300).Take(2))
    End Sub

End Class
