' Declares the main form's controls, shared counters and the native functions it calls: a VZones
' DAPI library, the user32 window-text functions and winmm PlaySound. Main runs one Form1 on an
' STA thread. The constructor attaches the Load and Closed handlers, clears JackpotCode, and only
' then builds the controls through InitializeComponent. Shared members (PictureSpins,
' CherubNumber, DevilPoints, VersionNo) belong to the class, not to a window, while the
' PlaySoundsYN, FindFile and TestSound arrays belong to each instance and hold Nothing until
' filled.
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        ' Attaching Load before InitializeComponent is enough, because Load is raised only when
        ' the form is first shown, after the constructor has returned.
        AddHandler Load, AddressOf Form1_Load
        AddHandler Closed, AddressOf Form1_Closed
        JackpotCode = ""

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so designer components are released
        ' then; on the finalizer path only the base class cleans up.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new control to a field
    ''' moves its handlers to the new object.
    ''' </summary>
    Friend WithEvents Button_dapiRefresh As System.Windows.Forms.Button
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TB_HostName As System.Windows.Forms.TextBox
    Friend WithEvents Button_WTG As System.Windows.Forms.Button
    Friend WithEvents Button_GoodLuck As System.Windows.Forms.Button
    Friend WithEvents Button_TY4Hosting As System.Windows.Forms.Button
    Friend WithEvents Button_GoToGameCard As System.Windows.Forms.Button
    Friend WithEvents GB_WindowSelect As System.Windows.Forms.GroupBox
    Friend WithEvents Lable_Spin3 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin2 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin1 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin5 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Register As System.Windows.Forms.Button
