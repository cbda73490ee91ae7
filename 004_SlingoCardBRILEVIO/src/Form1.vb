' Declares the main game window: its designer-built controls, the program entry point, native
' imports for reading and setting window text, playing sound files and calling the vzdapi.dll
' library, and the shared arrays and counters the class works with. Main starts one Form1 on an
' STA thread. The constructor builds the controls through InitializeComponent, and Dispose
' releases the component container when the form closes. Option Strict Off permits late binding
' and implicit narrowing conversions throughout the class, while Option Explicit On still requires
' every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' The base Form is constructed first. Every control field stays Nothing until
        ' InitializeComponent runs, so any setup that touches controls must come after that call.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly, not from the finalizer, so
        ' managed components are released only on that path.
        If disposing Then
            ' components can be Nothing when no designer component needed a container, so it is
            ' checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's own window handle and resources are still
        ' freed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls with Handles clauses. Friend makes
    ''' the controls reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents CB_JokerSound As System.Windows.Forms.CheckBox
    Friend WithEvents CB_SuperSound As System.Windows.Forms.CheckBox
    Friend WithEvents Button_ExitSounds As System.Windows.Forms.Button
    Friend WithEvents Button_DefaultSounds As System.Windows.Forms.Button
    Friend WithEvents TB_DevilSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_CherubSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_GoldSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_SuperSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_JokerSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_SlingoSound As System.Windows.Forms.TextBox
    Friend WithEvents CB_FreeSound As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Test6 As System.Windows.Forms.Button
    Friend WithEvents CB_SlingoSound As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Sound6 As System.Windows.Forms.Button
    Friend WithEvents PB_Default2 As System.Windows.Forms.PictureBox
    Friend WithEvents CB_GoldSound As System.Windows.Forms.CheckBox
    Friend WithEvents CB_CherubSound As System.Windows.Forms.CheckBox
    Friend WithEvents CB_DevilSound As System.Windows.Forms.CheckBox
    Friend WithEvents GB_SoundSettings As System.Windows.Forms.GroupBox
    Friend WithEvents MI_EditSounds As System.Windows.Forms.MenuItem
    Friend WithEvents MI_PlaySounds As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Cherub_TimerOff As System.Windows.Forms.Timer
    Friend WithEvents Cherub_TimerOn As System.Windows.Forms.Timer
    Friend WithEvents PB_CherubbeatsDevil As System.Windows.Forms.PictureBox
    Friend WithEvents MI_Animation As System.Windows.Forms.MenuItem
    Friend WithEvents TB_FreeSound As System.Windows.Forms.TextBox
    Friend WithEvents Button_Sound0 As System.Windows.Forms.Button
    Friend WithEvents Label_RoundNumber As System.Windows.Forms.Label
    Friend WithEvents Button_Sound1 As System.Windows.Forms.Button
    Friend WithEvents Button_Sound2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Sound5 As System.Windows.Forms.Button
    Friend WithEvents Button_Sound3 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button_Sound4 As System.Windows.Forms.Button
    Friend WithEvents Button_Test2 As System.Windows.Forms.Button
    Friend WithEvents Button_GetSpins As System.Windows.Forms.Button
    Friend WithEvents Button_Test3 As System.Windows.Forms.Button
    Friend WithEvents Label_Default As System.Windows.Forms.Label
    Friend WithEvents Button_Test4 As System.Windows.Forms.Button
    Friend WithEvents Label_Used As System.Windows.Forms.Label
    Friend WithEvents Button_Test5 As System.Windows.Forms.Button
    Friend WithEvents CardLabel25 As System.Windows.Forms.Label
    Friend WithEvents Button_Test1 As System.Windows.Forms.Button
    Friend WithEvents CardLabel24 As System.Windows.Forms.Label
    Friend WithEvents CardLabel5 As System.Windows.Forms.Label
    Friend WithEvents Button_Test0 As System.Windows.Forms.Button
    Friend WithEvents GB_PictureValues As System.Windows.Forms.GroupBox
    Friend WithEvents MI_Pictures As System.Windows.Forms.MenuItem
    Friend WithEvents CardLabel10 As System.Windows.Forms.Label
    Friend WithEvents PB_Default6 As System.Windows.Forms.PictureBox
    Friend WithEvents GB_FullSize As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Devil As System.Windows.Forms.Label
    Friend WithEvents CardLabel15 As System.Windows.Forms.Label
    Friend WithEvents Label_Cherub As System.Windows.Forms.Label
    Friend WithEvents PB_Default4 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default3 As System.Windows.Forms.PictureBox
    Friend WithEvents CardLabel20 As System.Windows.Forms.Label
    Friend WithEvents PB_Default5 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default0 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default1 As System.Windows.Forms.PictureBox
    Friend WithEvents CardLabel21 As System.Windows.Forms.Label
    Friend WithEvents PB_GamePics1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Super As System.Windows.Forms.Label
    Friend WithEvents CardLabel22 As System.Windows.Forms.Label
    Friend WithEvents PB_GamePics2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics6 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics4 As System.Windows.Forms.PictureBox
    Friend WithEvents CardLabel23 As System.Windows.Forms.Label
    Friend WithEvents PB_GamePics3 As System.Windows.Forms.PictureBox
    Friend WithEvents CM_EditBigPic As System.Windows.Forms.ContextMenu
    Friend WithEvents MI_ChangeBigPic As System.Windows.Forms.MenuItem
    Friend WithEvents CardLabel19 As System.Windows.Forms.Label
    Friend WithEvents CardLabel14 As System.Windows.Forms.Label
    Friend WithEvents MI_DefaultPics As System.Windows.Forms.MenuItem
    Friend WithEvents MI_LargeCherub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents CardLabel9 As System.Windows.Forms.Label
    Friend WithEvents CardLabel4 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents CB_RenameWindows As System.Windows.Forms.CheckBox
    Friend WithEvents TB_HostName As System.Windows.Forms.TextBox
    Friend WithEvents CardLabel18 As System.Windows.Forms.Label
    Friend WithEvents CardLabel13 As System.Windows.Forms.Label
    Friend WithEvents Label_Joker As System.Windows.Forms.Label
    Friend WithEvents CardLabel8 As System.Windows.Forms.Label
    Friend WithEvents CardLabel3 As System.Windows.Forms.Label
    Friend WithEvents Button_WTG As System.Windows.Forms.Button
    Friend WithEvents CardLabel17 As System.Windows.Forms.Label
    Friend WithEvents CardLabel12 As System.Windows.Forms.Label
    Friend WithEvents Button_GoodLuck As System.Windows.Forms.Button
    Friend WithEvents Button_TY4Hosting As System.Windows.Forms.Button
    Friend WithEvents Lable_Spin3 As System.Windows.Forms.Label
    Friend WithEvents CardLabel7 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin2 As System.Windows.Forms.Label
    Friend WithEvents CardLabel2 As System.Windows.Forms.Label
    Friend WithEvents Label_Free As System.Windows.Forms.Label
    Friend WithEvents CardLabel16 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin1 As System.Windows.Forms.Label
    Friend WithEvents CardLabel11 As System.Windows.Forms.Label
    Friend WithEvents CardLabel6 As System.Windows.Forms.Label
    Friend WithEvents CardLabel1 As System.Windows.Forms.Label
    Friend WithEvents MI_AlwaysOnTop As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Lable_Spin5 As System.Windows.Forms.Label
    Friend WithEvents MI_Reset As System.Windows.Forms.MenuItem
    Friend WithEvents MI_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents Lable_Spin4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Label_Gold As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_Points As System.Windows.Forms.TextBox
    Friend WithEvents Button_Register As System.Windows.Forms.Button
    Friend WithEvents TB_FreeSpins As System.Windows.Forms.TextBox
#End Region

    ''' <summary>
    ''' These are the standard Win32 message numbers, 13 = &amp;HD and 14 = &amp;HE.
    ''' WM_GETTEXTLENGTH returns a length that excludes the terminating null, so a WM_GETTEXT buffer
    ''' needs one more character than that value.
    ''' </summary>
    Private Const WM_GETTEXT As Integer = 13
    Private Const WM_GETTEXTLENGTH As Integer = 14
    ''' <summary>
    ''' Shared and uninitialized, so this is Nothing until code assigns a path.
    ''' </summary>
    Public Shared DefaultPath As String
    ''' <summary>
    ''' An upper bound of 6 gives seven slots, 0 through 6, matching the seven sound checkboxes:
    ''' Joker, Super, Free, Slingo, Gold, Cherub and Devil. Unlike the Shared arrays further down,
    ''' this array and the next three belong to each form instance.
    ''' </summary>
    Public PlaySoundsYN(6) As CheckBox
    ''' <summary>
    ''' Seven slots, 0 through 6, matching the seven sound file text boxes.
    ''' </summary>
    Public TB_Sounds(6) As TextBox
    ''' <summary>
    ''' Seven slots, matching Button_Sound0 through Button_Sound6.
    ''' </summary>
    Public FindFile(6) As Button
    ''' <summary>
    ''' Seven slots, matching Button_Test0 through Button_Test6.
    ''' </summary>
    Public TestSound(6) As Button
    Public JackpotCode As String = ""
    ''' <summary>
    ''' PlaySound flags. SND_ASYNC returns at once while the sound keeps playing, and SND_FILENAME
    ''' makes the first argument a file path. Combined with Or they give &amp;H20001.
    ''' </summary>
    Public Const SND_ASYNC As Integer = &H1
    Public Const SND_FILENAME As Integer = &H20000

    ''' <summary>
    ''' Declare Ansi marshals each String argument as an ANSI character string. A Boolean return is
    ''' read from a 4-byte Win32 BOOL by default.
    ''' </summary>
    Private Declare Ansi Function DapiStart Lib "vzdapi.dll" (ByVal AppName As String) As Boolean
    Private Declare Ansi Function DapiStop Lib "vzdapi.dll" () As Integer
    Private Declare Ansi Function DapiIsVZThere Lib "vzdapi.dll" () As Boolean
    Private Declare Ansi Function DapiGetText Lib "vzdapi.dll" (ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String
    Private Declare Ansi Function DapiSpeak Lib "vzdapi.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean
    Private Declare Ansi Function DapiThink Lib "vzdapi.dll" (ByVal txt As String, ByVal Timeout As Integer) As Boolean
    Private Declare Ansi Function DapiESP Lib "vzdapi.dll" (ByVal Avatar As String, <MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean
    Private Declare Ansi Function DapiPressButton Lib "vzdapi.dll" (ByVal ButtonNumber As Short) As Boolean
    Private Declare Ansi Function DapiIsButtonActive Lib "vzdapi.dll" (ByVal ButtonNumber As Short) As Boolean

    ''' <summary>
    ''' FindWindowA returns 0 when no top-level window matches. Passing Nothing for lpClassName
    ''' matches windows of any class.
    ''' </summary>
    Public Declare Ansi Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Public Declare Ansi Function SetWindowText Lib "user32" Alias "SetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String) As Integer
    ''' <summary>
    ''' Both names alias SendMessageA, so lParam can be passed either as a plain number, as with
    ''' WM_GETTEXTLENGTH, or as a string buffer, as with WM_GETTEXT.
    ''' </summary>
    Public Declare Ansi Function SendMessageByNum Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Ansi Function SendMessageByString Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer

    ''' <summary>
    ''' Declare Auto lets the runtime bind to the Unicode or ANSI export of PlaySound. With
    ''' SND_FILENAME, hModule is normally passed as 0.
    ''' </summary>
    Private Declare Auto Function PlaySound Lib "winmm.dll" (ByVal lpszSoundName As String, ByVal hModule As Integer, ByVal dwFlags As Integer) As Integer

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as dialogs, the
    ''' clipboard and drag-and-drop.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Application.Run pumps messages and returns only after this form closes, which ends the
        ' program.
        Application.Run(New Form1())
    End Sub

    Public Shared VersionNo As String = " v1.06"
    ''' <summary>
    ''' An upper bound of 25 gives twenty-six slots, 0 through 25, while the form declares
    ''' CardLabel1 to CardLabel25. Being Shared, there is one grid for the whole program, not one
    ''' per form instance.
    ''' </summary>
    Public Shared CardGrid(25) As Label
    Public Shared LabelClicked As Boolean = False
    ''' <summary>
    ''' Six slots, 0 through 5, while the form declares Lable_Spin1 to Lable_Spin5.
    ''' </summary>
    Public Shared LabelSpins(5) As Label
    ''' <summary>
    ''' Six slots, 0 through 5, while the form declares PictureBox1 to PictureBox5.
    ''' </summary>
    Public Shared PictureSpins(5) As PictureBox
    ''' <summary>
    ''' Seven slots, 0 through 6, while the form declares PB_GamePics1 to PB_GamePics6.
    ''' </summary>
    Public Shared GamePics(6) As PictureBox
    ''' <summary>
    ''' Seven slots, matching PB_Default0 through PB_Default6.
    ''' </summary>
    Public Shared DefaultPictures(6) As PictureBox
    ''' <summary>
    ''' These Shared counters start at 0 when the program starts and keep their values until code
    ''' changes them. Creating a new form instance does not reset them.
    ''' </summary>
    Public Shared SuperJoker As Integer = 0
    Public Shared RoundNumber As Integer = 0
    Public Shared CherubNumber As Integer = 0
    Public Shared DevilPoints As Integer = 0

End Class
