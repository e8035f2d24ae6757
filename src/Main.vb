' Sets up the main window: it declares the form's Krypton controls, the program's state fields and
' its fixed message and header strings, and its constructor sizes the window around one page. The
' constructor must run InitializeComponent before anything else, because every size and position
' it computes comes from where the designer placed BikeInfo_Header. From that control it derives
' an on-screen spot, an off-screen storage spot and a one-page client size. It then scales that
' size by the display's DPI and records the primary screen's size.
Imports FTChipIDNet.FTDIDevice

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods on this class bind to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ReadAddress_Button As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel32 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents StartAddress_TextBox As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents StartAddressError_Label As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ByteReadError_Label As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonCheckBox2 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents ST_CheckForUpdate_Button As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ST_ProduceDeBugFile_CheckBox As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents MU_MapInfo_Text As ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
    Friend WithEvents KryptonGroupBox23 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents MU_Read_ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents MU_ReadMap_Button As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel37 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents MU_ReadInfo_Text As ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
    Friend WithEvents ST_RealtimeLogToFile_CheckBox As ComponentFactory.Krypton.Toolkit.KryptonCheckBox

#Region "Variables"
    'Software Info
    Public BP_SoftwareName As String
    Private BP_SoftwareVersion As String
    ''' <summary>
    ''' As a Const, any code that branches on this value is fixed when the program is compiled.
    ''' </summary>
    Public Const BP_SoftwareBeta As Boolean = True
    Private BP_Header_Active_Position As Point
    Private BP_Header_Storage_Position As Point
    Private BP_ScreenWidth As Integer
    Private BP_ScreenHeight As Integer
    Private BP_ProgramWidth As Integer
    Private BP_ProgramHeight As Integer
    Private BP_ProgramWidthDefault As Integer
    Private BP_ProgramHeightDefault As Integer
    Private BP_WindowSize_Default As Size
    ''' <summary>
    ''' A Byte holds 0 to 255.
    ''' </summary>
    Private BP_ActivePage As Byte 'Store active bodypanel number
    'Main
    Private Const BP_Status_Default As String = "Interface Cable Not Found"
    Private Const BP_Status_CableFound As String = "Connecting To ECU"
    Private Const BP_Status_Connect As String = "Connected To ECU"
    ''' <summary>
    ''' Chr(13) &amp; Chr(10) is a carriage return and line feed, so the message shows as three
    ''' lines and the error code is appended after "Error Code : ".
    ''' </summary>
    Private Const BP_Software_ErrorMsg As String = "Required File Not Found Program Cannot Start" & Chr(13) & Chr(10) &
        "Please Contact Fabrikam With The Error Code Below" & Chr(13) & Chr(10) &
        "Error Code : "
    'Map Uploader
    Private MU_FileName As String
    Private MU_CurrentMap_Selected As String
    Private MU_AutoBaudTries As Decimal
    ''' <summary>
    ''' These Byte counters hold 0 to 255, and VB arithmetic that goes past 255 raises an
    ''' OverflowException unless overflow checks are turned off.
    ''' </summary>
    Private MU_SendCount As Byte
    Private MU_SendWait As Byte
    Private MU_SendByte As String
    Private MU_ReadDelay As Byte
    Private MU_Echo As String
    Private MU_EchoError As Boolean
    Private MU_LineNumber As Integer
    Private MU_MapBuffer As String
    Private MU_MapFileName As String
    Private MU_BinFileName As String
    Private S19FileName As String
    Private MU_UploadFile As String
    Private Const MU_Header_SXV450 As String = "SXV 4.5"
    Private Const MU_Header_SXV550 As String = "SXV 5.5"
    Private Const MU_Header_RXV450 As String = "RXV 4.5"
    Private Const MU_Header_RXV550 As String = "RXV 5.5"
#End Region

    ''' <summary>
    ''' InitializeComponent has to come first, because the lines after it read BikeInfo_Header's
    ''' placement.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        'Software Info
        BP_SoftwareName = My.Application.Info.ProductName
        ' Version.ToString gives the four-part major.minor.build.revision form.
        BP_SoftwareVersion = My.Application.Info.Version.ToString
        'The active page sits where the designer placed the Bike Info page, the others are stored outside the window
        BP_Header_Active_Position = BikeInfo_Header.Location
        ' Right + Left puts a page exactly one client width to the right. For example, a header at
        ' Left 10 and 500 wide has Right 510, so pages are stored at x 520, just past a 520-wide
        ' client area.
        BP_Header_Storage_Position = New Point(BikeInfo_Header.Right + BikeInfo_Header.Left, BikeInfo_Header.Top)
        'The window shows one page
        BP_WindowSize_Default = New Size(BikeInfo_Header.Right + BikeInfo_Header.Left, BikeInfo_Header.Bottom + BikeInfo_Header.Left)
        BP_ProgramWidthDefault = BP_WindowSize_Default.Width
        BP_ProgramHeightDefault = BP_WindowSize_Default.Height
        ' ClientSize excludes the title bar and borders, so the outer window ends up larger than
        ' this.
        Me.ClientSize = BP_WindowSize_Default
        'Screen magnification scales the page size by the display's DPI against 96 DPI (100 %)
        Using G As Graphics = Me.CreateGraphics()
            ' For example, at 144 DPI a 520 width becomes 520 * 144 / 96 = 780, and CInt rounds
            ' the result to the nearest whole number.
            BP_ProgramWidth = CInt(BP_ProgramWidthDefault * G.DpiX / 96)
            BP_ProgramHeight = CInt(BP_ProgramHeightDefault * G.DpiY / 96)
        End Using
        ' These are the full pixel bounds of the primary screen, including any taskbar area.
        BP_ScreenWidth = Screen.PrimaryScreen.Bounds.Width
        BP_ScreenHeight = Screen.PrimaryScreen.Bounds.Height
    End Sub
End Class
