Imports System.Reflection
Imports FTD2XX_NET

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test bench: a fresh HOME with the folders the program needs, ECU images for the stand-in, Main
''' started as the program starts it, its timer tick, and answers to modal dialogs.
''' </summary>
Public Module Bench

    Public ReadOnly Home As String = Environment.GetEnvironmentVariable("HOME")
    Public ReadOnly Maps As String = Path.Combine(Home, "XV Tuner", "Maps")
    Public ReadOnly DeBugFile As String = Path.Combine(Home, "XV Tuner", "DeBug.txt")
    Private ReadOnly Bin As String = Path.GetDirectoryName(New Uri(GetType(Bench).Assembly.CodeBase).LocalPath)
    Private ReadOnly Sample As String = Path.Combine(Bin, "..", "..", "..", "..", "stubs", "sample-ecu.txt")
    Private Prepared As Boolean

    ''' <summary>
    ''' Empties the test HOME once per run and makes the Maps folder and the STF base log.
    ''' </summary>
    Private Sub Prepare()
        If Prepared Then Return
        Assert.EndsWith("xvtuner-test-home", Home)
        If Directory.Exists(Home) Then Directory.Delete(Home, True)
        Directory.CreateDirectory(Path.Combine(Maps, "Firmware"))
        File.WriteAllBytes(Path.Combine(Maps, "Firmware", "XVTuner Base.stf"), New Byte() {})
        PointAtProgramFiles()
        Prepared = True
    End Sub

    ''' <summary>
    ''' The test host is not the program's folder; the program's files lie beside the tests. Kept
    ''' apart from Prepare so the Logging module (which opens DeBug.txt) starts only after HOME is
    ''' emptied.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Sub PointAtProgramFiles()
        Logging.Software_Path = Bin & Path.DirectorySeparatorChar
    End Sub

    ''' <summary>
    ''' Plugs in a cable whose ECU holds the sample image with the given lines laid over it.
    ''' </summary>
    Public Function PlugIn(ParamArray Lines() As String) As String
        Prepare()
        Dim FileName = Path.Combine(Home, "ecu-" & Guid.NewGuid.ToString("N") & ".txt")
        File.WriteAllLines(FileName, File.ReadAllLines(Sample).Concat(Lines))
        Environment.SetEnvironmentVariable("XVTUNER_ECU", FileName)
        Return FileName
    End Function

    Public Sub Unplug()
        Environment.SetEnvironmentVariable("XVTUNER_ECU", Nothing)
    End Sub

    ''' <summary>
    ''' Starts Main as the program does (Load runs the start-up checks and looks for the cable);
    ''' fails on any dialog that nobody answers. The timer is stopped so each test ticks it itself.
    ''' </summary>
    Public Function StartMain() As Main
        Prepare()
        Communications.Info = Nothing
        Communications.Realtime = Nothing
        Communications.Corrections = Nothing
        Dim Form As New Main
        Dim Unanswered = Answer(Of Form)(AddressOf Form.Show)
        Assert.True(Unanswered Is Nothing, MessageText(Unanswered))
        Form.Com_Timer.Enabled = False
        Return Form
    End Function

    Public Sub Tick(ByVal Form As Main, Optional ByVal Times As Integer = 1)
        For i = 1 To Times
            Run(Form, "BP_Com_Timer_Tick", Form.Com_Timer, EventArgs.Empty)
        Next
    End Sub

    Public Function Run(ByVal Target As Object, ByVal Name As String, ParamArray Args() As Object) As Object
        Return Target.GetType.GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Target, Args)
    End Function

    Public Function Field(ByVal Target As Object, ByVal Name As String) As Object
        Return Target.GetType.GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Target)
    End Function

    ''' <summary>
    ''' Runs Action and answers the modal dialog it opens with Reply; returns the dialog, or
    ''' Nothing when none opened. A dialog left unanswered for five seconds is closed.
    ''' </summary>
    Public Function Answer(Of T As Form)(ByVal Action As Action, Optional ByVal Reply As Action(Of T) = Nothing) As T
        Dim Seen As T = Nothing
        Dim Opened As Date = Date.MaxValue
        Dim Clicker As New Timer With {.Interval = 50}
        AddHandler Clicker.Tick, Sub()
                                     For Each F As Form In Application.OpenForms
                                         If F.Modal AndAlso F.Visible Then
                                             If Seen Is Nothing AndAlso TypeOf F Is T AndAlso Reply IsNot Nothing Then
                                                 Seen = CType(F, T)
                                                 Reply(Seen)
                                             ElseIf Opened = Date.MaxValue Then
                                                 Opened = Date.Now
                                             ElseIf Date.Now > Opened.AddSeconds(5) Then
                                                 If Seen Is Nothing AndAlso TypeOf F Is T Then Seen = CType(F, T)
                                                 F.Close()
                                             End If
                                             Exit For
                                         End If
                                     Next
                                 End Sub
        Clicker.Start()
        Try
            Action()
        Finally
            Clicker.Dispose()
        End Try
        Return Seen
    End Function

    ''' <summary>
    ''' The message of a message box (Mono's MessageBox form keeps it in a field).
    ''' </summary>
    Public Function MessageText(ByVal Box As Form) As String
        Return If(Box Is Nothing, "", CStr(Field(Box, "msgbox_text")))
    End Function

    ''' <summary>
    ''' Runs Action, pressing OK (or Cancel) on the Confirmation dialog; returns its message.
    ''' </summary>
    Public Function Confirm(ByVal Action As Action, Optional ByVal Ok As Boolean = True) As String
        Dim Dialog = Answer(Of Confirmation)(Action, Sub(C) If Ok Then C.OK_Button.PerformClick() Else C.Cancel_Button.PerformClick())
        Return If(Dialog Is Nothing, Nothing, Dialog.WarningMSG_Text.Text)
    End Function

    ''' <summary>
    ''' Bytes of the stand-in's memory, as upper-case hex.
    ''' </summary>
    Public Function Memory(ByVal Address As Integer, ByVal Count As Integer) As String
        Return BitConverter.ToString(EcuStandIn.Peek(Address, Count)).Replace("-", "")
    End Function

    ''' <summary>
    ''' Reads a file the program still holds open for writing.
    ''' </summary>
    Public Function ReadShared(ByVal FileName As String) As String
        Using Reader As New StreamReader(New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return Reader.ReadToEnd
        End Using
    End Function

End Module