#End Region


    ''' <summary>
    ''' These controls are also WithEvents, so replacing one at run time rewires its Handles-bound
    ''' events in the same way.
    ''' </summary>
    Friend WithEvents TB_FreeSpins As System.Windows.Forms.TextBox
    Friend WithEvents TB_Points As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MI_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents MI_Reset As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MI_AlwaysOnTop As System.Windows.Forms.MenuItem
    Friend WithEvents MI_ViewWindowSelect As System.Windows.Forms.MenuItem
    Friend WithEvents CardLabel1 As System.Windows.Forms.Label
    Friend WithEvents CardLabel6 As System.Windows.Forms.Label
    Friend WithEvents CardLabel11 As System.Windows.Forms.Label
    Friend WithEvents CardLabel16 As System.Windows.Forms.Label
    Friend WithEvents CardLabel2 As System.Windows.Forms.Label
    Friend WithEvents CardLabel7 As System.Windows.Forms.Label
    Friend WithEvents CardLabel12 As System.Windows.Forms.Label
    Friend WithEvents CardLabel17 As System.Windows.Forms.Label
    Friend WithEvents CardLabel3 As System.Windows.Forms.Label
    Friend WithEvents CardLabel8 As System.Windows.Forms.Label
    Friend WithEvents CardLabel13 As System.Windows.Forms.Label
    Friend WithEvents CardLabel18 As System.Windows.Forms.Label
    Friend WithEvents CardLabel4 As System.Windows.Forms.Label
    Friend WithEvents CardLabel9 As System.Windows.Forms.Label
    Friend WithEvents CardLabel14 As System.Windows.Forms.Label
    Friend WithEvents CardLabel19 As System.Windows.Forms.Label
    Friend WithEvents CardLabel23 As System.Windows.Forms.Label
    Friend WithEvents CardLabel22 As System.Windows.Forms.Label
    Friend WithEvents CardLabel21 As System.Windows.Forms.Label
    Friend WithEvents CardLabel20 As System.Windows.Forms.Label
    Friend WithEvents CardLabel15 As System.Windows.Forms.Label
    Friend WithEvents CardLabel10 As System.Windows.Forms.Label
    Friend WithEvents CardLabel5 As System.Windows.Forms.Label
    Friend WithEvents CardLabel24 As System.Windows.Forms.Label
    Friend WithEvents CardLabel25 As System.Windows.Forms.Label
    Friend WithEvents Label_Used As System.Windows.Forms.Label
    Friend WithEvents Label_Default As System.Windows.Forms.Label
    Friend WithEvents Button_GetSpins As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_RoundNumber As System.Windows.Forms.Label

    ''' <summary>
    ''' These are the standard message numbers for WM_GETTEXT (0x0D) and WM_GETTEXTLENGTH (0x0E).
    ''' Send the length query first, then WM_GETTEXT with a buffer that has room for that length
    ''' plus the terminating null.
    ''' </summary>
    Private Const WM_GETTEXT As Integer = 13
    Private Const WM_GETTEXTLENGTH As Integer = 14
    ''' <summary>
    ''' The value begins with a space, so appending it directly after a word leaves a gap before the
    ''' "v".
    ''' </summary>
    Public Shared VersionNo As String = " v1.06"
    ''' <summary>
    ''' VB array bounds are upper indices, so PictureSpins(5) has six slots, 0 to 5.
    ''' PlaySoundsYN(6), FindFile(6) and TestSound(6) each have seven, 0 to 6.
    ''' </summary>
    Public Shared PictureSpins(5) As PictureBox
    Public PlaySoundsYN(6) As CheckBox
    Public FindFile(6) As Button
    Public TestSound(6) As Button
    ''' <summary>
    ''' Combining the two flags gives &amp;H20001: treat the name as a file path and return without
    ''' waiting for playback.
    ''' </summary>
    Public Const SND_ASYNC As Integer = &H1
    Public Const SND_FILENAME As Integer = &H20000
    ''' <summary>
    ''' Both counters are Shared and start at 0, so every Form1 instance reads and changes the same
    ''' values.
    ''' </summary>
    Public Shared CherubNumber As Integer = 0
    Public Shared DevilPoints As Integer = 0

    ''' <summary>
    ''' VZones button 10 is the sound button; DapiIsButtonActive takes a Short.
    ''' </summary>
    Enum tButtons As Short
        SoundButton = 10
    End Enum

    ''' <summary>
    ''' Each Dapi function is bound to vzdapiold.dll on its first call, not at startup. A missing
    ''' DLL or entry point therefore surfaces as an exception at that call. Ansi converts strings to
    ''' the system code page.
    ''' </summary>
    Private Declare Ansi Function DapiStart Lib "vzdapiold.dll" (ByVal AppName As String) As Boolean
    Private Declare Ansi Function DapiStop Lib "vzdapiold.dll" () As Integer
    Private Declare Ansi Function DapiIsVZThere Lib "vzdapiold.dll" () As Boolean
    Private Declare Ansi Function DapiSpeak Lib "vzdapiold.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean
    Private Declare Ansi Function DapiThink Lib "vzdapiold.dll" (ByVal txt As String, ByVal Timeout As Integer) As Boolean
    Private Declare Ansi Function DapiPressButton Lib "vzdapiold.dll" (ByVal ButtonNumber As Short) As Boolean
    Private Declare Ansi Function DapiIsButtonActive Lib "vzdapiold.dll" (ByVal ButtonNumber As Short) As Boolean
    Private Declare Ansi Function DapiSetVZWindow Lib "vzdapiold.dll" (ByVal Window As Integer) As Boolean
    ''' <summary>
    ''' The caller supplies the Buffer string and its length, with a Timeout like DapiSpeak and
    ''' DapiThink; the declaration also returns a String.
    ''' </summary>
    Private Declare Ansi Function DapiGetVZWindowList Lib "vzdapiold.dll" (ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String

    ''' <summary>
    ''' lpWindowName is passed as LPStr so that vbNullString reaches the call as NULL.
    ''' </summary>
    Public Declare Ansi Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    ''' <summary>
    ''' Returns nonzero on success; hwnd is typically a handle obtained from FindWindow.
    ''' </summary>
    Public Declare Ansi Function SetWindowText Lib "user32" Alias "SetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String) As Integer
    ''' <summary>
    ''' These two aliases of SendMessageA differ only in lParam's type. Use the numeric form for
    ''' WM_GETTEXTLENGTH and the string form to pass a text buffer for WM_GETTEXT.
    ''' </summary>
    Public Declare Ansi Function SendMessageByNum Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Ansi Function SendMessageByString Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer

    ''' <summary>
    ''' Unlike the other imports this one is Auto, so on Unicode Windows it binds PlaySoundW. Pass
    ''' hModule 0 when SND_FILENAME is set.
    ''' </summary>
    Private Declare Auto Function PlaySound Lib "winmm.dll" (ByVal lpszSoundName As String, ByVal hModule As Integer, ByVal dwFlags As Integer) As Integer

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the clipboard
    ''' and drag-and-drop.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Run blocks here, pumping messages until this form closes, which ends the program.
        Application.Run(New Form1())
    End Sub
End Class
