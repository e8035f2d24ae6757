''' <summary>
''' Map files: CheckFile's readers, the map list, Verify and Upload with the stand-in's boot mode.
''' </summary>
Public Class MapUploadTests

    ''' <summary>
    ''' Writes two upper-case hex digits per byte with no separators, the same form Memory returns,
    ''' so the two compare directly.
    ''' </summary>
    Private Shared Function Hex(ByVal Data As IEnumerable(Of Byte)) As String
        Return String.Concat(Data.Select(Function(B) B.ToString("X2")))
    End Function

    ''' <summary>
    ''' Reads the hex text two digits at a time; "5025" gives {&amp;H50, &amp;H25}. Integer division
    ''' drops an odd last digit.
    ''' </summary>
    Private Shared Function Bytes(ByVal HexText As String) As Byte()
        Return Enumerable.Range(0, HexText.Length \ 2).Select(Function(i) Convert.ToByte(HexText.Substring(i * 2, 2), 16)).ToArray
    End Function

    ''' <summary>
    ''' A map line as the uploader takes it: address, 32 data bytes, byte sum of 50 25 and both.
    ''' </summary>
    Private Shared Function MapLine(ByVal Address As Integer, ByVal Data() As Byte) As String
        ' The body is the 8-digit address followed by 64 data digits. For address 0 and
        ' Pattern(0), the data sum 496 plus &H50 + &H25 = 117 makes 613, and 613 Mod 256 = 101, so
        ' the line ends in "65".
        Dim Body = Address.ToString("X8") & Hex(Data)
        Return Body & (Bytes("5025" & Body).Sum(Function(B) CInt(B)) Mod 256).ToString("X2")
    End Function

    Private Shared Function S3Record(ByVal Address As Integer, ByVal Data() As Byte) As String
        ' The count byte is the data length plus 5, for four address bytes and the checksum. Mod
        ' binds tighter than subtraction, so the checksum is 255 minus the low byte of the sum,
        ' which is the usual S-record ones' complement.
        Dim Body = (Data.Length + 5).ToString("X2") & Address.ToString("X8") & Hex(Data)
        Return "S3" & Body & (255 - Bytes(Body).Sum(Function(B) CInt(B)) Mod 256).ToString("X2")
    End Function

    ''' <summary>
    ''' Returns 32 bytes counting up from Start, wrapping past 255; Pattern(64) is 64 to 95.
    ''' </summary>
    Private Shared Function Pattern(ByVal Start As Integer) As Byte()
        Return Enumerable.Range(Start, 32).Select(Function(i) CByte(i And 255)).ToArray
    End Function

    ''' <summary>
    ''' The tests expect CheckFile to leave out any 32-byte line that is all &amp;HFF.
    ''' </summary>
    Private Shared ReadOnly AllFF As Byte() = Enumerable.Repeat(CByte(255), 32).ToArray

    Private Shared Function WriteMap(ByVal Name As String, ByVal Lines As IEnumerable(Of String)) As String
        Dim FileName = Path.Combine(Maps, Name)
        ' Joins the lines with CRLF, adds a trailing CRLF, and returns the full path inside Maps.
        File.WriteAllText(FileName, String.Join(vbCrLf, Lines) & vbCrLf)
        Return FileName
    End Function

    <Fact>
    Public Sub CheckFileTakesBinaryMapsAsChecksummedLinesWithoutBlankOnes()
        Unplug()
        Using Form = StartMain()
            Dim FileName = Path.Combine(Maps, "Lines.bin")
            ' The file is 96 bytes, read as three 32-byte lines. Each line's address is its offset
            ' in the file, so the all-FF middle line at 32 is dropped and the lines at 0 and 64
            ' are kept.
            File.WriteAllBytes(FileName, Pattern(0).Concat(AllFF).Concat(Pattern(64)).ToArray)
            Assert.True(Form.CheckFile(FileName))
            Assert.Equal(MapLine(0, Pattern(0)) & vbCrLf & MapLine(64, Pattern(64)) & vbCrLf, Field(Form, "MU_MapBuffer"))
        End Using
    End Sub

    <Fact>
    Public Sub CheckFileTakesGoodS3AndMapFilesAndRefusesBrokenOnes()
        Unplug()
        Using Form = StartMain()
            ' The all-FF record at 32 gives no line. The 16-byte record at 64 is padded with &HFF
            ' to a full line (Short16), and the S7 end record adds nothing.
            Dim Good = WriteMap("Good.s19", {S3Record(0, Pattern(0)), S3Record(32, AllFF), S3Record(64, Pattern(16).Take(16).ToArray), "S70500000000FA"})
            Assert.True(Form.CheckFile(Good))
            Dim Short16 = Pattern(16).Take(16).Concat(AllFF.Take(16)).ToArray
            Assert.Equal(MapLine(0, Pattern(0)) & vbCrLf & MapLine(64, Short16) & vbCrLf, Field(Form, "MU_MapBuffer"))
            ' A bad checksum on the second record fails the file, though the first record was good.
            Dim BadRecord = S3Record(32, Pattern(32))
            ' This record's checksum is CA: count 37 plus address 32 plus data sum 1520 is 1589,
            ' whose low byte is 53, and 255 minus 53 is 202. Putting 00 in its place breaks it.
            Assert.False(Form.CheckFile(WriteMap("Bad.s19", {S3Record(0, Pattern(0)), BadRecord.Substring(0, BadRecord.Length - 2) & "00"})))
            Assert.False(Form.CheckFile(WriteMap("Bad.s19", {S3Record(0, Pattern(0)), "X3"})))

            Dim Plain = {MapLine(0, Pattern(0)), MapLine(32, Pattern(32))}
            ' Each line of a .map file is passed through Encryption.EncryptMessage. CheckFile must
            ' turn them back into the plain MapLine text that the buffer holds.
            Assert.True(Form.CheckFile(WriteMap("Good.map", Plain.Select(Function(L) Encryption.EncryptMessage(L)))))
            Assert.Equal(String.Join(vbCrLf, Plain) & vbCrLf, Field(Form, "MU_MapBuffer"))
            ' "00000020FF" has an address but lacks the 32 data bytes and checksum of a full line.
            Assert.False(Form.CheckFile(WriteMap("Bad.map", {Encryption.EncryptMessage(Plain(0)), Encryption.EncryptMessage("00000020FF")})))
            ' One line whose checksum does not match fails the whole map.
            Assert.False(Form.CheckFile(WriteMap("Bad.map", {Plain(0), Plain(1).Substring(0, 72) & "00"}.Select(Function(L) Encryption.EncryptMessage(L)))))
            ' A file that fails part way is let go: it can be written again at once.
            Assert.False(Form.CheckFile(WriteMap("Short.map", {"x"})))
            WriteMap("Short.map", Plain)

            ' S1 and S2 records take 8-char addresses; the S0 header is no flash data.
            Assert.True(Form.CheckFile(WriteMap("Records.s19", {"S00600004844521B", "S12300000102030405060708090A0B0C0D0E0F101112131415161718191A1B1C1D1E1F20CC", "S22400002028292A2B2C2D2E2F303132333435363738393A3B3C3D3E3F4041424344454647CB", "S9030000FC"})))
            ' S1 and S2 addresses are widened to 8 digits: &H20 becomes "00000020". The S2 data
            ' starts at &H28 = 40, hence Pattern(40).
            Assert.Equal(MapLine(0, Pattern(1)) & vbCrLf & MapLine(32, Pattern(40)) & vbCrLf, Field(Form, "MU_MapBuffer"))
        End Using
    End Sub

    <Fact>
    Public Sub MapListShowsMapFilesAndTheSelectedMapsModel()
        PlugIn()
        Using Form = StartMain()
            ' The files are empty, so the model text for a selected map cannot come from its
            ' contents.
            For Each Name In {"14000 Race.map", "25300.s19", "Stock.bin", "Track.cmap", "Notes.txt"}
                File.WriteAllText(Path.Combine(Maps, Name), "")
            Next
            Form.BP_UploadMap_Button.PerformClick()
            Tick(Form)
            Dim Listed = Form.MU_MapList_Text.Items.Cast(Of String).ToList
            ' Maps is shared by every test in the run, so the list only has to include these four
            ' names.
            Assert.Subset(Listed.ToHashSet, {"14000 Race.map", "25300.s19", "Stock.bin", "Track.cmap"}.ToHashSet)
            Assert.DoesNotContain("Notes.txt", Listed)
            Form.MU_MapList_Text.SelectedItem = "14000 Race.map"
            Assert.Equal("SXV 4.5 - 14000", Form.MU_MapInfo_Text.Text)
            Form.MU_MapList_Text.SelectedItem = "25300.s19"
            Assert.Equal("RXV 5.5 - 25300", Form.MU_MapInfo_Text.Text)
            Assert.True(Form.MU_VerifyMap_Button.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub VerifySaysReadyCorruptOrSelectFirst()
        PlugIn()
        Using Form = StartMain()
            ' The files are written before the page opens, so the page's tick lists them.
            File.WriteAllBytes(Path.Combine(Maps, "Ready.bin"), Pattern(0))
            WriteMap("Corrupt.s19", {"S3 not a record"})
            Form.BP_UploadMap_Button.PerformClick()
            Tick(Form)
            Form.MU_MapList_Text.SelectedItem = "Corrupt.s19"
            Form.MU_VerifyMap_Button.PerformClick()
            Assert.Equal("ERROR.. File Corrupt" & vbCrLf, Form.MU_UploadInfo_Text.Text)
            Assert.False(Form.MU_UploadMap_Button.Enabled)
            Form.MU_MapList_Text.SelectedItem = "Ready.bin"
            Form.MU_VerifyMap_Button.PerformClick()
            Assert.Contains("Ready To Load Ready.bin To The ECU", Form.MU_UploadInfo_Text.Text)
            Assert.True(Form.MU_UploadMap_Button.Enabled)
            ' An index of -1 clears the selection, so Verify has no map to check.
            Form.MU_MapList_Text.SelectedIndex = -1
            Form.MU_VerifyMap_Button.PerformClick()
            Assert.Equal("Please Select A Map File First" & vbCrLf, Form.MU_UploadInfo_Text.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UploadWritesTheMapIntoTheErasedFlash()
        PlugIn()
        Using Form = StartMain()
            ' The file's middle line is all &HFF, so CheckFile drops it. Reading the memory back
            ' as FF there means that part of the flash was left erased.
            File.WriteAllBytes(Path.Combine(Maps, "Upload.bin"), Pattern(1).Concat(AllFF).Concat(Pattern(7)).ToArray)
            Form.BP_UploadMap_Button.PerformClick()
            Tick(Form)
            Form.MU_MapList_Text.SelectedItem = "Upload.bin"
            Form.MU_VerifyMap_Button.PerformClick()
            Form.MU_UploadMap_Button.PerformClick()
            Assert.Equal("Upload Successful .. Cycle Key To Reboot ECU", Form.MU_UploadInfo_Text.Text)
            Assert.Equal(Hex(Pattern(1).Concat(AllFF).Concat(Pattern(7))), Memory(0, 96))
            ' 0x1000 lies past the map's 96 bytes, and the flash there must still read as erased.
            Assert.Equal(Hex(AllFF), Memory(&H1000, 32))
            Assert.True(Form.BP_Info_Button.Enabled)
            Assert.True(Form.Com_Timer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub UploadStopsOnLowBatteryOrWhenTheEcuDoesNotSync()
        ' With this line laid over the image, the ECU's readings trigger the warning that the
        ' battery is under 10 V.
        PlugIn("FFFF90 2A 00 80 00 00 00 00 00 BF")
        Using Form = StartMain()
            File.WriteAllBytes(Path.Combine(Maps, "Low.bin"), Pattern(1))
            Form.BP_UploadMap_Button.PerformClick()
            Tick(Form)
            Form.MU_MapList_Text.SelectedItem = "Low.bin"
            Form.MU_VerifyMap_Button.PerformClick()
            Dim Before = Memory(0, 32)
            ' Pressing OK on the warning does not write the flash, and the page stays ready to
            ' load.
            Assert.StartsWith("Battery Voltage Is Under 10v", Confirm(AddressOf Form.MU_UploadMap_Button.PerformClick))
            Assert.Equal(Before, Memory(0, 32))
            Assert.Contains("Ready To Load Low.bin", Form.MU_UploadInfo_Text.Text)
            ' The key was not cycled: the ECU stays in diagnostic mode and never echoes the sync byte.
            InterfaceCable.CableSetup(19200, True)
            ' Cancel is pressed this time. The upload ends with the connection failure, the flash
            ' is unchanged and the Info button is enabled again.
            Confirm(AddressOf Form.MU_UploadMap_Button.PerformClick, Ok:=False)
            Assert.Equal(" Connection Failed, Ensure You Cycle ECU Power", Form.MU_UploadInfo_Text.Text)
            Assert.Equal(Before, Memory(0, 32))
            Assert.True(Form.BP_Info_Button.Enabled)
        End Using
    End Sub

End Class
