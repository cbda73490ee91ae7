/*
 * Drives a Windows Forms Slingo player card that reads a chat client's text through the
 * vzdapiold.dll functions, finds the host's card and spin lines, shows them on a 5x5 grid and five
 * spin slots, and ESPs marks and status back to the host. Load fills the static control arrays,
 * resets the card, starts dapi, loads pictures and settings, then refreshes the window list.
 * Register fills CardGrid and JackpotCode; Get Spins runs SpinsOld or SpinsNew, then WorkOutSpins,
 * SetFilled and DecodeSpins. Cell clicks score marks through CountSlingos and AddFullCard. State
 * lives in static fields and in control text and colours.
 */
using System;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace SlingoCard {
    public partial class Form1 : Form {
        /// <summary>
        /// Hooks Load and Closed and allocates the four seven-slot sound arrays before
        /// InitializeComponent runs. SetControlArray fills the slots later, during Load, so nothing
        /// may read them from the constructor.
        /// </summary>
        public Form1() {
            Load += Form1_Load;
            Closed += Form1_Closed;
            PlaySoundsYN = new System.Windows.Forms.CheckBox[7];
            TB_Sounds = new System.Windows.Forms.TextBox[7];
            FindFile = new System.Windows.Forms.Button[7];
            TestSound = new System.Windows.Forms.Button[7];
            JackpotCode = "";
            InitializeComponent();
        }

        /// <summary>
        /// The underscore fields hold the designer controls. Those with event handlers are reached
        /// through the properties at the end of the class, whose setters move the handler whenever
        /// the control is replaced.
        /// </summary>
        private RadioButton _RadioButton6;
        private RadioButton _RadioButton3;
        private RadioButton _RadioButton2;
        private Button _Button_dapiRefresh;
        private RadioButton _RadioButton5;
        private RadioButton _RadioButton1;
        private RichTextBox _RichTextBox3;
        private TextBox _TextBox15;
        private TextBox _TextBox14;
        private TextBox _TextBox13;
        private TextBox _TextBox12;
        private TextBox _TextBox11;
        private TextBox _TB_HostName;
        private Button _Button_WTG;
        private Button _Button_GoodLuck;
        private Button _Button_TY4Hosting;
        private Button _Button_GoToGameCard;
        private GroupBox _GB_WindowSelect;
        private Label _Lable_Spin3;
        private Label _Lable_Spin2;
        private Label _Lable_Spin1;
        private RichTextBox _RichTextBox1;
        private MenuItem _MenuItem5;
        private MenuItem _MI_LargeCherub;
        private MenuItem _MI_DefaultPics;
        private MenuItem _MI_ChangeBigPic;
        private ContextMenu _CM_EditBigPic;
        private PictureBox _PB_GamePics3;
        private PictureBox _PB_GamePics4;
        private PictureBox _PB_GamePics6;
        private PictureBox _PB_GamePics2;
        private PictureBox _PB_GamePics5;
        private PictureBox _PB_GamePics1;
        private PictureBox _PB_Default1;
        private PictureBox _PB_Default0;
        private PictureBox _PB_Default5;
        private PictureBox _PB_Default3;
        private PictureBox _PB_Default4;
        private PictureBox _PB_Default6;
        private PictureBox _PB_Default2;
        private Button _Button_Sound6;
        private CheckBox _CB_SlingoSound;
        private Button _Button_Test6;
        private TextBox _TB_SlingoSound;
        private CheckBox _CB_RenameWindows;
        private Label _Label_Free;
        private Label _Label_Gold;
        private Label _Label_Joker;
        private Label _Label_Super;
        private Label _Lable_Spin5;
        private Label _Label_Cherub;
        private Label _Lable_Spin4;
        private PictureBox _PictureBox1;
        private PictureBox _PictureBox2;
        private PictureBox _PictureBox3;
        private PictureBox _PictureBox4;
        private PictureBox _PictureBox5;
        private Label _Label_Devil;
        private Button _Button_Register;
        private TextBox _TB_FreeSpins;
        private TextBox _TB_Points;
        private Label _Label1;
        private Label _Label2;
        private MainMenu _MainMenu1;
        private MenuItem _MenuItem1;
        private MenuItem _MI_Exit;
        private MenuItem _MI_Reset;
        private MenuItem _MenuItem4;
        private GroupBox _GB_FullSize;
        private MenuItem _MenuItem2;
        private MenuItem _MI_AlwaysOnTop;
        private MenuItem _MI_ViewWindowSelect;
        private Label _CardLabel1;
        private Label _CardLabel6;
        private Label _CardLabel11;
        private Label _CardLabel16;
        private Label _CardLabel2;
        private Label _CardLabel7;
        private Label _CardLabel12;
        private Label _CardLabel17;
        private Label _CardLabel3;
        private MenuItem _MI_Pictures;
        private Label _CardLabel8;
        private Label _CardLabel13;
        private Label _CardLabel18;
        private Label _CardLabel4;
        private Label _CardLabel9;
        private Label _CardLabel14;
        private Label _CardLabel19;
        private Label _CardLabel23;
        private Label _CardLabel22;
        private Label _CardLabel21;
        private Label _CardLabel20;
        private Label _CardLabel15;
        private GroupBox _GB_PictureValues;
        private Label _CardLabel10;
        private Label _CardLabel5;
        private Label _CardLabel24;
        private Label _CardLabel25;
        private Label _Label_Used;
        private Label _Label_Default;
        private Button _Button_GetSpins;
        private ToolTip _ToolTip1;
        private GroupBox _GroupBox1;
        private Label _Label_RoundNumber;
        private MenuItem _MI_Animation;
        private PictureBox _PB_CherubbeatsDevil;
        private Button _Button_Test0;
        private Timer _Cherub_TimerOn;
        private Timer _Cherub_TimerOff;
        private MenuItem _MenuItem3;
        private MenuItem _MI_PlaySounds;
        private MenuItem _MI_EditSounds;
        private GroupBox _GB_SoundSettings;
        private CheckBox _CB_DevilSound;
        private CheckBox _CB_CherubSound;
        private CheckBox _CB_GoldSound;
        private RadioButton _RadioButton4;
        private CheckBox _CB_FreeSound;
        private CheckBox _CB_JokerSound;
        private Button _Button_Test1;
        private CheckBox _CB_SuperSound;
        private Button _Button_ExitSounds;
        private Button _Button_DefaultSounds;
        private TextBox _TB_DevilSound;
        private TextBox _TB_CherubSound;
        private TextBox _TB_GoldSound;
        private TextBox _TB_SuperSound;
        private TextBox _TB_JokerSound;
        private TextBox _TB_FreeSound;
        private Button _Button_Sound0;
        private Button _Button_Sound1;
        private Button _Button_Sound2;
        private Button _Button_Test5;
        private Button _Button_Sound5;
        private Button _Button_Sound3;
        private Button _Button_Sound4;
        private Button _Button_Test2;
        private Button _Button_Test3;
        private Button _Button_Test4;
        /// <summary>
        /// Container that the tooltip and both timers are created into, so Dispose releases them
        /// together.
        /// </summary>
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Standard Windows message numbers that NameWindow sends to read another window's title:
        /// first its length, then its text.
        /// </summary>
        private const int WM_GETTEXT = 0xD;
        private const int WM_GETTEXTLENGTH = 0xE;
        /// <summary>
        /// Appended to the form title in Load; the leading space separates it from "Mini Slingo
        /// Card".
        /// </summary>
        public static string VersionNo = " v1.06";
        /// <summary>
        /// Set to the current directory in Load. Custom pictures, bare sound file names and the
        /// .hsf settings file are all resolved against it.
        /// </summary>
        public static string DefaultPath;
        /// <summary>
        /// Index 0 stays null; cells 1 to 25 are used. By the designer locations, cells 1-5 form
        /// the left column on screen, 6-10 the next, and so on, each from top to bottom.
        /// </summary>
        public static System.Windows.Forms.Label[] CardGrid = new System.Windows.Forms.Label[26];
        /// <summary>
        /// Set while LabelArray_Click runs, so a second click during that handling does nothing.
        /// </summary>
        public static bool LabelClicked = false;
        /// <summary>
        /// Spin slots 1 to 5, left to right; index 0 stays null. The text holds a number or one of
        /// the letters D, C, S, J, G or F, and Label_Used colours mark a slot already spent.
        /// </summary>
        public static Label[] LabelSpins = new Label[6];
        /// <summary>
        /// Picture boxes sit at the same spots as LabelSpins; bringing one to the front shows a
        /// symbol picture over its label.
        /// </summary>
        public static PictureBox[] PictureSpins = new PictureBox[6];
        /// <summary>
        /// Index 0 is the large picture and 1 to 6 the small ones, in the order devil, cherub,
        /// super joker, joker, gold coin, free spin. DefaultPictures holds the built-in images in
        /// that same order.
        /// </summary>
        public static PictureBox[] GamePics = new PictureBox[7];
        public static PictureBox[] DefaultPictures = new PictureBox[7];

        ///////////////////////////////////////////////////////////////////////////////////////////////////
        //////////  VZ SPEAK  /////////////////////////////////////////////////   VZ   ////////////////////      
        /////////////////////////////////////////////////////////////////////////////////////////////////
        [DllImport("vzdapiold.dll",
           EntryPoint = "DapiStart",
           CharSet = CharSet.Ansi,
           ExactSpelling = true,
           CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiStart([MarshalAs(UnmanagedType.VBByRefStr)]ref string AppName);

        /// <summary>
        /// Paired with DapiStart: Load starts the library and Form1_Closed stops it. Strings marked
        /// VBByRefStr are passed by reference as ANSI buffers the callee may write into, so callers
        /// first pre-size them.
        /// </summary>
        [DllImport("vzdapiold.dll",
           EntryPoint = "DapiStop",
           CharSet = CharSet.Ansi,
           ExactSpelling = true,
           CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern int DapiStop();

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiIsVZThere",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiIsVZThere();

        /// <summary>
        /// Returns the chat text that Register and GetSpins search. Callers pass a 32678-character
        /// NUL buffer together with its length.
        /// </summary>
        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiGetText",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern string DapiGetText([MarshalAs(UnmanagedType.VBByRefStr)]ref string Buffer,
                                                  int length, int Timeout);

        /// <summary>
        /// Says the text aloud through the client. The shortcut buttons call it only while
        /// DapiIsButtonActive reports the sound button active.
        /// </summary>
        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiSpeak",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiSpeak([MarshalAs(UnmanagedType.LPStr)] string txt, int Timeout);

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiThink",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiThink([MarshalAs(UnmanagedType.VBByRefStr)]ref string txt, int Timeout);

        /// <summary>
        /// Sends the text privately to the named avatar. Every message to the host goes this way:
        /// grid marks, initialisation notices and round status.
        /// </summary>
        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiESP",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiESP([MarshalAs(UnmanagedType.VBByRefStr)]ref string Avatar,
                                            [MarshalAs(UnmanagedType.LPStr)] string txt, int Timeout);

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiPressButton",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiPressButton(short ButtonNumber);

        /// <summary>
        /// Takes a short, which is why tButtons derives from short.
        /// </summary>
        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiIsButtonActive",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiIsButtonActive(short ButtonNumber);

        /// <summary>
        /// Selects which client window later calls talk to: 1 to 5 for the listed windows, 0 for
        /// the "Last Avatar In" radio button.
        /// </summary>
        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiSetVZWindow",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiSetVZWindow(int Window);

        /// <summary>
        /// Fills the buffer with the window names, comma separated, which Button_dapiRefresh_Click
        /// then splits.
        /// </summary>
        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiGetVZWindowList",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern string DapiGetVZWindowList([MarshalAs(UnmanagedType.VBByRefStr)]ref string Buffer,
                                                          int length, int Timeout);

        ///////////////////////////////////////VZ SPEAK///////////////////////////////////////////////////// 
        [DllImport("user32",
        EntryPoint = "FindWindowA",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        public static extern int FindWindow([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpClassName,   // class name
                                             [MarshalAs(UnmanagedType.LPStr)] string lpWindowName);    // window name

        /// <summary>
        /// Sets the title of the window found by FindWindow. NameWindow uses it to append the login
        /// order.
        /// </summary>
        [DllImport("user32",
        EntryPoint = "SetWindowTextA",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        public static extern int SetWindowText(int hwnd,     // handle to destination window 
                                                [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpString);    // title bar string

        /// <summary>
        /// Two declarations of SendMessageA that differ only in lParam. ByNum serves
        /// WM_GETTEXTLENGTH; ByString lets WM_GETTEXT write the title into a pre-sized string.
        /// </summary>
        [DllImport("user32",
        EntryPoint = "SendMessageA",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        public static extern int SendMessageByNum(int hwnd,      // handle to destination window 
                                                   int wMsg,        // message 
                                                   int wParam,      // first message parameter 
                                                   int lParam);     // second message parameter 

        [DllImport("user32",
        EntryPoint = "SendMessageA",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        public static extern int SendMessageByString(int hwnd,
                                                      int wMsg,
                                                      int wParam,
                                                      [MarshalAs(UnmanagedType.VBByRefStr)] ref string lParam);

        ////////////////////////////////// SOUND STUFF ////////////////////////////////////////
        public System.Windows.Forms.CheckBox[] PlaySoundsYN;
        /// <summary>
        /// TB_Sounds, FindFile, TestSound and PlaySoundsYN are parallel, indexed 0 to 6 as devil,
        /// cherub, super joker, joker, gold, free, slingo. Indexes 0-5 match SomethingGood in
        /// DecodeSpins; index 6 is the sound for a completed line.
        /// </summary>
        public System.Windows.Forms.TextBox[] TB_Sounds;
        public System.Windows.Forms.Button[] FindFile;
        public System.Windows.Forms.Button[] TestSound;
        /// <summary>
        /// SND_ASYNC makes PlaySound return at once while the sound plays; SND_FILENAME says the
        /// name is a file path. PlayWav combines the two.
        /// </summary>
        public const int SND_ASYNC = 0x1;
        public const int SND_FILENAME = 0x00020000;
        /// <summary>
        /// One '0' or '1' per cell, in cell order, built only by ShowCardNew. It stays empty for
        /// the older card form, and Mid on an empty string never returns "1", so no cell counts as
        /// a jackpot cell.
        /// </summary>
        public string JackpotCode;

        /// <summary>
        /// Called only from PlayWav, which catches any exception and treats a zero return as
        /// failure.
        /// </summary>
        [DllImport("winmm.dll",
        EntryPoint = "PlaySound",
        CharSet = CharSet.Auto,
        SetLastError = true,
        CallingConvention = CallingConvention.StdCall)]
        private static extern int PlaySound([MarshalAs(UnmanagedType.VBByRefStr)]ref string lpszSoundName, 
                                             int hModule, int dwFlags);

        /// <summary>
        /// Set from the round field of each spin line. AddFullCard and RoundPaid both read it.
        /// </summary>
        public static int RoundNumber = 0;
        /// <summary>
        /// Slot (1-5) of the super joker in the latest spin, or 0. LabelArray_Click spends it on
        /// the next clicked cell and then resets it to 0.
        /// </summary>
        public static int SuperJoker = 0;
        /// <summary>
        /// Slot of a cherub that is first shown as a devil, or 0. Cherub_TimerOff_Tick reads it to
        /// swap that slot's picture.
        /// </summary>
        public static int CherubNumber = 0;
        /// <summary>
        /// Points left after the last devil or cherub halving. Cherub_TimerOff_Tick adds this
        /// amount back.
        /// </summary>
        public static int DevilPoints = 0;
        #region Shortcut buttons

        /// <summary>
        /// One start/end pair per shortcut button, used for that button's 300 ms wait.
        /// </summary>
        private DateTime StartTime;
        private DateTime EndTime;
        private DateTime StartTime1;
        private DateTime EndTime1;
        private DateTime StartTime2;
        private DateTime EndTime2;
        #endregion Shortcut buttons

        /// <summary>
        /// Entry point. It runs the form on an STA thread, which the OpenFileDialog calls need.
        /// </summary>
        [STAThread]
        public static void Main() {
            Application.Run(new Form1());
        }

        /// <summary>
        /// Releases the container, and with it the tooltip and timers, before the base form
        /// disposes its controls.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if (disposing && components != null) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code
        /// <summary>
        /// Builds every control at fixed pixel positions: 36x30 card labels, spin labels with
        /// picture boxes stacked at the same spots, the window-select and sound group boxes that
        /// cover the card when shown, and hidden default picture boxes at x=486 holding the
        /// built-in images. Assigning to property-named members such as RadioButton1 or
        /// Button_GetSpins goes through their setters, which is what attaches the click and tick
        /// handlers.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent() {
            this.components = new System.ComponentModel.Container();
            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
            this._RichTextBox1 = new System.Windows.Forms.RichTextBox();
            this._GB_WindowSelect = new System.Windows.Forms.GroupBox();
            this.CB_RenameWindows = new System.Windows.Forms.CheckBox();
            this.RadioButton1 = new System.Windows.Forms.RadioButton();
            this._TextBox15 = new System.Windows.Forms.TextBox();
            this._TextBox14 = new System.Windows.Forms.TextBox();
            this._TextBox13 = new System.Windows.Forms.TextBox();
            this._TextBox12 = new System.Windows.Forms.TextBox();
            this._TextBox11 = new System.Windows.Forms.TextBox();
            this.Button_dapiRefresh = new System.Windows.Forms.Button();
            this.RadioButton6 = new System.Windows.Forms.RadioButton();
            this.RadioButton4 = new System.Windows.Forms.RadioButton();
            this.RadioButton3 = new System.Windows.Forms.RadioButton();
            this.RadioButton2 = new System.Windows.Forms.RadioButton();
            this.RadioButton5 = new System.Windows.Forms.RadioButton();
            this._RichTextBox3 = new System.Windows.Forms.RichTextBox();
            this.Button_GoToGameCard = new System.Windows.Forms.Button();
            this._CardLabel1 = new System.Windows.Forms.Label();
            this._CardLabel6 = new System.Windows.Forms.Label();
            this._CardLabel11 = new System.Windows.Forms.Label();
            this._CardLabel16 = new System.Windows.Forms.Label();
            this._CardLabel2 = new System.Windows.Forms.Label();
            this._CardLabel7 = new System.Windows.Forms.Label();
            this._CardLabel12 = new System.Windows.Forms.Label();
            this._CardLabel17 = new System.Windows.Forms.Label();
            this._CardLabel3 = new System.Windows.Forms.Label();
            this._CardLabel8 = new System.Windows.Forms.Label();
            this._CardLabel13 = new System.Windows.Forms.Label();
            this._CardLabel18 = new System.Windows.Forms.Label();
            this._CardLabel4 = new System.Windows.Forms.Label();
            this._CardLabel9 = new System.Windows.Forms.Label();
            this._CardLabel14 = new System.Windows.Forms.Label();
            this._CardLabel19 = new System.Windows.Forms.Label();
            this.Button_Register = new System.Windows.Forms.Button();
            this._TB_HostName = new System.Windows.Forms.TextBox();
            this._CardLabel23 = new System.Windows.Forms.Label();
            this._CardLabel22 = new System.Windows.Forms.Label();
            this._CardLabel24 = new System.Windows.Forms.Label();
            this._CardLabel21 = new System.Windows.Forms.Label();
            this._CardLabel20 = new System.Windows.Forms.Label();
            this._CardLabel15 = new System.Windows.Forms.Label();
            this._CardLabel10 = new System.Windows.Forms.Label();
            this._CardLabel5 = new System.Windows.Forms.Label();
            this._CardLabel25 = new System.Windows.Forms.Label();
            this.Button_WTG = new System.Windows.Forms.Button();
            this.Button_GoodLuck = new System.Windows.Forms.Button();
            this.Button_TY4Hosting = new System.Windows.Forms.Button();
            this._Lable_Spin3 = new System.Windows.Forms.Label();
            this._Lable_Spin2 = new System.Windows.Forms.Label();
            this._Lable_Spin1 = new System.Windows.Forms.Label();
            this._Lable_Spin5 = new System.Windows.Forms.Label();
            this._Lable_Spin4 = new System.Windows.Forms.Label();
            this._PictureBox1 = new System.Windows.Forms.PictureBox();
            this._PictureBox2 = new System.Windows.Forms.PictureBox();
            this._PictureBox3 = new System.Windows.Forms.PictureBox();
            this._PictureBox4 = new System.Windows.Forms.PictureBox();
            this._PictureBox5 = new System.Windows.Forms.PictureBox();
            this.Button_GetSpins = new System.Windows.Forms.Button();
            this._TB_FreeSpins = new System.Windows.Forms.TextBox();
            this._TB_Points = new System.Windows.Forms.TextBox();
            this._Label1 = new System.Windows.Forms.Label();
            this._Label2 = new System.Windows.Forms.Label();
            this._MainMenu1 = new System.Windows.Forms.MainMenu();
            this._MenuItem1 = new System.Windows.Forms.MenuItem();
            this.MI_Reset = new System.Windows.Forms.MenuItem();
            this._MenuItem4 = new System.Windows.Forms.MenuItem();
            this.MI_Exit = new System.Windows.Forms.MenuItem();
            this._MenuItem2 = new System.Windows.Forms.MenuItem();
            this.MI_ViewWindowSelect = new System.Windows.Forms.MenuItem();
            this.MI_Pictures = new System.Windows.Forms.MenuItem();
            this._MenuItem3 = new System.Windows.Forms.MenuItem();
            this.MI_AlwaysOnTop = new System.Windows.Forms.MenuItem();
            this.MI_Animation = new System.Windows.Forms.MenuItem();
            this.MI_PlaySounds = new System.Windows.Forms.MenuItem();
            this.MI_EditSounds = new System.Windows.Forms.MenuItem();
            this._Label_Used = new System.Windows.Forms.Label();
            this._Label_Default = new System.Windows.Forms.Label();
            this._PB_GamePics1 = new System.Windows.Forms.PictureBox();
            this._PB_GamePics5 = new System.Windows.Forms.PictureBox();
            this._PB_GamePics2 = new System.Windows.Forms.PictureBox();
            this._PB_GamePics6 = new System.Windows.Forms.PictureBox();
            this._PB_GamePics4 = new System.Windows.Forms.PictureBox();
            this._PB_GamePics3 = new System.Windows.Forms.PictureBox();
            this._ToolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this._GroupBox1 = new System.Windows.Forms.GroupBox();
            this._Label_RoundNumber = new System.Windows.Forms.Label();
            this.Cherub_TimerOn = new System.Windows.Forms.Timer(this.components);
            this._PB_CherubbeatsDevil = new System.Windows.Forms.PictureBox();
            this.Cherub_TimerOff = new System.Windows.Forms.Timer(this.components);
            this._GB_SoundSettings = new System.Windows.Forms.GroupBox();
            this._Button_Sound0 = new System.Windows.Forms.Button();
            this._TB_DevilSound = new System.Windows.Forms.TextBox();
            this._CB_DevilSound = new System.Windows.Forms.CheckBox();
            this._TB_CherubSound = new System.Windows.Forms.TextBox();
            this._Button_Sound1 = new System.Windows.Forms.Button();
            this._CB_CherubSound = new System.Windows.Forms.CheckBox();
            this._Button_Sound2 = new System.Windows.Forms.Button();
            this._Button_Sound5 = new System.Windows.Forms.Button();
            this._CB_FreeSound = new System.Windows.Forms.CheckBox();
            this._TB_FreeSound = new System.Windows.Forms.TextBox();
            this._Button_Sound3 = new System.Windows.Forms.Button();
            this._CB_JokerSound = new System.Windows.Forms.CheckBox();
            this._TB_JokerSound = new System.Windows.Forms.TextBox();
            this._CB_SuperSound = new System.Windows.Forms.CheckBox();
            this._Button_Sound4 = new System.Windows.Forms.Button();
            this._TB_SuperSound = new System.Windows.Forms.TextBox();
            this.Button_ExitSounds = new System.Windows.Forms.Button();
            this.Button_DefaultSounds = new System.Windows.Forms.Button();
            this._CB_GoldSound = new System.Windows.Forms.CheckBox();
            this._TB_GoldSound = new System.Windows.Forms.TextBox();
            this._Button_Test2 = new System.Windows.Forms.Button();
            this._Button_Test3 = new System.Windows.Forms.Button();
            this._Button_Test0 = new System.Windows.Forms.Button();
            this._Button_Test4 = new System.Windows.Forms.Button();
            this._Button_Test5 = new System.Windows.Forms.Button();
            this._Button_Test1 = new System.Windows.Forms.Button();
            this._TB_SlingoSound = new System.Windows.Forms.TextBox();
            this._Button_Test6 = new System.Windows.Forms.Button();
            this._CB_SlingoSound = new System.Windows.Forms.CheckBox();
            this._Button_Sound6 = new System.Windows.Forms.Button();
            this._GB_PictureValues = new System.Windows.Forms.GroupBox();
            this._CM_EditBigPic = new System.Windows.Forms.ContextMenu();
            this.MI_ChangeBigPic = new System.Windows.Forms.MenuItem();
            this.MI_LargeCherub = new System.Windows.Forms.MenuItem();
            this._MenuItem5 = new System.Windows.Forms.MenuItem();
            this.MI_DefaultPics = new System.Windows.Forms.MenuItem();
            this._Label_Devil = new System.Windows.Forms.Label();
            this._Label_Cherub = new System.Windows.Forms.Label();
            this._Label_Super = new System.Windows.Forms.Label();
            this._Label_Joker = new System.Windows.Forms.Label();
            this._Label_Gold = new System.Windows.Forms.Label();
            this._Label_Free = new System.Windows.Forms.Label();
            this._GB_FullSize = new System.Windows.Forms.GroupBox();
            this._PB_Default1 = new System.Windows.Forms.PictureBox();
            this._PB_Default2 = new System.Windows.Forms.PictureBox();
            this._PB_Default6 = new System.Windows.Forms.PictureBox();
            this._PB_Default4 = new System.Windows.Forms.PictureBox();
            this._PB_Default3 = new System.Windows.Forms.PictureBox();
            this._PB_Default5 = new System.Windows.Forms.PictureBox();
            this._PB_Default0 = new System.Windows.Forms.PictureBox();
            this._GB_WindowSelect.SuspendLayout();
            this._GB_SoundSettings.SuspendLayout();
            this._GB_PictureValues.SuspendLayout();
            this.SuspendLayout();
            //
            // RichTextBox1
            //
            this._RichTextBox1.Location = new System.Drawing.Point(408, 138);
            this._RichTextBox1.Name = "RichTextBox1";
            this._RichTextBox1.Size = new System.Drawing.Size(42, 30);
            this._RichTextBox1.TabIndex = 11;
            this._RichTextBox1.Text = "RichTextBox1";
            //
            // GB_WindowSelect
            //
            this._GB_WindowSelect.Controls.Add(this.CB_RenameWindows);
            this._GB_WindowSelect.Controls.Add(this.RadioButton1);
            this._GB_WindowSelect.Controls.Add(this._TextBox15);
            this._GB_WindowSelect.Controls.Add(this._TextBox14);
            this._GB_WindowSelect.Controls.Add(this._TextBox13);
            this._GB_WindowSelect.Controls.Add(this._TextBox12);
            this._GB_WindowSelect.Controls.Add(this._TextBox11);
            this._GB_WindowSelect.Controls.Add(this.Button_dapiRefresh);
            this._GB_WindowSelect.Controls.Add(this.RadioButton6);
            this._GB_WindowSelect.Controls.Add(this.RadioButton4);
            this._GB_WindowSelect.Controls.Add(this.RadioButton3);
            this._GB_WindowSelect.Controls.Add(this.RadioButton2);
            this._GB_WindowSelect.Controls.Add(this.RadioButton5);
            this._GB_WindowSelect.Controls.Add(this._RichTextBox3);
            this._GB_WindowSelect.Controls.Add(this.Button_GoToGameCard);
            this._GB_WindowSelect.Location = new System.Drawing.Point(0, 0);
            this._GB_WindowSelect.Name = "GB_WindowSelect";
            this._GB_WindowSelect.Size = new System.Drawing.Size(180, 306);
            this._GB_WindowSelect.TabIndex = 27;
            this._GB_WindowSelect.TabStop = false;
            //
            // CB_RenameWindows
            //
            this.CB_RenameWindows.Location = new System.Drawing.Point(8, 56);
            this.CB_RenameWindows.Name = "CB_RenameWindows";
            this.CB_RenameWindows.Size = new System.Drawing.Size(160, 24);
            this.CB_RenameWindows.TabIndex = 25;
            this.CB_RenameWindows.Text = "ReName Vzones Windows";
            //
            // RadioButton1
            //
            this.RadioButton1.Location = new System.Drawing.Point(8, 120);
            this.RadioButton1.Name = "RadioButton1";
            this.RadioButton1.Size = new System.Drawing.Size(16, 16);
            this.RadioButton1.TabIndex = 17;
            //
            // TextBox15
            //
            this._TextBox15.Location = new System.Drawing.Point(32, 216);
            this._TextBox15.Name = "TextBox15";
            this._TextBox15.ReadOnly = true;
            this._TextBox15.Size = new System.Drawing.Size(129, 20);
            this._TextBox15.TabIndex = 11;
            this._TextBox15.TabStop = false;
            this._TextBox15.Text = "TextBox15";
            //
            // TextBox14
            //
            this._TextBox14.Location = new System.Drawing.Point(32, 192);
            this._TextBox14.Name = "TextBox14";
            this._TextBox14.ReadOnly = true;
            this._TextBox14.Size = new System.Drawing.Size(129, 20);
            this._TextBox14.TabIndex = 10;
            this._TextBox14.TabStop = false;
            this._TextBox14.Text = "TextBox14";
            //
            // TextBox13
            //
            this._TextBox13.Location = new System.Drawing.Point(32, 168);
            this._TextBox13.Name = "TextBox13";
            this._TextBox13.ReadOnly = true;
            this._TextBox13.Size = new System.Drawing.Size(129, 20);
            this._TextBox13.TabIndex = 9;
            this._TextBox13.TabStop = false;
            this._TextBox13.Text = "TextBox13";
            //
            // TextBox12
            //
            this._TextBox12.Location = new System.Drawing.Point(32, 144);
            this._TextBox12.Name = "TextBox12";
            this._TextBox12.ReadOnly = true;
            this._TextBox12.Size = new System.Drawing.Size(129, 20);
            this._TextBox12.TabIndex = 8;
            this._TextBox12.TabStop = false;
            this._TextBox12.Text = "TextBox12";
            //
            // TextBox11
            //
            this._TextBox11.Location = new System.Drawing.Point(32, 120);
            this._TextBox11.Name = "TextBox11";
            this._TextBox11.ReadOnly = true;
            this._TextBox11.Size = new System.Drawing.Size(129, 20);
            this._TextBox11.TabIndex = 7;
            this._TextBox11.TabStop = false;
            this._TextBox11.Text = "TextBox11";
            //
            // Button_dapiRefresh
            //
            this.Button_dapiRefresh.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Button_dapiRefresh.Location = new System.Drawing.Point(8, 24);
            this.Button_dapiRefresh.Name = "Button_dapiRefresh";
            this.Button_dapiRefresh.Size = new System.Drawing.Size(161, 24);
            this.Button_dapiRefresh.TabIndex = 6;
            this.Button_dapiRefresh.TabStop = false;
            this.Button_dapiRefresh.Text = "VZ World Refresh";
            //
            // RadioButton6
            //
            this.RadioButton6.Location = new System.Drawing.Point(8, 96);
            this.RadioButton6.Name = "RadioButton6";
            this.RadioButton6.Size = new System.Drawing.Size(128, 16);
            this.RadioButton6.TabIndex = 23;
            this.RadioButton6.Text = "   Last Avatar In";
            //
            // RadioButton4
            //
            this.RadioButton4.Location = new System.Drawing.Point(8, 192);
            this.RadioButton4.Name = "RadioButton4";
            this.RadioButton4.Size = new System.Drawing.Size(16, 16);
            this.RadioButton4.TabIndex = 20;
            //
            // RadioButton3
            //
            this.RadioButton3.Location = new System.Drawing.Point(8, 168);
            this.RadioButton3.Name = "RadioButton3";
            this.RadioButton3.Size = new System.Drawing.Size(16, 16);
            this.RadioButton3.TabIndex = 19;
            //
            // RadioButton2
            //
            this.RadioButton2.Location = new System.Drawing.Point(8, 144);
            this.RadioButton2.Name = "RadioButton2";
            this.RadioButton2.Size = new System.Drawing.Size(16, 16);
            this.RadioButton2.TabIndex = 18;
            //
            // RadioButton5
            //
            this.RadioButton5.Location = new System.Drawing.Point(8, 216);
            this.RadioButton5.Name = "RadioButton5";
            this.RadioButton5.Size = new System.Drawing.Size(16, 16);
            this.RadioButton5.TabIndex = 21;
            //
            // RichTextBox3
            //
            this._RichTextBox3.Location = new System.Drawing.Point(112, 120);
            this._RichTextBox3.Name = "RichTextBox3";
            this._RichTextBox3.Size = new System.Drawing.Size(8, 8);
            this._RichTextBox3.TabIndex = 24;
            this._RichTextBox3.TabStop = false;
            this._RichTextBox3.Text = "RichTextBox1";
            //
            // Button_GoToGameCard
            //
            this.Button_GoToGameCard.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Button_GoToGameCard.Location = new System.Drawing.Point(8, 256);
            this.Button_GoToGameCard.Name = "Button_GoToGameCard";
            this.Button_GoToGameCard.Size = new System.Drawing.Size(161, 32);
            this.Button_GoToGameCard.TabIndex = 6;
            this.Button_GoToGameCard.TabStop = false;
            this.Button_GoToGameCard.Text = "Go to Game Card";
            //
            // CardLabel1
            //
            this._CardLabel1.BackColor = System.Drawing.Color.White;
            this._CardLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel1.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel1.Location = new System.Drawing.Point(0, 0);
            this._CardLabel1.Name = "CardLabel1";
            this._CardLabel1.Size = new System.Drawing.Size(36, 30);
            this._CardLabel1.TabIndex = 28;
            this._CardLabel1.Text = "75";
            this._CardLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel6
            //
            this._CardLabel6.BackColor = System.Drawing.Color.White;
            this._CardLabel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel6.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel6.Location = new System.Drawing.Point(36, 0);
            this._CardLabel6.Name = "CardLabel6";
            this._CardLabel6.Size = new System.Drawing.Size(36, 30);
            this._CardLabel6.TabIndex = 28;
            this._CardLabel6.Text = "75";
            this._CardLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel11
            //
            this._CardLabel11.BackColor = System.Drawing.Color.White;
            this._CardLabel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel11.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel11.Location = new System.Drawing.Point(72, 0);
            this._CardLabel11.Name = "CardLabel11";
            this._CardLabel11.Size = new System.Drawing.Size(36, 30);
            this._CardLabel11.TabIndex = 28;
            this._CardLabel11.Text = "75";
            this._CardLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel16
            //
            this._CardLabel16.BackColor = System.Drawing.Color.White;
            this._CardLabel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel16.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel16.Location = new System.Drawing.Point(108, 0);
            this._CardLabel16.Name = "CardLabel16";
            this._CardLabel16.Size = new System.Drawing.Size(36, 30);
            this._CardLabel16.TabIndex = 28;
            this._CardLabel16.Text = "75";
            this._CardLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel2
            //
            this._CardLabel2.BackColor = System.Drawing.Color.White;
            this._CardLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel2.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel2.Location = new System.Drawing.Point(0, 30);
            this._CardLabel2.Name = "CardLabel2";
            this._CardLabel2.Size = new System.Drawing.Size(36, 30);
            this._CardLabel2.TabIndex = 28;
            this._CardLabel2.Text = "75";
            this._CardLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel7
            //
            this._CardLabel7.BackColor = System.Drawing.Color.White;
            this._CardLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel7.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel7.Location = new System.Drawing.Point(36, 30);
            this._CardLabel7.Name = "CardLabel7";
            this._CardLabel7.Size = new System.Drawing.Size(36, 30);
            this._CardLabel7.TabIndex = 28;
            this._CardLabel7.Text = "73";
            this._CardLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel12
            //
            this._CardLabel12.BackColor = System.Drawing.Color.White;
            this._CardLabel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel12.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel12.Location = new System.Drawing.Point(72, 30);
            this._CardLabel12.Name = "CardLabel12";
            this._CardLabel12.Size = new System.Drawing.Size(36, 30);
            this._CardLabel12.TabIndex = 28;
            this._CardLabel12.Text = "75";
            this._CardLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel17
            //
            this._CardLabel17.BackColor = System.Drawing.Color.White;
            this._CardLabel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel17.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel17.Location = new System.Drawing.Point(108, 30);
            this._CardLabel17.Name = "CardLabel17";
            this._CardLabel17.Size = new System.Drawing.Size(36, 30);
            this._CardLabel17.TabIndex = 28;
            this._CardLabel17.Text = "75";
            this._CardLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel3
            //
            this._CardLabel3.BackColor = System.Drawing.Color.White;
            this._CardLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel3.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel3.Location = new System.Drawing.Point(0, 60);
            this._CardLabel3.Name = "CardLabel3";
            this._CardLabel3.Size = new System.Drawing.Size(36, 30);
            this._CardLabel3.TabIndex = 28;
            this._CardLabel3.Text = "75";
            this._CardLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel8
            //
            this._CardLabel8.BackColor = System.Drawing.Color.White;
            this._CardLabel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel8.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel8.Location = new System.Drawing.Point(36, 60);
            this._CardLabel8.Name = "CardLabel8";
            this._CardLabel8.Size = new System.Drawing.Size(36, 30);
            this._CardLabel8.TabIndex = 28;
            this._CardLabel8.Text = "75";
            this._CardLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel13
            //
            this._CardLabel13.BackColor = System.Drawing.Color.White;
            this._CardLabel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel13.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel13.Location = new System.Drawing.Point(72, 60);
            this._CardLabel13.Name = "CardLabel13";
            this._CardLabel13.Size = new System.Drawing.Size(36, 30);
            this._CardLabel13.TabIndex = 28;
            this._CardLabel13.Text = "75";
            this._CardLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel18
            //
            this._CardLabel18.BackColor = System.Drawing.Color.White;
            this._CardLabel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel18.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel18.Location = new System.Drawing.Point(108, 60);
            this._CardLabel18.Name = "CardLabel18";
            this._CardLabel18.Size = new System.Drawing.Size(36, 30);
            this._CardLabel18.TabIndex = 28;
            this._CardLabel18.Text = "75";
            this._CardLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel4
            //
            this._CardLabel4.BackColor = System.Drawing.Color.White;
            this._CardLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel4.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel4.Location = new System.Drawing.Point(0, 90);
            this._CardLabel4.Name = "CardLabel4";
            this._CardLabel4.Size = new System.Drawing.Size(36, 30);
            this._CardLabel4.TabIndex = 28;
            this._CardLabel4.Text = "75";
            this._CardLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel9
            //
            this._CardLabel9.BackColor = System.Drawing.Color.White;
            this._CardLabel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel9.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel9.Location = new System.Drawing.Point(36, 90);
            this._CardLabel9.Name = "CardLabel9";
            this._CardLabel9.Size = new System.Drawing.Size(36, 30);
            this._CardLabel9.TabIndex = 28;
            this._CardLabel9.Text = "75";
            this._CardLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel14
            //
            this._CardLabel14.BackColor = System.Drawing.Color.White;
            this._CardLabel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel14.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel14.Location = new System.Drawing.Point(72, 90);
            this._CardLabel14.Name = "CardLabel14";
            this._CardLabel14.Size = new System.Drawing.Size(36, 30);
            this._CardLabel14.TabIndex = 28;
            this._CardLabel14.Text = "75";
            this._CardLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel19
            //
            this._CardLabel19.BackColor = System.Drawing.Color.White;
            this._CardLabel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel19.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel19.Location = new System.Drawing.Point(108, 90);
            this._CardLabel19.Name = "CardLabel19";
            this._CardLabel19.Size = new System.Drawing.Size(36, 30);
            this._CardLabel19.TabIndex = 28;
            this._CardLabel19.Text = "75";
            this._CardLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Button_Register
            //
            this.Button_Register.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Button_Register.Location = new System.Drawing.Point(0, 220);
            this.Button_Register.Name = "Button_Register";
            this.Button_Register.Size = new System.Drawing.Size(96, 18);
            this.Button_Register.TabIndex = 8;
            this.Button_Register.TabStop = false;
            this.Button_Register.Text = "Register";
            //
            // TB_HostName
            //
            this._TB_HostName.BackColor = System.Drawing.Color.White;
            this._TB_HostName.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._TB_HostName.Location = new System.Drawing.Point(0, 198);
            this._TB_HostName.Name = "TB_HostName";
            this._TB_HostName.ReadOnly = true;
            this._TB_HostName.Size = new System.Drawing.Size(96, 20);
            this._TB_HostName.TabIndex = 7;
            this._TB_HostName.TabStop = false;
            this._TB_HostName.Text = "";
            //
            // CardLabel23
            //
            this._CardLabel23.BackColor = System.Drawing.Color.White;
            this._CardLabel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel23.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel23.Location = new System.Drawing.Point(144, 60);
            this._CardLabel23.Name = "CardLabel23";
            this._CardLabel23.Size = new System.Drawing.Size(36, 30);
            this._CardLabel23.TabIndex = 28;
            this._CardLabel23.Text = "75";
            this._CardLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel22
            //
            this._CardLabel22.BackColor = System.Drawing.Color.White;
            this._CardLabel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel22.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel22.Location = new System.Drawing.Point(144, 30);
            this._CardLabel22.Name = "CardLabel22";
            this._CardLabel22.Size = new System.Drawing.Size(36, 30);
            this._CardLabel22.TabIndex = 28;
            this._CardLabel22.Text = "75";
            this._CardLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel24
            //
            this._CardLabel24.BackColor = System.Drawing.Color.White;
            this._CardLabel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel24.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel24.Location = new System.Drawing.Point(144, 90);
            this._CardLabel24.Name = "CardLabel24";
            this._CardLabel24.Size = new System.Drawing.Size(36, 30);
            this._CardLabel24.TabIndex = 28;
            this._CardLabel24.Text = "75";
            this._CardLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel21
            //
            this._CardLabel21.BackColor = System.Drawing.Color.White;
            this._CardLabel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel21.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel21.Location = new System.Drawing.Point(144, 0);
            this._CardLabel21.Name = "CardLabel21";
            this._CardLabel21.Size = new System.Drawing.Size(36, 30);
            this._CardLabel21.TabIndex = 28;
            this._CardLabel21.Text = "75";
            this._CardLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel20
            //
            this._CardLabel20.BackColor = System.Drawing.Color.White;
            this._CardLabel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel20.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel20.Location = new System.Drawing.Point(108, 120);
            this._CardLabel20.Name = "CardLabel20";
            this._CardLabel20.Size = new System.Drawing.Size(36, 30);
            this._CardLabel20.TabIndex = 28;
            this._CardLabel20.Text = "75";
            this._CardLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel15
            //
            this._CardLabel15.BackColor = System.Drawing.Color.White;
            this._CardLabel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel15.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel15.Location = new System.Drawing.Point(72, 120);
            this._CardLabel15.Name = "CardLabel15";
            this._CardLabel15.Size = new System.Drawing.Size(36, 30);
            this._CardLabel15.TabIndex = 28;
            this._CardLabel15.Text = "75";
            this._CardLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel10
            //
            this._CardLabel10.BackColor = System.Drawing.Color.White;
            this._CardLabel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel10.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel10.Location = new System.Drawing.Point(36, 120);
            this._CardLabel10.Name = "CardLabel10";
            this._CardLabel10.Size = new System.Drawing.Size(36, 30);
            this._CardLabel10.TabIndex = 28;
            this._CardLabel10.Text = "75";
            this._CardLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel5
            //
            this._CardLabel5.BackColor = System.Drawing.Color.White;
            this._CardLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel5.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel5.Location = new System.Drawing.Point(0, 120);
            this._CardLabel5.Name = "CardLabel5";
            this._CardLabel5.Size = new System.Drawing.Size(36, 30);
            this._CardLabel5.TabIndex = 28;
            this._CardLabel5.Text = "75";
            this._CardLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // CardLabel25
            //
            this._CardLabel25.BackColor = System.Drawing.Color.White;
            this._CardLabel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._CardLabel25.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._CardLabel25.Location = new System.Drawing.Point(144, 120);
            this._CardLabel25.Name = "CardLabel25";
            this._CardLabel25.Size = new System.Drawing.Size(36, 30);
            this._CardLabel25.TabIndex = 28;
            this._CardLabel25.Text = "75";
            this._CardLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Button_WTG
            //
            this.Button_WTG.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Button_WTG.Location = new System.Drawing.Point(90, 288);
            this.Button_WTG.Name = "Button_WTG";
            this.Button_WTG.Size = new System.Drawing.Size(42, 18);
            this.Button_WTG.TabIndex = 8;
            this.Button_WTG.TabStop = false;
            this.Button_WTG.Text = "WTG";
            //
            // Button_GoodLuck
            //
            this.Button_GoodLuck.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Button_GoodLuck.Location = new System.Drawing.Point(132, 288);
            this.Button_GoodLuck.Name = "Button_GoodLuck";
            this.Button_GoodLuck.Size = new System.Drawing.Size(48, 18);
            this.Button_GoodLuck.TabIndex = 8;
            this.Button_GoodLuck.TabStop = false;
            this.Button_GoodLuck.Text = "GLE";
            //
            // Button_TY4Hosting
            //
            this.Button_TY4Hosting.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Button_TY4Hosting.Location = new System.Drawing.Point(0, 288);
            this.Button_TY4Hosting.Name = "Button_TY4Hosting";
            this.Button_TY4Hosting.Size = new System.Drawing.Size(90, 18);
            this.Button_TY4Hosting.TabIndex = 8;
            this.Button_TY4Hosting.TabStop = false;
            this.Button_TY4Hosting.Text = "TY For Hosting";
            //
            // Lable_Spin3
            //
            this._Lable_Spin3.BackColor = System.Drawing.Color.White;
            this._Lable_Spin3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Lable_Spin3.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Lable_Spin3.Location = new System.Drawing.Point(72, 162);
            this._Lable_Spin3.Name = "Lable_Spin3";
            this._Lable_Spin3.Size = new System.Drawing.Size(36, 30);
            this._Lable_Spin3.TabIndex = 28;
            this._Lable_Spin3.Text = "J";
            this._Lable_Spin3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Lable_Spin2
            //
            this._Lable_Spin2.BackColor = System.Drawing.Color.White;
            this._Lable_Spin2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Lable_Spin2.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Lable_Spin2.Location = new System.Drawing.Point(36, 162);
            this._Lable_Spin2.Name = "Lable_Spin2";
            this._Lable_Spin2.Size = new System.Drawing.Size(36, 30);
            this._Lable_Spin2.TabIndex = 28;
            this._Lable_Spin2.Text = "73";
            this._Lable_Spin2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Lable_Spin1
            //
            this._Lable_Spin1.BackColor = System.Drawing.Color.White;
            this._Lable_Spin1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Lable_Spin1.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Lable_Spin1.Location = new System.Drawing.Point(0, 162);
            this._Lable_Spin1.Name = "Lable_Spin1";
            this._Lable_Spin1.Size = new System.Drawing.Size(36, 30);
            this._Lable_Spin1.TabIndex = 28;
            this._Lable_Spin1.Text = "70";
            this._Lable_Spin1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Lable_Spin5
            //
            this._Lable_Spin5.BackColor = System.Drawing.Color.White;
            this._Lable_Spin5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Lable_Spin5.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Lable_Spin5.Location = new System.Drawing.Point(144, 162);
            this._Lable_Spin5.Name = "Lable_Spin5";
            this._Lable_Spin5.Size = new System.Drawing.Size(36, 30);
            this._Lable_Spin5.TabIndex = 28;
            this._Lable_Spin5.Text = "75";
            this._Lable_Spin5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Lable_Spin4
            //
            this._Lable_Spin4.BackColor = System.Drawing.Color.White;
            this._Lable_Spin4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Lable_Spin4.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Lable_Spin4.Location = new System.Drawing.Point(108, 162);
            this._Lable_Spin4.Name = "Lable_Spin4";
            this._Lable_Spin4.Size = new System.Drawing.Size(36, 30);
            this._Lable_Spin4.TabIndex = 28;
            this._Lable_Spin4.Text = "75";
            this._Lable_Spin4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // PictureBox1
            //
            this._PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PictureBox1.Location = new System.Drawing.Point(0, 162);
            this._PictureBox1.Name = "PictureBox1";
            this._PictureBox1.Size = new System.Drawing.Size(36, 30);
            this._PictureBox1.TabIndex = 30;
            this._PictureBox1.TabStop = false;
            //
            // PictureBox2
            //
            this._PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PictureBox2.Location = new System.Drawing.Point(36, 162);
            this._PictureBox2.Name = "PictureBox2";
            this._PictureBox2.Size = new System.Drawing.Size(36, 30);
            this._PictureBox2.TabIndex = 30;
            this._PictureBox2.TabStop = false;
            //
            // PictureBox3
            //
            this._PictureBox3.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PictureBox3.Location = new System.Drawing.Point(72, 162);
            this._PictureBox3.Name = "PictureBox3";
            this._PictureBox3.Size = new System.Drawing.Size(36, 30);
            this._PictureBox3.TabIndex = 30;
            this._PictureBox3.TabStop = false;
            //
            // PictureBox4
            //
            this._PictureBox4.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PictureBox4.Location = new System.Drawing.Point(108, 162);
            this._PictureBox4.Name = "PictureBox4";
            this._PictureBox4.Size = new System.Drawing.Size(36, 30);
            this._PictureBox4.TabIndex = 30;
            this._PictureBox4.TabStop = false;
            //
            // PictureBox5
            //
            this._PictureBox5.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PictureBox5.Location = new System.Drawing.Point(144, 162);
            this._PictureBox5.Name = "PictureBox5";
            this._PictureBox5.Size = new System.Drawing.Size(36, 30);
            this._PictureBox5.TabIndex = 30;
            this._PictureBox5.TabStop = false;
            //
            // Button_GetSpins
            //
            this.Button_GetSpins.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Button_GetSpins.Location = new System.Drawing.Point(0, 242);
            this.Button_GetSpins.Name = "Button_GetSpins";
            this.Button_GetSpins.Size = new System.Drawing.Size(96, 40);
            this.Button_GetSpins.TabIndex = 8;
            this.Button_GetSpins.TabStop = false;
            this.Button_GetSpins.Text = "Get Spins";
            //
            // TB_FreeSpins
            //
            this._TB_FreeSpins.BackColor = System.Drawing.Color.White;
            this._TB_FreeSpins.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._TB_FreeSpins.Location = new System.Drawing.Point(102, 198);
            this._TB_FreeSpins.Name = "TB_FreeSpins";
            this._TB_FreeSpins.ReadOnly = true;
            this._TB_FreeSpins.Size = new System.Drawing.Size(78, 20);
            this._TB_FreeSpins.TabIndex = 31;
            this._TB_FreeSpins.TabStop = false;
            this._TB_FreeSpins.Text = "0";
            this._TB_FreeSpins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            //
            // TB_Points
            //
            this._TB_Points.BackColor = System.Drawing.Color.White;
            this._TB_Points.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._TB_Points.Location = new System.Drawing.Point(102, 242);
            this._TB_Points.Name = "TB_Points";
            this._TB_Points.ReadOnly = true;
            this._TB_Points.Size = new System.Drawing.Size(78, 20);
            this._TB_Points.TabIndex = 31;
            this._TB_Points.TabStop = false;
            this._TB_Points.Text = "0";
            this._TB_Points.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            //
            // Label1
            //
            this._Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label1.Location = new System.Drawing.Point(102, 220);
            this._Label1.Name = "Label1";
            this._Label1.Size = new System.Drawing.Size(78, 18);
            this._Label1.TabIndex = 32;
            this._Label1.Text = "Free Spins";
            this._Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Label2
            //
            this._Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label2.Location = new System.Drawing.Point(102, 264);
            this._Label2.Name = "Label2";
            this._Label2.Size = new System.Drawing.Size(78, 18);
            this._Label2.TabIndex = 32;
            this._Label2.Text = "Points";
            this._Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // MainMenu1
            //
            this._MainMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this._MenuItem1, this._MenuItem2, this._MenuItem3});
            //
            // MenuItem1
            //
            this._MenuItem1.Index = 0;
            this._MenuItem1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_Reset, this._MenuItem4, this.MI_Exit});
            this._MenuItem1.Text = "File";
            //
            // MI_Reset
            //
            this.MI_Reset.Index = 0;
            this.MI_Reset.Text = "Reset";
            //
            // MenuItem4
            //
            this._MenuItem4.Index = 1;
            this._MenuItem4.Text = "-";
            //
            // MI_Exit
            //
            this.MI_Exit.Index = 2;
            this.MI_Exit.Text = "Exit";
            //
            // MenuItem2
            //
            this._MenuItem2.Index = 1;
            this._MenuItem2.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_ViewWindowSelect, this.MI_Pictures});
            this._MenuItem2.Text = "View";
            //
            // MI_ViewWindowSelect
            //
            this.MI_ViewWindowSelect.Index = 0;
            this.MI_ViewWindowSelect.Text = "Window Select";
            //
            // MI_Pictures
            //
            this.MI_Pictures.Index = 1;
            this.MI_Pictures.Text = "Hide Pictures";
            //
            // MenuItem3
            //
            this._MenuItem3.Index = 2;
            this._MenuItem3.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_AlwaysOnTop, this.MI_Animation, this.MI_PlaySounds, this.MI_EditSounds});
            this._MenuItem3.Text = "Settings";
            //
            // MI_AlwaysOnTop
            //
            this.MI_AlwaysOnTop.Index = 0;
            this.MI_AlwaysOnTop.Text = "Always on Top";
            //
            // MI_Animation
            //
            this.MI_Animation.Checked = true;
            this.MI_Animation.Index = 1;
            this.MI_Animation.Text = "Devil Animation";
            //
            // MI_PlaySounds
            //
            this.MI_PlaySounds.Checked = true;
            this.MI_PlaySounds.Index = 2;
            this.MI_PlaySounds.Text = "Play Sounds";
            //
            // MI_EditSounds
            //
            this.MI_EditSounds.Index = 3;
            this.MI_EditSounds.Text = "Edit Sounds";
            //
            // Label_Used
            //
            this._Label_Used.BackColor = System.Drawing.Color.Black;
            this._Label_Used.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_Used.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_Used.ForeColor = System.Drawing.Color.Black;
            this._Label_Used.Location = new System.Drawing.Point(408, 192);
            this._Label_Used.Name = "Label_Used";
            this._Label_Used.Size = new System.Drawing.Size(30, 30);
            this._Label_Used.TabIndex = 28;
            this._Label_Used.Text = "75";
            this._Label_Used.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Label_Default
            //
            this._Label_Default.BackColor = System.Drawing.Color.White;
            this._Label_Default.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_Default.Font = new System.Drawing.Font("Microsoft Sans Serif", 11.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_Default.Location = new System.Drawing.Point(408, 234);
            this._Label_Default.Name = "Label_Default";
            this._Label_Default.Size = new System.Drawing.Size(36, 30);
            this._Label_Default.TabIndex = 28;
            this._Label_Default.Text = "75";
            this._Label_Default.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // PB_GamePics1
            //
            this._PB_GamePics1.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_GamePics1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_GamePics1.Location = new System.Drawing.Point(4, 20);
            this._PB_GamePics1.Name = "PB_GamePics1";
            this._PB_GamePics1.Size = new System.Drawing.Size(36, 30);
            this._PB_GamePics1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_GamePics1.TabIndex = 30;
            this._PB_GamePics1.TabStop = false;
            //
            // PB_GamePics5
            //
            this._PB_GamePics5.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_GamePics5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_GamePics5.Location = new System.Drawing.Point(4, 212);
            this._PB_GamePics5.Name = "PB_GamePics5";
            this._PB_GamePics5.Size = new System.Drawing.Size(36, 30);
            this._PB_GamePics5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_GamePics5.TabIndex = 30;
            this._PB_GamePics5.TabStop = false;
            //
            // PB_GamePics2
            //
            this._PB_GamePics2.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_GamePics2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_GamePics2.Location = new System.Drawing.Point(4, 68);
            this._PB_GamePics2.Name = "PB_GamePics2";
            this._PB_GamePics2.Size = new System.Drawing.Size(36, 30);
            this._PB_GamePics2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_GamePics2.TabIndex = 30;
            this._PB_GamePics2.TabStop = false;
            //
            // PB_GamePics6
            //
            this._PB_GamePics6.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_GamePics6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_GamePics6.Location = new System.Drawing.Point(4, 260);
            this._PB_GamePics6.Name = "PB_GamePics6";
            this._PB_GamePics6.Size = new System.Drawing.Size(36, 30);
            this._PB_GamePics6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_GamePics6.TabIndex = 30;
            this._PB_GamePics6.TabStop = false;
            //
            // PB_GamePics4
            //
            this._PB_GamePics4.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_GamePics4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_GamePics4.Location = new System.Drawing.Point(4, 164);
            this._PB_GamePics4.Name = "PB_GamePics4";
            this._PB_GamePics4.Size = new System.Drawing.Size(36, 30);
            this._PB_GamePics4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_GamePics4.TabIndex = 30;
            this._PB_GamePics4.TabStop = false;
            //
            // PB_GamePics3
            //
            this._PB_GamePics3.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_GamePics3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_GamePics3.Location = new System.Drawing.Point(4, 116);
            this._PB_GamePics3.Name = "PB_GamePics3";
            this._PB_GamePics3.Size = new System.Drawing.Size(36, 30);
            this._PB_GamePics3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_GamePics3.TabIndex = 30;
            this._PB_GamePics3.TabStop = false;
            //
            // ToolTip1
            //
            this._ToolTip1.AutomaticDelay = 50;
            this._ToolTip1.AutoPopDelay = 5000;
            this._ToolTip1.InitialDelay = 50;
            this._ToolTip1.ReshowDelay = 10;
            //
            // GroupBox1
            //
            this._GroupBox1.BackColor = System.Drawing.SystemColors.Control;
            this._GroupBox1.Location = new System.Drawing.Point(0, 150);
            this._GroupBox1.Name = "GroupBox1";
            this._GroupBox1.Size = new System.Drawing.Size(180, 10);
            this._GroupBox1.TabIndex = 33;
            this._GroupBox1.TabStop = false;
            //
            // Label_RoundNumber
            //
            this._Label_RoundNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_RoundNumber.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_RoundNumber.Location = new System.Drawing.Point(0, 220);
            this._Label_RoundNumber.Name = "Label_RoundNumber";
            this._Label_RoundNumber.Size = new System.Drawing.Size(96, 18);
            this._Label_RoundNumber.TabIndex = 32;
            this._Label_RoundNumber.Text = "Round 1";
            this._Label_RoundNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Cherub_TimerOn
            //
            this.Cherub_TimerOn.Interval = 2000;
            //
            // PB_CherubbeatsDevil
            //
            this._PB_CherubbeatsDevil.BackColor = System.Drawing.Color.White;
            this._PB_CherubbeatsDevil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_CherubbeatsDevil.Location = new System.Drawing.Point(0, 0);
            this._PB_CherubbeatsDevil.Name = "PB_CherubbeatsDevil";
            this._PB_CherubbeatsDevil.Size = new System.Drawing.Size(180, 150);
            this._PB_CherubbeatsDevil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_CherubbeatsDevil.TabIndex = 25;
            this._PB_CherubbeatsDevil.TabStop = false;
            this._PB_CherubbeatsDevil.Visible = false;
            //
            // Cherub_TimerOff
            //
            this.Cherub_TimerOff.Interval = 2000;
            //
            // GB_SoundSettings
            //
            this._GB_SoundSettings.Controls.Add(this._Button_Sound0);
            this._GB_SoundSettings.Controls.Add(this._TB_DevilSound);
            this._GB_SoundSettings.Controls.Add(this._CB_DevilSound);
            this._GB_SoundSettings.Controls.Add(this._TB_CherubSound);
            this._GB_SoundSettings.Controls.Add(this._Button_Sound1);
            this._GB_SoundSettings.Controls.Add(this._CB_CherubSound);
            this._GB_SoundSettings.Controls.Add(this._Button_Sound2);
            this._GB_SoundSettings.Controls.Add(this._Button_Sound5);
            this._GB_SoundSettings.Controls.Add(this._CB_FreeSound);
            this._GB_SoundSettings.Controls.Add(this._TB_FreeSound);
            this._GB_SoundSettings.Controls.Add(this._Button_Sound3);
            this._GB_SoundSettings.Controls.Add(this._CB_JokerSound);
            this._GB_SoundSettings.Controls.Add(this._TB_JokerSound);
            this._GB_SoundSettings.Controls.Add(this._CB_SuperSound);
            this._GB_SoundSettings.Controls.Add(this._Button_Sound4);
            this._GB_SoundSettings.Controls.Add(this._TB_SuperSound);
            this._GB_SoundSettings.Controls.Add(this._CB_GoldSound);
            this._GB_SoundSettings.Controls.Add(this._TB_GoldSound);
            this._GB_SoundSettings.Controls.Add(this._Button_Test2);
            this._GB_SoundSettings.Controls.Add(this._Button_Test3);
            this._GB_SoundSettings.Controls.Add(this._Button_Test0);
            this._GB_SoundSettings.Controls.Add(this._Button_Test4);
            this._GB_SoundSettings.Controls.Add(this._Button_Test5);
            this._GB_SoundSettings.Controls.Add(this._Button_Test1);
            this._GB_SoundSettings.Controls.Add(this._TB_SlingoSound);
            this._GB_SoundSettings.Controls.Add(this._Button_Test6);
            this._GB_SoundSettings.Controls.Add(this._CB_SlingoSound);
            this._GB_SoundSettings.Controls.Add(this._Button_Sound6);
            this._GB_SoundSettings.Controls.Add(this.Button_ExitSounds);
            this._GB_SoundSettings.Controls.Add(this.Button_DefaultSounds);
            this._GB_SoundSettings.Enabled = false;
            this._GB_SoundSettings.Location = new System.Drawing.Point(0, 0);
            this._GB_SoundSettings.Name = "GB_SoundSettings";
            this._GB_SoundSettings.Size = new System.Drawing.Size(377, 306);
            this._GB_SoundSettings.TabIndex = 34;
            this._GB_SoundSettings.TabStop = false;
            this._GB_SoundSettings.Text = "Sound Settings";
            this._GB_SoundSettings.Visible = false;
            //
            // Button_Sound0
            //
            this._Button_Sound0.Location = new System.Drawing.Point(204, 12);
            this._Button_Sound0.Name = "Button_Sound0";
            this._Button_Sound0.Size = new System.Drawing.Size(78, 18);
            this._Button_Sound0.TabIndex = 2;
            this._Button_Sound0.Text = "Find File";
            //
            // TB_DevilSound
            //
            this._TB_DevilSound.Location = new System.Drawing.Point(12, 30);
            this._TB_DevilSound.Name = "TB_DevilSound";
            this._TB_DevilSound.Size = new System.Drawing.Size(276, 20);
            this._TB_DevilSound.TabIndex = 1;
            this._TB_DevilSound.Text = "devil.wav";
            //
            // CB_DevilSound
            //
            this._CB_DevilSound.Checked = true;
            this._CB_DevilSound.CheckState = System.Windows.Forms.CheckState.Checked;
            this._CB_DevilSound.Location = new System.Drawing.Point(12, 12);
            this._CB_DevilSound.Name = "CB_DevilSound";
            this._CB_DevilSound.Size = new System.Drawing.Size(84, 18);
            this._CB_DevilSound.TabIndex = 0;
            this._CB_DevilSound.Text = "Devil";
            //
            // TB_CherubSound
            //
            this._TB_CherubSound.Location = new System.Drawing.Point(12, 72);
            this._TB_CherubSound.Name = "TB_CherubSound";
            this._TB_CherubSound.Size = new System.Drawing.Size(276, 20);
            this._TB_CherubSound.TabIndex = 1;
            this._TB_CherubSound.Text = "cherub.wav";
            //
            // Button_Sound1
            //
            this._Button_Sound1.Location = new System.Drawing.Point(204, 54);
            this._Button_Sound1.Name = "Button_Sound1";
            this._Button_Sound1.Size = new System.Drawing.Size(78, 18);
            this._Button_Sound1.TabIndex = 2;
            this._Button_Sound1.Text = "Find File";
            //
            // CB_CherubSound
            //
            this._CB_CherubSound.Checked = true;
            this._CB_CherubSound.CheckState = System.Windows.Forms.CheckState.Checked;
            this._CB_CherubSound.Location = new System.Drawing.Point(12, 54);
            this._CB_CherubSound.Name = "CB_CherubSound";
            this._CB_CherubSound.Size = new System.Drawing.Size(84, 18);
            this._CB_CherubSound.TabIndex = 0;
            this._CB_CherubSound.Text = "Cherub";
            //
            // Button_Sound2
            //
            this._Button_Sound2.Location = new System.Drawing.Point(204, 96);
            this._Button_Sound2.Name = "Button_Sound2";
            this._Button_Sound2.Size = new System.Drawing.Size(78, 18);
            this._Button_Sound2.TabIndex = 2;
            this._Button_Sound2.Text = "Find File";
            //
            // Button_Sound5
            //
            this._Button_Sound5.Location = new System.Drawing.Point(204, 222);
            this._Button_Sound5.Name = "Button_Sound5";
            this._Button_Sound5.Size = new System.Drawing.Size(78, 18);
            this._Button_Sound5.TabIndex = 2;
            this._Button_Sound5.Text = "Find File";
            //
            // CB_FreeSound
            //
            this._CB_FreeSound.Checked = true;
            this._CB_FreeSound.CheckState = System.Windows.Forms.CheckState.Checked;
            this._CB_FreeSound.Location = new System.Drawing.Point(12, 222);
            this._CB_FreeSound.Name = "CB_FreeSound";
            this._CB_FreeSound.Size = new System.Drawing.Size(84, 18);
            this._CB_FreeSound.TabIndex = 0;
            this._CB_FreeSound.Text = "Free Spin";
            //
            // TB_FreeSound
            //
            this._TB_FreeSound.Location = new System.Drawing.Point(12, 240);
            this._TB_FreeSound.Name = "TB_FreeSound";
            this._TB_FreeSound.Size = new System.Drawing.Size(276, 20);
            this._TB_FreeSound.TabIndex = 1;
            this._TB_FreeSound.Text = "free.wav";
            //
            // Button_Sound3
            //
            this._Button_Sound3.Location = new System.Drawing.Point(204, 138);
            this._Button_Sound3.Name = "Button_Sound3";
            this._Button_Sound3.Size = new System.Drawing.Size(78, 18);
            this._Button_Sound3.TabIndex = 2;
            this._Button_Sound3.Text = "Find File";
            //
            // CB_JokerSound
            //
            this._CB_JokerSound.Checked = true;
            this._CB_JokerSound.CheckState = System.Windows.Forms.CheckState.Checked;
            this._CB_JokerSound.Location = new System.Drawing.Point(12, 138);
            this._CB_JokerSound.Name = "CB_JokerSound";
            this._CB_JokerSound.Size = new System.Drawing.Size(84, 18);
            this._CB_JokerSound.TabIndex = 0;
            this._CB_JokerSound.Text = "Joker";
            //
            // TB_JokerSound
            //
            this._TB_JokerSound.Location = new System.Drawing.Point(12, 156);
            this._TB_JokerSound.Name = "TB_JokerSound";
            this._TB_JokerSound.Size = new System.Drawing.Size(276, 20);
            this._TB_JokerSound.TabIndex = 1;
            this._TB_JokerSound.Text = "joker.wav";
            //
            // CB_SuperSound
            //
            this._CB_SuperSound.Checked = true;
            this._CB_SuperSound.CheckState = System.Windows.Forms.CheckState.Checked;
            this._CB_SuperSound.Location = new System.Drawing.Point(12, 96);
            this._CB_SuperSound.Name = "CB_SuperSound";
            this._CB_SuperSound.Size = new System.Drawing.Size(84, 18);
            this._CB_SuperSound.TabIndex = 0;
            this._CB_SuperSound.Text = "Super Joker";
            //
            // Button_Sound4
            //
            this._Button_Sound4.Location = new System.Drawing.Point(204, 180);
            this._Button_Sound4.Name = "Button_Sound4";
            this._Button_Sound4.Size = new System.Drawing.Size(78, 18);
            this._Button_Sound4.TabIndex = 2;
            this._Button_Sound4.Text = "Find File";
            //
            // TB_SuperSound
            //
            this._TB_SuperSound.Location = new System.Drawing.Point(12, 114);
            this._TB_SuperSound.Name = "TB_SuperSound";
            this._TB_SuperSound.Size = new System.Drawing.Size(276, 20);
            this._TB_SuperSound.TabIndex = 1;
            this._TB_SuperSound.Text = "super.wav";
            //
            // Button_ExitSounds
            //
            this.Button_ExitSounds.Location = new System.Drawing.Point(300, 204);
            this.Button_ExitSounds.Name = "Button_ExitSounds";
            this.Button_ExitSounds.Size = new System.Drawing.Size(60, 72);
            this.Button_ExitSounds.TabIndex = 2;
            this.Button_ExitSounds.Text = "Exit";
            //
            // Button_DefaultSounds
            //
            this.Button_DefaultSounds.Location = new System.Drawing.Point(300, 66);
            this.Button_DefaultSounds.Name = "Button_DefaultSounds";
            this.Button_DefaultSounds.Size = new System.Drawing.Size(60, 72);
            this.Button_DefaultSounds.TabIndex = 2;
            this.Button_DefaultSounds.Text = "Reset to Default";
            //
            // CB_GoldSound
            //
            this._CB_GoldSound.Checked = true;
            this._CB_GoldSound.CheckState = System.Windows.Forms.CheckState.Checked;
            this._CB_GoldSound.Location = new System.Drawing.Point(12, 180);
            this._CB_GoldSound.Name = "CB_GoldSound";
            this._CB_GoldSound.Size = new System.Drawing.Size(84, 18);
            this._CB_GoldSound.TabIndex = 0;
            this._CB_GoldSound.Text = "Gold Coins";
            //
            // TB_GoldSound
            //
            this._TB_GoldSound.Location = new System.Drawing.Point(12, 198);
            this._TB_GoldSound.Name = "TB_GoldSound";
            this._TB_GoldSound.Size = new System.Drawing.Size(276, 20);
            this._TB_GoldSound.TabIndex = 1;
            this._TB_GoldSound.Text = "gold.wav";
            //
            // Button_Test2
            //
            this._Button_Test2.Location = new System.Drawing.Point(102, 96);
            this._Button_Test2.Name = "Button_Test2";
            this._Button_Test2.Size = new System.Drawing.Size(78, 18);
            this._Button_Test2.TabIndex = 2;
            this._Button_Test2.Text = "Test Sound";
            //
            // Button_Test3
            //
            this._Button_Test3.Location = new System.Drawing.Point(102, 138);
            this._Button_Test3.Name = "Button_Test3";
            this._Button_Test3.Size = new System.Drawing.Size(78, 18);
            this._Button_Test3.TabIndex = 2;
            this._Button_Test3.Text = "Test Sound";
            //
            // Button_Test0
            //
            this._Button_Test0.Location = new System.Drawing.Point(102, 12);
            this._Button_Test0.Name = "Button_Test0";
            this._Button_Test0.Size = new System.Drawing.Size(78, 18);
            this._Button_Test0.TabIndex = 2;
            this._Button_Test0.Text = "Test Sound";
            //
            // Button_Test4
            //
            this._Button_Test4.Location = new System.Drawing.Point(102, 180);
            this._Button_Test4.Name = "Button_Test4";
            this._Button_Test4.Size = new System.Drawing.Size(78, 18);
            this._Button_Test4.TabIndex = 2;
            this._Button_Test4.Text = "Test Sound";
            //
            // Button_Test5
            //
            this._Button_Test5.Location = new System.Drawing.Point(102, 222);
            this._Button_Test5.Name = "Button_Test5";
            this._Button_Test5.Size = new System.Drawing.Size(78, 18);
            this._Button_Test5.TabIndex = 2;
            this._Button_Test5.Text = "Test Sound";
            //
            // Button_Test1
            //
            this._Button_Test1.Location = new System.Drawing.Point(102, 54);
            this._Button_Test1.Name = "Button_Test1";
            this._Button_Test1.Size = new System.Drawing.Size(78, 18);
            this._Button_Test1.TabIndex = 2;
            this._Button_Test1.Text = "Test Sound";
            //
            // TB_SlingoSound
            //
            this._TB_SlingoSound.Location = new System.Drawing.Point(12, 282);
            this._TB_SlingoSound.Name = "TB_SlingoSound";
            this._TB_SlingoSound.Size = new System.Drawing.Size(276, 20);
            this._TB_SlingoSound.TabIndex = 1;
            this._TB_SlingoSound.Text = "slingo.wav";
            //
            // Button_Test6
            //
            this._Button_Test6.Location = new System.Drawing.Point(102, 264);
            this._Button_Test6.Name = "Button_Test6";
            this._Button_Test6.Size = new System.Drawing.Size(78, 18);
            this._Button_Test6.TabIndex = 2;
            this._Button_Test6.Text = "Test Sound";
            //
            // CB_SlingoSound
            //
            this._CB_SlingoSound.Checked = true;
            this._CB_SlingoSound.CheckState = System.Windows.Forms.CheckState.Checked;
            this._CB_SlingoSound.Location = new System.Drawing.Point(12, 264);
            this._CB_SlingoSound.Name = "CB_SlingoSound";
            this._CB_SlingoSound.Size = new System.Drawing.Size(84, 18);
            this._CB_SlingoSound.TabIndex = 0;
            this._CB_SlingoSound.Text = "Slingo";
            //
            // Button_Sound6
            //
            this._Button_Sound6.Location = new System.Drawing.Point(204, 264);
            this._Button_Sound6.Name = "Button_Sound6";
            this._Button_Sound6.Size = new System.Drawing.Size(78, 18);
            this._Button_Sound6.TabIndex = 2;
            this._Button_Sound6.Text = "Find File";
            //
            // GB_PictureValues
            //
            this._GB_PictureValues.ContextMenu = this._CM_EditBigPic;
            this._GB_PictureValues.Controls.Add(this._Label_Devil);
            this._GB_PictureValues.Controls.Add(this._PB_GamePics1);
            this._GB_PictureValues.Controls.Add(this._PB_GamePics5);
            this._GB_PictureValues.Controls.Add(this._PB_GamePics2);
            this._GB_PictureValues.Controls.Add(this._PB_GamePics6);
            this._GB_PictureValues.Controls.Add(this._PB_GamePics4);
            this._GB_PictureValues.Controls.Add(this._PB_GamePics3);
            this._GB_PictureValues.Controls.Add(this._Label_Cherub);
            this._GB_PictureValues.Controls.Add(this._Label_Super);
            this._GB_PictureValues.Controls.Add(this._Label_Joker);
            this._GB_PictureValues.Controls.Add(this._Label_Gold);
            this._GB_PictureValues.Controls.Add(this._Label_Free);
            this._GB_PictureValues.Location = new System.Drawing.Point(184, 0);
            this._GB_PictureValues.Name = "GB_PictureValues";
            this._GB_PictureValues.Size = new System.Drawing.Size(192, 306);
            this._GB_PictureValues.TabIndex = 35;
            this._GB_PictureValues.TabStop = false;
            //
            // CM_EditBigPic
            //
            this._CM_EditBigPic.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_ChangeBigPic, this.MI_LargeCherub, this._MenuItem5, this.MI_DefaultPics});
            //
            // MI_ChangeBigPic
            //
            this.MI_ChangeBigPic.Index = 0;
            this.MI_ChangeBigPic.Text = "Change Large Cherub Pic";
            //
            // MI_LargeCherub
            //
            this.MI_LargeCherub.Index = 1;
            this.MI_LargeCherub.Text = "Show Large Cherub Picture";
            //
            // MenuItem5
            //
            this._MenuItem5.Index = 2;
            this._MenuItem5.Text = "-";
            //
            // MI_DefaultPics
            //
            this.MI_DefaultPics.Index = 3;
            this.MI_DefaultPics.Text = "Reset all Pic's to Default";
            //
            // Label_Devil
            //
            this._Label_Devil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_Devil.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_Devil.Location = new System.Drawing.Point(44, 12);
            this._Label_Devil.Name = "Label_Devil";
            this._Label_Devil.Size = new System.Drawing.Size(144, 48);
            this._Label_Devil.TabIndex = 31;
            this._Label_Devil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Label_Cherub
            //
            this._Label_Cherub.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_Cherub.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_Cherub.Location = new System.Drawing.Point(44, 60);
            this._Label_Cherub.Name = "Label_Cherub";
            this._Label_Cherub.Size = new System.Drawing.Size(144, 48);
            this._Label_Cherub.TabIndex = 31;
            this._Label_Cherub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Label_Super
            //
            this._Label_Super.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_Super.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_Super.Location = new System.Drawing.Point(44, 108);
            this._Label_Super.Name = "Label_Super";
            this._Label_Super.Size = new System.Drawing.Size(144, 48);
            this._Label_Super.TabIndex = 31;
            this._Label_Super.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Label_Joker
            //
            this._Label_Joker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_Joker.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_Joker.Location = new System.Drawing.Point(44, 156);
            this._Label_Joker.Name = "Label_Joker";
            this._Label_Joker.Size = new System.Drawing.Size(144, 48);
            this._Label_Joker.TabIndex = 31;
            this._Label_Joker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Label_Gold
            //
            this._Label_Gold.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_Gold.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_Gold.Location = new System.Drawing.Point(44, 204);
            this._Label_Gold.Name = "Label_Gold";
            this._Label_Gold.Size = new System.Drawing.Size(144, 48);
            this._Label_Gold.TabIndex = 31;
            this._Label_Gold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // Label_Free
            //
            this._Label_Free.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._Label_Free.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this._Label_Free.Location = new System.Drawing.Point(44, 252);
            this._Label_Free.Name = "Label_Free";
            this._Label_Free.Size = new System.Drawing.Size(144, 48);
            this._Label_Free.TabIndex = 31;
            this._Label_Free.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            //
            // GB_FullSize
            //
            this._GB_FullSize.Location = new System.Drawing.Point(186, 0);
            this._GB_FullSize.Name = "GB_FullSize";
            this._GB_FullSize.Size = new System.Drawing.Size(197, 34);
            this._GB_FullSize.TabIndex = 37;
            this._GB_FullSize.TabStop = false;
            this._GB_FullSize.Text = "Full Size";
            this._GB_FullSize.Visible = false;
            //
            // PB_Default1
            //
            this._PB_Default1.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_Default1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_Default1.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default1.Image")));
            this._PB_Default1.Location = new System.Drawing.Point(486, 30);
            this._PB_Default1.Name = "PB_Default1";
            this._PB_Default1.Size = new System.Drawing.Size(36, 30);
            this._PB_Default1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_Default1.TabIndex = 30;
            this._PB_Default1.TabStop = false;
            //
            // PB_Default2
            //
            this._PB_Default2.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_Default2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_Default2.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default2.Image")));
            this._PB_Default2.Location = new System.Drawing.Point(486, 60);
            this._PB_Default2.Name = "PB_Default2";
            this._PB_Default2.Size = new System.Drawing.Size(36, 30);
            this._PB_Default2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_Default2.TabIndex = 30;
            this._PB_Default2.TabStop = false;
            //
            // PB_Default6
            //
            this._PB_Default6.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_Default6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_Default6.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default6.Image")));
            this._PB_Default6.Location = new System.Drawing.Point(486, 180);
            this._PB_Default6.Name = "PB_Default6";
            this._PB_Default6.Size = new System.Drawing.Size(36, 30);
            this._PB_Default6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_Default6.TabIndex = 30;
            this._PB_Default6.TabStop = false;
            //
            // PB_Default4
            //
            this._PB_Default4.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_Default4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_Default4.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default4.Image")));
            this._PB_Default4.Location = new System.Drawing.Point(486, 120);
            this._PB_Default4.Name = "PB_Default4";
            this._PB_Default4.Size = new System.Drawing.Size(36, 30);
            this._PB_Default4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_Default4.TabIndex = 30;
            this._PB_Default4.TabStop = false;
            //
            // PB_Default3
            //
            this._PB_Default3.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_Default3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_Default3.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default3.Image")));
            this._PB_Default3.Location = new System.Drawing.Point(486, 90);
            this._PB_Default3.Name = "PB_Default3";
            this._PB_Default3.Size = new System.Drawing.Size(36, 30);
            this._PB_Default3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_Default3.TabIndex = 30;
            this._PB_Default3.TabStop = false;
            //
            // PB_Default5
            //
            this._PB_Default5.BackColor = System.Drawing.Color.WhiteSmoke;
            this._PB_Default5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_Default5.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default5.Image")));
            this._PB_Default5.Location = new System.Drawing.Point(486, 150);
            this._PB_Default5.Name = "PB_Default5";
            this._PB_Default5.Size = new System.Drawing.Size(36, 30);
            this._PB_Default5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_Default5.TabIndex = 30;
            this._PB_Default5.TabStop = false;
            //
            // PB_Default0
            //
            this._PB_Default0.BackColor = System.Drawing.Color.White;
            this._PB_Default0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this._PB_Default0.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default0.Image")));
            this._PB_Default0.Location = new System.Drawing.Point(486, 0);
            this._PB_Default0.Name = "PB_Default0";
            this._PB_Default0.Size = new System.Drawing.Size(36, 30);
            this._PB_Default0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this._PB_Default0.TabIndex = 25;
            this._PB_Default0.TabStop = false;
            this._PB_Default0.Visible = false;
            //
            // Form1
            //
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.ClientSize = new System.Drawing.Size(582, 307);
            this.Controls.Add(this._GB_WindowSelect);
            this.Controls.Add(this._GB_PictureValues);
            this.Controls.Add(this._PB_CherubbeatsDevil);
            this.Controls.Add(this._TB_FreeSpins);
            this.Controls.Add(this._RichTextBox1);
            this.Controls.Add(this._TB_HostName);
            this.Controls.Add(this.Button_WTG);
            this.Controls.Add(this.Button_GoodLuck);
            this.Controls.Add(this.Button_TY4Hosting);
            this.Controls.Add(this._CardLabel15);
            this.Controls.Add(this._CardLabel10);
            this.Controls.Add(this._CardLabel5);
            this.Controls.Add(this._CardLabel1);
            this.Controls.Add(this._CardLabel6);
            this.Controls.Add(this._CardLabel11);
            this.Controls.Add(this._CardLabel16);
            this.Controls.Add(this._CardLabel2);
            this.Controls.Add(this._CardLabel7);
            this.Controls.Add(this._CardLabel12);
            this.Controls.Add(this._CardLabel17);
            this.Controls.Add(this._CardLabel3);
            this.Controls.Add(this._CardLabel8);
            this.Controls.Add(this._CardLabel13);
            this.Controls.Add(this._CardLabel4);
            this.Controls.Add(this._CardLabel9);
            this.Controls.Add(this._CardLabel14);
            this.Controls.Add(this._CardLabel19);
            this.Controls.Add(this._CardLabel22);
            this.Controls.Add(this._CardLabel20);
            this.Controls.Add(this._Lable_Spin2);
            this.Controls.Add(this._Lable_Spin4);
            this.Controls.Add(this._PictureBox2);
            this.Controls.Add(this._PictureBox4);
            this.Controls.Add(this.Button_GetSpins);
            this.Controls.Add(this._TB_Points);
            this.Controls.Add(this._Label2);
            this.Controls.Add(this._Label_Used);
            this.Controls.Add(this._Label_Default);
            this.Controls.Add(this._Label1);
            this.Controls.Add(this._Lable_Spin1);
            this.Controls.Add(this._Lable_Spin3);
            this.Controls.Add(this._Lable_Spin5);
            this.Controls.Add(this._PictureBox1);
            this.Controls.Add(this._PictureBox3);
            this.Controls.Add(this._PictureBox5);
            this.Controls.Add(this._GroupBox1);
            this.Controls.Add(this._CardLabel24);
            this.Controls.Add(this._CardLabel23);
            this.Controls.Add(this._CardLabel21);
            this.Controls.Add(this._CardLabel18);
            this.Controls.Add(this._GB_FullSize);
            this.Controls.Add(this._PB_Default1);
            this.Controls.Add(this._PB_Default2);
            this.Controls.Add(this._PB_Default6);
            this.Controls.Add(this._PB_Default4);
            this.Controls.Add(this._PB_Default3);
            this.Controls.Add(this._PB_Default5);
            this.Controls.Add(this._PB_Default0);
            this.Controls.Add(this._CardLabel25);
            this.Controls.Add(this.Button_Register);
            this.Controls.Add(this._Label_RoundNumber);
            this.Controls.Add(this._GB_SoundSettings);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MaximizeBox = false;
            this.Menu = this._MainMenu1;
            this.Name = "Form1";
            this.Text = "Mini Slingo Card";
            this._GB_WindowSelect.ResumeLayout(false);
            this._GB_SoundSettings.ResumeLayout(false);
            this._GB_PictureValues.ResumeLayout(false);
            this.ResumeLayout(false);
    ;
        }
        #endregion

        /// <summary>
        /// Short is the type DapiIsButtonActive takes; button 10 is the sound button.
        /// </summary>
        public enum tButtons : short {
            SoundButton = 10
        }

        /// <summary>
        /// The order matters. SetControlArray must come first because ResetCard and the loops below
        /// index the arrays. DapiStart must precede the final refresh click, which calls into dapi.
        /// LoadSettings needs the sound arrays already filled.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e) {
            // Put all the game controls into arrays to be able to work with them.
            SetControlArray();

            // Fills the help texts beside the small pictures.
            SetLabels();

            // Fill the card with the correct numbers.
            ResetCard();

            // Add the version number onto the title.
            this.Text += VersionNo;

            // Display the window select group box (pre dapiinit).
            _GB_WindowSelect.BringToFront();

            // Default path is the current folder.
            DefaultPath = Directory.GetCurrentDirectory();

            // Initialise Dapi as early as possible.
            string AppName = "MiniSlingoCard";
            // AppName is passed by ref because the import marshals it as a writable buffer.
            DapiStart(ref AppName);

            // Adds the card labels from the array to the form.
            for (int X = 1; X <= CardGrid.Length - 1; X++) {
                this.Controls.Add(CardGrid[X]);
                // Every card cell shares one handler, which reads the cell number back out of the
                // label's name.
                CardGrid[X].Click += LabelArray_Click;
            }

            // Load the custom pictures; if none are found or one fails to open, use the defaults.
            FileStream filestream = null;
            // Index i matches file MiniSlingoPic{i}.jpg to GamePics[i]: 0 is the large picture, 1
            // to 6 the small ones.
            Image LoadedImage;
            for (int i = 0; i <= 6; i++) {
                if (File.Exists(DefaultPath + "\\MiniSlingoPic" + i.ToString() + ".jpg")) {
                    try {
                        filestream = new FileStream(DefaultPath + "\\MiniSlingoPic" + i.ToString() + ".jpg", FileMode.Open, FileAccess.Read);
                        // A copy is kept: an image read from a stream needs that stream open while it is used.
                        using (Image SavedImage = Image.FromStream(filestream))
                            LoadedImage = new Bitmap(SavedImage);
                        // Closing after the copy frees the file, so GamePics_DoubleClick or
                        // MI_DefaultPics can later overwrite or delete it.
                        filestream.Close();
                        GamePics[i].Image = LoadedImage;
                        GamePics[i].SizeMode = PictureBoxSizeMode.StretchImage;
                    } catch (Exception) {
                        // filestream is still null if no picture file has been opened yet.
                        if (filestream != null) filestream.Close();
                        // Whether or not the user deletes the bad file, the default image is used
                        // this session.
                        if (MessageBox.Show("The custom picture for the " + InvalidPic(i) + " Is invalid" + "\r\n" + "Using default image instead" + "\r\n" + "\r\n" + "Would you like to delete the file?", "", MessageBoxButtons.YesNo) == DialogResult.Yes) File.Delete(DefaultPath + "\\MiniSlingoPic" + i.ToString() + ".jpg");
                        GamePics[i].Image = DefaultPictures[i].Image;
                        GamePics[i].SizeMode = DefaultPictures[i].SizeMode;
                    }
                } else {
                    GamePics[i].Image = DefaultPictures[i].Image;
                    GamePics[i].SizeMode = DefaultPictures[i].SizeMode;
                }
                _GB_PictureValues.Controls.Add(TestSound[i]);
                // Hooked for all seven boxes, including the large one at index 0.
                GamePics[i].DoubleClick += GamePics_DoubleClick;
            }

            for (int i = 0; i <= 6; i++) {
                // The find and test buttons go into the sound group. Their handlers take the sound
                // index from the button name, so the names must keep the
                // "Button_Sound"/"Button_Test" prefixes.
                _GB_SoundSettings.Controls.Add(FindFile[i]);
                FindFile[i].Click += FindFile_Click;
                _GB_SoundSettings.Controls.Add(TestSound[i]);
                TestSound[i].Click += TestSound_Click;
            }

            // The large picture stays behind the card until a cherub animation or a menu item
            // shows it.
            _PB_CherubbeatsDevil.SendToBack();

            // Load the settings file; with none (first start) show the full size window.
            if (File.Exists(DefaultPath + "\\MiniSlingoCard.hsf")) {
                LoadSettings();
            } else {
                // With no settings file the form is widened to the right edge of GB_FullSize, 186
                // + 197 = 383 pixels, so the pictures show.
                this.Size = new Size(_GB_FullSize.Location.X + _GB_FullSize.Width, this.Size.Height);
            }

            // Simulate pressing the refresh button (post dapi init).
            Button_dapiRefresh.PerformClick();
        }

        /// <summary>
        /// Names GamePics indexes for the error message in Load. Any other index returns null.
        /// </summary>
        private string InvalidPic(int PicNo) {
            switch (PicNo) {
                case 0: return "Large Cherub";
                case 1: return "Devil";
                case 2: return "Cherub";
                case 3: return "Super Joker";
                case 4: return "Joker";
                case 5: return "Gold Coins";
                case 6: return "Free Spins";
            }
            return null;
        }

        /// <summary>
        /// Maps the designer controls into the static and sound arrays. Index 0 of CardGrid,
        /// LabelSpins and PictureSpins is left null, and every loop over them starts at 1.
        /// </summary>
        public void SetControlArray() {
            CardGrid[1] = _CardLabel1;
            CardGrid[2] = _CardLabel2;
            CardGrid[3] = _CardLabel3;
            CardGrid[4] = _CardLabel4;
            CardGrid[5] = _CardLabel5;
            CardGrid[6] = _CardLabel6;
            CardGrid[7] = _CardLabel7;
            CardGrid[8] = _CardLabel8;
            CardGrid[9] = _CardLabel9;
            CardGrid[10] = _CardLabel10;
            CardGrid[11] = _CardLabel11;
            CardGrid[12] = _CardLabel12;
            CardGrid[13] = _CardLabel13;
            CardGrid[14] = _CardLabel14;
            CardGrid[15] = _CardLabel15;
            CardGrid[16] = _CardLabel16;
            CardGrid[17] = _CardLabel17;
            CardGrid[18] = _CardLabel18;
            CardGrid[19] = _CardLabel19;
            CardGrid[20] = _CardLabel20;
            CardGrid[21] = _CardLabel21;
            CardGrid[22] = _CardLabel22;
            CardGrid[23] = _CardLabel23;
            CardGrid[24] = _CardLabel24;
            CardGrid[25] = _CardLabel25;

            LabelSpins[1] = _Lable_Spin1;
            LabelSpins[2] = _Lable_Spin2;
            LabelSpins[3] = _Lable_Spin3;
            LabelSpins[4] = _Lable_Spin4;
            LabelSpins[5] = _Lable_Spin5;

            PictureSpins[1] = _PictureBox1;
            PictureSpins[2] = _PictureBox2;
            PictureSpins[3] = _PictureBox3;
            PictureSpins[4] = _PictureBox4;
            PictureSpins[5] = _PictureBox5;

            // Sound index order: devil, cherub, super joker, joker, gold, free, slingo.
            // DecodeSpins relies on indexes 0-5 matching its SomethingGood order.
            PlaySoundsYN[0] = _CB_DevilSound;
            PlaySoundsYN[1] = _CB_CherubSound;
            PlaySoundsYN[2] = _CB_SuperSound;
            PlaySoundsYN[3] = _CB_JokerSound;
            PlaySoundsYN[4] = _CB_GoldSound;
            PlaySoundsYN[5] = _CB_FreeSound;
            PlaySoundsYN[6] = _CB_SlingoSound;

            TB_Sounds[0] = _TB_DevilSound;
            TB_Sounds[1] = _TB_CherubSound;
            TB_Sounds[2] = _TB_SuperSound;
            TB_Sounds[3] = _TB_JokerSound;
            TB_Sounds[4] = _TB_GoldSound;
            TB_Sounds[5] = _TB_FreeSound;
            TB_Sounds[6] = _TB_SlingoSound;

            FindFile[0] = _Button_Sound0;
            FindFile[1] = _Button_Sound1;
            FindFile[2] = _Button_Sound2;
            FindFile[3] = _Button_Sound3;
            FindFile[4] = _Button_Sound4;
            FindFile[5] = _Button_Sound5;
            FindFile[6] = _Button_Sound6;

            TestSound[0] = _Button_Test0;
            TestSound[1] = _Button_Test1;
            TestSound[2] = _Button_Test2;
            TestSound[3] = _Button_Test3;
            TestSound[4] = _Button_Test4;
            TestSound[5] = _Button_Test5;
            TestSound[6] = _Button_Test6;

            // Slot 0 is the large picture box that also serves as the cherub overlay.
            GamePics[0] = _PB_CherubbeatsDevil;
            GamePics[1] = _PB_GamePics1;
            GamePics[2] = _PB_GamePics2;
            GamePics[3] = _PB_GamePics3;
            GamePics[4] = _PB_GamePics4;
            GamePics[5] = _PB_GamePics5;
            GamePics[6] = _PB_GamePics6;

            DefaultPictures[0] = _PB_Default0;
            DefaultPictures[1] = _PB_Default1;
            DefaultPictures[2] = _PB_Default2;
            DefaultPictures[3] = _PB_Default3;
            DefaultPictures[4] = _PB_Default4;
            DefaultPictures[5] = _PB_Default5;
            DefaultPictures[6] = _PB_Default6;
        }

        /// <summary>
        /// Releases the dapi session opened in Load.
        /// </summary>
        private void Form1_Closed(object eventSender, EventArgs eventArgs) {
            // Tidy up at exit.
            DapiStop();
        }

        /// <summary>
        /// Finds a top-level window whose class name equals Name, reads its title, and appends the
        /// login order to it. It does nothing if no window is found.
        /// </summary>
        private void NameWindow(string Name, int whichnumber) {
            int TitleLenght;
            int tWind;
            string lpString;
            tWind = FindWindow(ref Name, null);
            if (tWind > 0) {
                // The buffer gets one extra character for the terminating NUL that WM_GETTEXT
                // writes.
                TitleLenght = SendMessageByNum(tWind, WM_GETTEXTLENGTH, 0, 0);
                string BuffT = new string(' ', TitleLenght + 1);
                TitleLenght = SendMessageByString(tWind, WM_GETTEXT, TitleLenght + 1, ref BuffT);
                // _RichTextBox1 is a small scratch control used for text handling here, in
                // Register and in the settings methods.
                _RichTextBox1.Text = BuffT;
                // Cut off an earlier " |-| " label, so renaming again replaces it.
                TitleLenght = InStr(_RichTextBox1.Text, " |-| ");
                // For a title "T |-| 2nd Logged in - X", InStr finds " |-| " at position 2 and Mid
                // keeps "T", so the new label replaces the old one instead of stacking.
                if (TitleLenght > 0) _RichTextBox1.Text = Mid(_RichTextBox1.Text, 1, TitleLenght - 1);
                if (whichnumber == 1) {
                    lpString = _RichTextBox1.Text + " |-| 1st Logged in - " + Name;
                } else if (whichnumber == 2) {
                    lpString = _RichTextBox1.Text + " |-| 2nd Logged in - " + Name;
                } else if (whichnumber == 3) {
                    lpString = _RichTextBox1.Text + " |-| 3rd Logged in - " + Name;
                } else {
                    // Orders above 3 use "th"; for example, 4 gives "4th Logged in".
                    lpString = _RichTextBox1.Text + " |-| " + whichnumber.ToString() + "th Logged in - " + Name;
                }
                TitleLenght = SetWindowText(tWind, ref lpString);
            }
        }

        /// <summary>
        /// Reads the client window list, optionally renames those windows, then shows up to five
        /// names with ordinal prefixes and enables a radio button only for names that are present.
        /// </summary>
        private void Button_dapiRefresh_Click(object eventSender, EventArgs eventArgs) {
            string WindList = new string('\0', 32678);
            int X;
            // The string dapi returns replaces the 32678-character buffer.
            WindList = DapiGetVZWindowList(ref WindList, WindList.Length, 1000);
            // Renaming runs only when the box is checked and the list has more than 7 characters.
            // Both conditions are evaluated, since & does not short-circuit.
            if (CB_RenameWindows.Checked & WindList.Length > 7) {
                int t = 1;
                int t2 = 1;
                int whichno = 1;
                // The list is comma separated; entries are numbered from 1 in list order.
                while (t > 0 & WindList.Length > 0) {
                    // Trace for "A,B": t2=1, the comma is at 2, so the entry is Mid(1,1)="A"; then
                    // t2=3, no comma is found, X=4 and the entry is "B". t becomes 0 and the loop
                    // ends after the last entry.
                    t = InStr(t2, WindList, ",");
                    if (t > 0) {
                        X = t;
                    } else {
                        X = WindList.Length + 1;
                    }
                    NameWindow(Mid(WindList, t2, X - t2), whichno);
                    t2 = t + 1;
                    whichno = whichno + 1;
                }
            }

            // The same comma-separated entries that the renaming takes; the padding leaves a
            // missing entry empty.
            string[] Names = (WindList + ",,,,").Split(',');
            _TextBox11.Text = Names[0];
            _TextBox12.Text = Names[1];
            _TextBox13.Text = Names[2];
            _TextBox14.Text = Names[3];
            _TextBox15.Text = Names[4];

            // After each refresh, "Last Avatar In" is selected, which also calls
            // DapiSetVZWindow(0).
            RadioButton6.PerformClick();

            // Empty names leave their radio buttons disabled.
            string Buff;
            // An empty name leaves its radio button disabled. A present name gets its login-order
            // prefix, and the nth box matches DapiSetVZWindow(n).
            if (_TextBox11.Text == "") {
                RadioButton1.Enabled = false;
            } else {
                RadioButton1.Enabled = true;
                Buff = _TextBox11.Text;
                _TextBox11.Text = "1st in - ";
                _TextBox11.AppendText(Buff);
            }

            if (_TextBox12.Text == "") {
                RadioButton2.Enabled = false;
            } else {
                RadioButton2.Enabled = true;
                Buff = _TextBox12.Text;
                _TextBox12.Text = "2nd in - ";
                _TextBox12.AppendText(Buff);
            }

            if (_TextBox13.Text == "") {
                RadioButton3.Enabled = false;
            } else {
                RadioButton3.Enabled = true;
                Buff = _TextBox13.Text;
                _TextBox13.Text = "3rd in - ";
                _TextBox13.AppendText(Buff);
            }

            if (_TextBox14.Text == "") {
                RadioButton4.Enabled = false;
            } else {
                RadioButton4.Enabled = true;
                Buff = _TextBox14.Text;
                _TextBox14.Text = "4th in - ";
                _TextBox14.AppendText(Buff);
            }

            if (_TextBox15.Text == "") {
                RadioButton5.Enabled = false;
            } else {
                RadioButton5.Enabled = true;
                Buff = _TextBox15.Text;
                _TextBox15.Text = "5th in - ";
                _TextBox15.AppendText(Buff);
            }
        }

        /// <summary>
        /// Each radio button passes its list position, so it targets the window named in the text
        /// box beside it.
        /// </summary>
        private void RadioButton1_Click(object eventSender, EventArgs eventArgs) {
            DapiSetVZWindow(1);
        }
        private void RadioButton2_Click(object eventSender, EventArgs eventArgs) {
            DapiSetVZWindow(2);
        }
        private void RadioButton3_Click(object eventSender, EventArgs eventArgs) {
            DapiSetVZWindow(3);
        }
        private void RadioButton4_Click(object eventSender, EventArgs eventArgs) {
            DapiSetVZWindow(4);
        }
        private void RadioButton5_Click(object eventSender, EventArgs eventArgs) {
            DapiSetVZWindow(5);
        }
        /// <summary>
        /// 0 targets whichever avatar logged in last, matching the button's text.
        /// </summary>
        private void RadioButton6_Click(object eventSender, EventArgs eventArgs) {
            DapiSetVZWindow(0);
        }

        // Shortcut buttons: each stays disabled for at least 300 ms from the start of the send.
        private void Button_WTG_Click(object sender, EventArgs e) {
            // The button is disabled before the send. When the sound button is inactive, nothing
            // is sent and the button is re-enabled at once.
            Button_WTG.Enabled = false;
            if (DapiIsButtonActive((short)tButtons.SoundButton)) {
                StartTime = DateTime.Now;
                DapiSpeak("WTG ´", 5000);
                EndTime = DateTime.Now;
                TimeSpan timeSpan = EndTime.Subtract(StartTime);
                // The wait busy-loops on the UI thread without sleeping, so the form does not
                // repaint until it ends.
                while (timeSpan.TotalMilliseconds < 300) {
                    EndTime = DateTime.Now;
                    timeSpan = EndTime.Subtract(StartTime);
                }
            }
            Button_WTG.Enabled = true;
        }

        private void Button_GoodLuck_Click(object sender, EventArgs e) {
            Button_GoodLuck.Enabled = false;
            if (DapiIsButtonActive((short)tButtons.SoundButton)) {
                StartTime1 = DateTime.Now;
                DapiSpeak("Good Luck Everyone ´", 5000);
                EndTime1 = DateTime.Now;
                TimeSpan timeSpan = EndTime1.Subtract(StartTime1);
                while (timeSpan.TotalMilliseconds < 300) {
                    EndTime1 = DateTime.Now;
                    timeSpan = EndTime1.Subtract(StartTime1);
                }
            }
            Button_GoodLuck.Enabled = true;
        }

        private void Button_TY4Hosting_Click(object sender, EventArgs e) {
            Button_TY4Hosting.Enabled = false;
            // The host name comes from Register. Without it, only an error box appears.
            if (_TB_HostName.Text != "") {
                StartTime2 = DateTime.Now;
                // Spoken naming the host with the sound button active, otherwise ESPed to the host.
                if (DapiIsButtonActive((short)tButtons.SoundButton)) {
                    DapiSpeak("Thank you for hosting " + _TB_HostName.Text + "·", 5000);
                } else {
                    string Avatar = _TB_HostName.Text;
                    DapiESP(ref Avatar, "Thank you for hosting ·", 5000);
                }
                EndTime2 = DateTime.Now;
                TimeSpan timeSpan = EndTime2.Subtract(StartTime2);
                while (timeSpan.TotalMilliseconds < 300) {
                    EndTime2 = DateTime.Now;
                    timeSpan = EndTime2.Subtract(StartTime2);
                }
            } else {
                MessageBox.Show("Error, No Host Name");
            }
            Button_TY4Hosting.Enabled = true;
        }

        /// <summary>
        /// Hides the window-select panel, which until then covers the card.
        /// </summary>
        private void Button_GoToGameCard_Click(object sender, EventArgs e) {
            _GB_WindowSelect.SendToBack();
            _GB_WindowSelect.Enabled = false;
            _GB_WindowSelect.Visible = false;
        }

        private void MI_Exit_Click(object sender, EventArgs e) {
            this.Close();
        }

        /// <summary>
        /// Toggles both the menu check and TopMost, then saves so the choice survives a restart.
        /// </summary>
        private void MI_AlwaysOnTop_Click(object sender, EventArgs e) {
            if (!MI_AlwaysOnTop.Checked) {
                MI_AlwaysOnTop.Checked = true;
                this.TopMost = true;
            } else {
                MI_AlwaysOnTop.Checked = false;
                this.TopMost = false;
            }
            SaveSettings();
        }

        private void MI_ViewWindowSelect_Click(object sender, EventArgs e) {
            _GB_WindowSelect.BringToFront();
            _GB_WindowSelect.Enabled = true;
            _GB_WindowSelect.Visible = true;
        }

        /// <summary>
        /// 12 lines means every line is complete: 5 rows, 5 columns and 2 diagonals. Rounds 13-20
        /// get the amounts listed; any other round, including 0-12 and above 20, gets 11000. Round
        /// 15 gives 8500.
        /// </summary>
        private int AddFullCard(int Slingos) {
            // Only a full card of 12 lines earns a bonus, falling by round.
            if (Slingos == 12) {
                switch (RoundNumber) {
                    case 13: return 10000;
                    case 14: return 9000;
                    case 15: return 8500;
                    case 16: return 8000;
                    case 17: return 7500;
                    case 18: return 7000;
                    case 19: return 6500;
                    case 20: return 6000;
                    default: return 11000;
                }
            } else {
                return 0;
            }
        }

        /// <summary>
        /// Only a Yes answer clears the card, the spins and the scores.
        /// </summary>
        private void MI_Reset_Click(object sender, EventArgs e) {
            if (MessageBox.Show("Are you sure you want to reset ?", "", MessageBoxButtons.YesNo) == DialogResult.Yes) {
                ResetCard();
            }
        }

        /// <summary>
        /// Returns to the pre-register state: host cleared, Get Spins disabled, Register shown in
        /// front of the round label at the same spot, JackpotCode and SuperJoker cleared, and both
        /// score boxes set to "0".
        /// </summary>
        private void ResetCard() {
            // Clear card and spins.
            _TB_HostName.Clear();
            Button_GetSpins.Enabled = false;
            Button_Register.Enabled = true;
            Button_Register.Visible = true;
            _Label_RoundNumber.SendToBack();
            JackpotCode = "";
            SuperJoker = 0;
            _TB_FreeSpins.Text = "0";
            _TB_Points.Text = "0";

            for (int i = 1; i <= 25; i++) {
                CardGrid[i].Text = "";
                // Unmarked cells use Label_Default's colours; marked cells swap them, taking
                // Label_Default.ForeColor as back colour and its white back colour as text.
                CardGrid[i].ForeColor = _Label_Default.ForeColor;
                CardGrid[i].BackColor = _Label_Default.BackColor;
            }
            for (int i = 1; i <= 5; i++) {
                LabelSpins[i].Text = "";
                // Sending the picture back lets the empty label show through.
                PictureSpins[i].SendToBack();
                LabelSpins[i].ForeColor = _Label_Default.ForeColor;
                LabelSpins[i].BackColor = _Label_Default.BackColor;
            }
        }

        /// <summary>
        /// Counts complete lines by back colour, up to 12. It recolours blue jackpot cells for the
        /// duration and restores them, so callers can compare counts before and after a mark.
        /// </summary>
        private int CountSlingos() {
            int TotalSlingos = 0;
            // A marked cell's back colour is the default label's fore colour.
            Color Marked = _Label_Default.ForeColor;
            // Blue (jackpot) cells count as marked while the lines are counted.
            for (int i = 1; i <= 25; i++) {
                if (CardGrid[i].BackColor.Equals(Color.Blue)) CardGrid[i].BackColor = _Label_Default.ForeColor;
            }
            // Rows: cells 1+5i to 5+5i.
            for (int i = 0; i <= 4; i++) {
                // By the designer locations, each group of five consecutive cells is one on-screen
                // column, the group that spin slot i+1 covers.
                if (CardGrid[1 + i * 5].BackColor.Equals(Marked) && CardGrid[2 + i * 5].BackColor.Equals(Marked) && CardGrid[3 + i * 5].BackColor.Equals(Marked) && CardGrid[4 + i * 5].BackColor.Equals(Marked) && CardGrid[5 + i * 5].BackColor.Equals(Marked)) {
                    TotalSlingos += 1;
                }
            }
            // Columns: cells i, i+5, i+10, i+15 and i+20.
            for (int i = 1; i <= 5; i++) {
                // Cells i, i+5, i+10, i+15 and i+20 share a vertical position, so each set is one
                // on-screen row.
                if (CardGrid[i].BackColor.Equals(Marked) && CardGrid[i + 5].BackColor.Equals(Marked) && CardGrid[i + 10].BackColor.Equals(Marked) && CardGrid[i + 15].BackColor.Equals(Marked) && CardGrid[i + 20].BackColor.Equals(Marked)) {
                    TotalSlingos += 1;
                }
            }
            // Cells 1, 7, 13, 19 and 25 run from top-left to bottom-right.
            if (CardGrid[1].BackColor.Equals(Marked) && CardGrid[7].BackColor.Equals(Marked) && CardGrid[13].BackColor.Equals(Marked) && CardGrid[19].BackColor.Equals(Marked) && CardGrid[25].BackColor.Equals(Marked)) {
                TotalSlingos += 1;
            }
            // Cells 5, 9, 13, 17 and 21 run from bottom-left to top-right.
            if (CardGrid[5].BackColor.Equals(Marked) && CardGrid[9].BackColor.Equals(Marked) && CardGrid[13].BackColor.Equals(Marked) && CardGrid[17].BackColor.Equals(Marked) && CardGrid[21].BackColor.Equals(Marked)) {
                TotalSlingos += 1;
            }

            // Marked jackpot cells turn blue again.
            for (int i = 1; i <= 25; i++) {
                // Only cells that are marked and flagged '1' in JackpotCode turn blue; unmarked
                // jackpot cells keep their dark gray.
                if (CardGrid[i].BackColor.Equals(_Label_Default.ForeColor) && Mid(JackpotCode, i, 1) == "1") CardGrid[i].BackColor = Color.Blue;
            }

            return TotalSlingos;
        }

        /// <summary>
        /// Marks a cell when a super joker is pending, or when the cell's column spin matches its
        /// number or is a joker. Each mark sends "SlingoGrid:n" to the host and scores 200 points,
        /// plus 1000 per new line and any full-card bonus.
        /// </summary>
        private void LabelArray_Click(object sender, EventArgs e) {
            if (LabelClicked == false) {
                LabelClicked = true;

                int PutPoints;
                int SlingosBefore;
                // "CardLabel" has 9 characters, so Mid from 10 yields the number; "CardLabel17"
                // gives 17.
                int LabelNumber = CInt(Mid(((Control)sender).Name, 10));
                int SlingoBonus;
                int SpinValue;
                PutPoints = CInt(_TB_Points.Text);
                // Only a default (white) or jackpot (dark gray) cell can be marked.
                if (CardGrid[LabelNumber].BackColor.Equals(_Label_Default.BackColor) || CardGrid[LabelNumber].BackColor.Equals(Color.DarkGray)) {
                    // Cells are empty until a card is registered, so clicks before then do
                    // nothing.
                    if (CardGrid[LabelNumber].Text == "") {
                    } else if (SuperJoker > 0) {
                        string Avatar = _TB_HostName.Text;
                        DapiESP(ref Avatar, "SlingoGrid:" + LabelNumber.ToString(), 5000);
                        PutPoints += 200;
                        // Counting before the colour change lets the difference afterwards give
                        // the number of new lines.
                        SlingosBefore = CountSlingos();
                        // A dark gray jackpot cell turns blue when marked; any other cell takes
                        // the swapped default colours.
                        if (CardGrid[LabelNumber].BackColor.Equals(Color.DarkGray)) {
                            CardGrid[LabelNumber].ForeColor = _Label_Default.BackColor;
                            CardGrid[LabelNumber].BackColor = Color.Blue;
                        } else {
                            CardGrid[LabelNumber].ForeColor = _Label_Default.BackColor;
                            CardGrid[LabelNumber].BackColor = _Label_Default.ForeColor;
                        }
                        LabelSpins[SuperJoker].ForeColor = _Label_Used.ForeColor;
                        LabelSpins[SuperJoker].BackColor = _Label_Used.BackColor;
                        LabelSpins[SuperJoker].BringToFront();
                        // Cleared so the next click falls back to the column rule.
                        SuperJoker = 0;
                        SlingoBonus = CountSlingos() - SlingosBefore;
                        if (SlingoBonus > 0) {
                            if (MI_PlaySounds.Checked & _CB_SlingoSound.Checked) {
                                PlayWav(TB_Sounds[6].Text);
                            }
                        }
                        // Trace with 11 lines before the click and a 12th completed in round 14:
                        // 200 + 1 x 1000 + AddFullCard(12) = 9000, so 10200 points are added.
                        PutPoints += SlingoBonus * 1000;
                        PutPoints += AddFullCard(SlingoBonus + SlingosBefore);
                        _TB_Points.Text = PutPoints.ToString();
                    } else {
                        // The cell's group of five picks its spin slot; cell 13 uses slot 3.
                        if (LabelNumber < 6) {
                            SpinValue = 1;
                        } else if (LabelNumber < 11) {
                            SpinValue = 2;
                        } else if (LabelNumber < 16) {
                            SpinValue = 3;
                        } else if (LabelNumber < 21) {
                            SpinValue = 4;
                        } else {
                            SpinValue = 5;
                        }
                        // Only a slot still in default colours can be spent; each slot marks at
                        // most one cell.
                        if (LabelSpins[SpinValue].BackColor.Equals(_Label_Default.BackColor) == true) {
                            // A "J" slot fills any cell in its column. A super joker's "S" never
                            // reaches here because the branch above handles it.
                            if (CardGrid[LabelNumber].Text == LabelSpins[SpinValue].Text | LabelSpins[SpinValue].Text == "J") {
                                SlingosBefore = CountSlingos();
                                if (CardGrid[LabelNumber].BackColor.Equals(Color.DarkGray)) {
                                    CardGrid[LabelNumber].ForeColor = _Label_Default.BackColor;
                                    CardGrid[LabelNumber].BackColor = Color.Blue;
                                } else {
                                    CardGrid[LabelNumber].ForeColor = _Label_Default.BackColor;
                                    CardGrid[LabelNumber].BackColor = _Label_Default.ForeColor;
                                }
                                LabelSpins[SpinValue].ForeColor = _Label_Used.ForeColor;
                                LabelSpins[SpinValue].BackColor = _Label_Used.BackColor;
                                LabelSpins[SpinValue].BringToFront();

                                string Avatar = _TB_HostName.Text;
                                DapiESP(ref Avatar, "SlingoGrid:" + LabelNumber.ToString(), 5000);
                                PutPoints += 200;
                                SlingoBonus = CountSlingos() - SlingosBefore;
                                if (SlingoBonus > 0) {
                                    if (MI_PlaySounds.Checked & _CB_SlingoSound.Checked) {
                                        PlayWav(TB_Sounds[6].Text);
                                    }
                                }
                                // Adds the same amounts as the super joker branch, in a different
                                // order.
                                PutPoints += AddFullCard(SlingoBonus + SlingosBefore);
                                PutPoints += SlingoBonus * 1000;
                                _TB_Points.Text = PutPoints.ToString();
                            }
                        }
                    }
                }
                // Released at the end whatever the outcome, so the next click is handled.
                LabelClicked = false;
            }
        }

        /// <summary>
        /// Finds the host's latest card line in the chat, checks that its code is exactly 25
        /// characters, takes the host name from the start of that line, fills the card, and ESPs a
        /// confirmation to the host.
        /// </summary>
        private void Button_Register_Click(object sender, EventArgs e) {
            int SearchBegin;
            // The whole form is disabled during the read so no other handler runs until the parse
            // finishes.
            this.Enabled = false;
            _RichTextBox1.Clear();
            string Buffer = new string('\0', 32678);
            _RichTextBox1.Text = DapiGetText(ref Buffer, Buffer.Length, 5000);
            SearchBegin = 0;
            int FoundAt = 1;
            int EndHostHeader;
            // 25 is the length of ": Todays Slingo Card is |" and 32 that of ": The Slingo Card
            // for Today is |", so SearchBegin + HostHeaderLength is the first code character.
            int HostHeaderLength = 25;
            // Take the host's latest card line of either form.
            while (FoundAt > 0) {
                // Each hit restarts the search just past itself, so SearchBegin ends at the last
                // occurrence.
                FoundAt = InStr(SearchBegin + 1, _RichTextBox1.Text, ": Todays Slingo Card is |");
                if (FoundAt > 0) SearchBegin = FoundAt;
            }
            FoundAt = 1;
            while (FoundAt > 0) {
                // Searched only after the last older-form line, so the newer form wins when it
                // comes later or when no older line exists.
                FoundAt = InStr(SearchBegin + 1, _RichTextBox1.Text, ": The Slingo Card for Today is |");
                if (FoundAt > 0) {
                    SearchBegin = FoundAt;
                    HostHeaderLength = 32;
                }
            }
            if (SearchBegin > 0) {
                FoundAt = InStr(SearchBegin + HostHeaderLength, _RichTextBox1.Text, "|");
                // The code must be exactly 25 characters: a header at 100 with length 25 needs the
                // closing bar at 150. Otherwise nothing happens and the form is re-enabled.
                if ((FoundAt - SearchBegin) == (HostHeaderLength + 25)) {
                    // The host name is the text between the previous line break and the header's
                    // colon. With no earlier line break, InStrRev gives 0 and the name starts at
                    // character 1.
                    EndHostHeader = InStrRev(_RichTextBox1.Text, "\n", SearchBegin);
                    _TB_HostName.Text = Mid(_RichTextBox1.Text, EndHostHeader + 1, SearchBegin - EndHostHeader - 1);
                    string Avatar = _TB_HostName.Text;
                    string txt;
                    if (HostHeaderLength == 25) {
                        ShowCard(Mid(_RichTextBox1.Text, SearchBegin + HostHeaderLength, FoundAt - SearchBegin - HostHeaderLength));
                        txt = "** Slingo Initialized **";
                    } else {
                        ShowCardNew(Mid(_RichTextBox1.Text, SearchBegin + HostHeaderLength, FoundAt - SearchBegin - HostHeaderLength));
                        txt = "** Slingo Card Initialized **";
                    }
                    DapiESP(ref Avatar, txt, 5000);
                    // Swaps Register for Get Spins; the round label stays at "Round 0" until spins
                    // arrive.
                    Button_Register.Enabled = false;
                    Button_GetSpins.Enabled = true;
                    Button_Register.SendToBack();
                    Button_Register.Visible = false;
                    _Label_RoundNumber.Text = "Round 0";
                }
            } else {
                MessageBox.Show("Error - No Host Found");
            }
            this.Enabled = true;
        }

        /// <summary>
        /// Older card form: each of the 25 characters becomes the number (character code - 50).
        /// JackpotCode is left empty, so no cell is a jackpot cell.
        /// </summary>
        private void ShowCard(string CardCode) {
            int i;
            int temp;

            // Every '-' in the code is read as '|' before decoding.
            CardCode = Replace(CardCode, "-", "|");
            JackpotCode = "";

            for (i = 1; i <= 25; i++) {
                // Trace: a character with code 65 shows as 15.
                temp = Asc(Mid(CardCode, i, 1)) - 50;
                CardGrid[i].Text = temp.ToString();
            }
        }

        /// <summary>
        /// Newer card form: codes above 100 mark jackpot cells and lose 100, all others lose 50,
        /// and group j adds 15 x j. In group 2 (cells 11-15), code 110 shows 40 as a jackpot cell
        /// and code 60 shows 40 as a normal one.
        /// </summary>
        private void ShowCardNew(string CardCode) {
            int i;
            int j;
            int temp;

            CardCode = Replace(CardCode, "-", "|");
            JackpotCode = "";

            // Row by row, so JackpotCode holds one character per cell in cell order.
            for (j = 0; j <= 4; j++) {
                for (i = 1; i <= 5; i++) {
                    temp = Asc(Mid(CardCode, i + (j * 5), 1));
                    if (temp > 100) {
                        temp -= 100;
                        JackpotCode += "1";
                    } else {
                        temp -= 50;
                        JackpotCode += "0";
                    }
                    CardGrid[i + (j * 5)].Text = (temp + (15 * j)).ToString();
                }
            }
            // All cells get black text; jackpot cells start dark gray until marked.
            for (i = 1; i <= 25; i++) {
                CardGrid[i].ForeColor = Color.Black;
                if (Mid(JackpotCode, i, 1) == "1") {
                    CardGrid[i].BackColor = Color.DarkGray;
                }
            }
        }

        /// <summary>
        /// Picks the host's latest spin line from the chat. The newer "SlingoSpin|" form goes to
        /// SpinsNew, and the older "SlingoSpins|" form goes to SpinsOld.
        /// </summary>
        private void Button_GetSpins_Click(object sender, EventArgs e) {
            int p1;
            int p2;

            this.Enabled = false;
            // Stays true only when just the older plural form is found, which sends the line to
            // SpinsOld.
            bool gotnewcards = true;
            string Buffer = new string('\0', 32678);
            string grabbedtext = DapiGetText(ref Buffer, Buffer.Length, 5000);

            p1 = 0;
            p2 = 1;
            while (p2 > 0) {
                // The pattern includes the line break and the host name, so only lines ESPed by
                // the registered host match. p1 ends at the last match.
                p2 = InStr(p1 + 1, grabbedtext, "\r\n" + "ESP from " + _TB_HostName.Text + ": SlingoSpins|");
                if (p2 > 0) p1 = p2;
            }
            p2 = 1;
            while (p2 > 0) {
                // The bar right after "SlingoSpin" keeps this from matching the plural form. The
                // search starts past the last plural line, so a later singular line wins.
                p2 = InStr(p1 + 1, grabbedtext, "\r\n" + "ESP from " + _TB_HostName.Text + ": SlingoSpin|");
                if (p2 > 0) {
                    p1 = p2;
                    gotnewcards = false;
                }
            }
            if (p1 > 0) {
                if (gotnewcards == true) {
                    SpinsOld(p1, grabbedtext);
                } else {
                    SpinsNew(p1, grabbedtext);
                }
            } else {
                MessageBox.Show("Error - NoSpins Found");
            }
            this.Enabled = true;
        }

        /// <summary>
        /// Older spin lines. A 5-character code of "00000" gives the full view. A 6-character code
        /// needs a new round or a confirmation, plus a later timer message from the host. A
        /// 7-character code is worked out straight away. Any other length is ignored.
        /// </summary>
        private void SpinsOld(int p1, string grabbedtext) {
            int p2;
            int p3;
            // p2 becomes the first code character after the bar, p1 the bar closing the code, and
            // p3 the end of the line.
            p2 = InStr(p1, grabbedtext, "|");
            p2 = p2 + 1;
            p1 = InStr(p2, grabbedtext, "|");

            p3 = InStr(p2, grabbedtext, "\r\n");
            if (p1 - p2 == 5) {
                if (Mid(grabbedtext, p2, 5) == "00000") {
                    WorkOutSpinsFull(Mid(grabbedtext, p2, p3 - p2));
                }
            } else if (p1 - p2 == 6) {
                int p4, p5;
                // p4 is the last bar on the line and p5 the one before it; the round number lies
                // between them.
                p4 = InStrRev(grabbedtext, "|", p3);
                p5 = InStrRev(grabbedtext, "|", p4 - 1);
                p1 = CInt(Mid(grabbedtext, p5 + 1, p4 - p5 - 1));
                if (_Label_RoundNumber.Text == ("Round " + p1.ToString())) {
                    if (MessageBox.Show("It is still the same round, Are you sure you want to re-spin ?" + "\r\n" +
                                        "(This will not affect any grids already sent to hoster)", "", MessageBoxButtons.YesNo) == DialogResult.No) {
                        return;
                    }
                }
                // The host's "Timer Started for Round n" line must appear after this spin line's
                // round field; an earlier timer line does not count.
                if (InStr(p5, grabbedtext, "\r\n" + _TB_HostName.Text + ": ** Timer Started for Round " + p1.ToString() + " - Get Your Spins Now **" + "\r\n") > 0) {
                    WorkOutSpins(Mid(grabbedtext, p2, p3 - p2), "");
                } else {
                    MessageBox.Show("Timer Hasn't started yet");
                }
            } else if (p1 - p2 == 7) {
                WorkOutSpins(Mid(grabbedtext, p2, p3 - p2), "");
            }
        }

        /// <summary>
        /// SpinCode is "code|filled|free|round|points". It settles the round's cost, ESPs the
        /// status, applies the filled flags, writes the free-spin and points boxes, then decodes
        /// the spins. OldCode, when given, replaces the first six characters as the spin code.
        /// </summary>
        private void WorkOutSpins(string SpinCode, string OldCode) {
            int sh1, sh2, sh3, sh4;
            int Points;
            int PseudoFreeSpin;
            string Avatar = _TB_HostName.Text;
            string txt;
            sh1 = InStr(SpinCode, "|");
            sh2 = InStr(sh1 + 1, SpinCode, "|");
            sh3 = InStr(sh2 + 1, SpinCode, "|");
            sh4 = InStr(sh3 + 1, SpinCode, "|");
            PseudoFreeSpin = CInt(Mid(SpinCode, sh2 + 1, sh3 - sh2 - 1));
            RoundNumber = CInt(Mid(SpinCode, sh3 + 1, sh4 - sh3 - 1));
            Points = CInt(Mid(SpinCode, sh4 + 1));
            // Trace for free 2, round 18, points 5000: 18 is not below 17, and 18 + 2 = 20 is not
            // above 20, so the player is asked. Declining gives 5000 - 1000 = 4000.
            if (RoundNumber < 17) {
                txt = "Slingo|Spin Taken";
            } else if (RoundNumber + PseudoFreeSpin > 20) {
                txt = "Slingo|FreeSpin Used";
                PseudoFreeSpin -= 1;
            } else if (PseudoFreeSpin == 1) {
                if (MessageBox.Show("You Currently have 1 FreeSpin" + "\r\n" +
                                    "Do you wish to use it for this round ?", "", MessageBoxButtons.YesNo) == DialogResult.Yes) {
                    txt = "Slingo|FreeSpin Used";
                    PseudoFreeSpin -= 1;
                } else {
                    txt = "Slingo|Paid For Round";
                    Points = Points - RoundPaid(RoundNumber);
                }
            } else if (PseudoFreeSpin > 0) {
                if (MessageBox.Show("You Currently have " + PseudoFreeSpin.ToString() + " FreeSpins" + "\r\n" +
                                    "Do you wish to use one for this round ?", "", MessageBoxButtons.YesNo) == DialogResult.Yes) {
                    txt = "Slingo|FreeSpin Used";
                    PseudoFreeSpin -= 1;
                } else {
                    txt = "Slingo|Paid For Round";
                    Points = Points - RoundPaid(RoundNumber);
                }
            } else {
                txt = "Slingo|Paid For Round";
                Points = Points - RoundPaid(RoundNumber);
            }
            DapiESP(ref Avatar, txt, 5000);
            // The 25-character filled field overwrites every cell's colour with the host's view.
            SetFilled(Mid(SpinCode, sh1 + 1, sh2 - sh1 - 1));
            // Written before DecodeSpins, which reads both boxes back and adds this spin's gold,
            // free spins and joker bonus.
            _TB_FreeSpins.Text = PseudoFreeSpin.ToString();
            _TB_Points.Text = Points.ToString();
            if (OldCode == "") {
                // DecodeSpins needs six characters: an offset character and then one per slot.
                DecodeSpins(Mid(SpinCode, 1, 6));
            } else {
                DecodeSpins(OldCode);
            }
            _Label_RoundNumber.Text = "Round " + RoundNumber.ToString();
        }

        /// <summary>
        /// Newer spin lines: checks the round, maps the same punctuation as DecodeSpins, then
        /// splits the code into a six-character JokerCode, one offset character and the remaining
        /// CardFixed, which must equal CheckHost's form of the host name before WorkOutSpins runs.
        /// </summary>
        private void SpinsNew(int p1, string grabbedtext) {
            int p2;
            int p3;
            bool gotjunk = false;
            string Ret;
            int endspins;
            int encryptnumber;
            string SpinsCode;
            string CardFixed = "";
            string JokerCode = "";
            p2 = InStr(p1, grabbedtext, "|");
            p2 = p2 + 1;
            p1 = InStr(p2, grabbedtext, "|");

            endspins = InStr(p2, grabbedtext, "\r\n");
            SpinsCode = Mid(grabbedtext, p2, p1 - p2);
            // "00000" goes to the full view without any round or host checks.
            if (SpinsCode == "00000") {
                WorkOutSpinsFull(Mid(grabbedtext, p2, endspins - p2));
                return;
            }
            gotjunk = false;
            p3 = InStrRev(grabbedtext, "|", endspins);
            // The round field sits between the last two bars of the line, as in SpinsOld.
            string SlingoSpins = Mid(grabbedtext, InStrRev(grabbedtext, "|", (p3 - 1)) + 1, p3 - InStrRev(grabbedtext, "|", (p3 - 1)) - 1);
            p1 = CInt(SlingoSpins);
            if (_Label_RoundNumber.Text == ("Round " + p1.ToString())) {
                if (MessageBox.Show("It is still the same round, Are you sure you want to re-spin ?" + "\r\n" +
                                    "(This will not affect any grids already sent to hoster)", "", MessageBoxButtons.YesNo) == DialogResult.No) {
                    return;
                }
            }

            SpinsCode = Replace(SpinsCode, "!", "°");
            SpinsCode = Replace(SpinsCode, "+", "±");
            SpinsCode = Replace(SpinsCode, "#", "²");
            SpinsCode = Replace(SpinsCode, "$", "³");
            SpinsCode = Replace(SpinsCode, "%", "´");
            SpinsCode = Replace(SpinsCode, "&", "µ");
            SpinsCode = Replace(SpinsCode, "'", "¶");
            SpinsCode = Replace(SpinsCode, "(", "·");
            SpinsCode = Replace(SpinsCode, ")", "¸");
            SpinsCode = Replace(SpinsCode, "*", "¹");
            SpinsCode = Replace(SpinsCode, "-", "|");

            // The cut points are spaced by (length - 7) / 7. For a 28-character code the spacing
            // is 3, so PinOne to PinSix are 4, 7, 10, 13, 16 and 19; Convert.ToInt32 rounds any
            // half to even.
            decimal BobbyPin = (decimal)((SpinsCode.Length - 7) / 7.0);
            int PinOne = Convert.ToInt32(BobbyPin + 1);
            int PinTwo = Convert.ToInt32((BobbyPin * 2) + 1);
            int PinThree = Convert.ToInt32((BobbyPin * 3) + 1);
            int PinFour = Convert.ToInt32((BobbyPin * 4) + 1);
            int PinFive = Convert.ToInt32((BobbyPin * 5) + 1);
            int PinSix = Convert.ToInt32((BobbyPin * 6) + 1);

            // For the 28-character case, JokerCode takes characters 16, 4, 8, 12, 25 and 21, and
            // encryptnumber comes from character 17 minus 5.
            JokerCode = Mid(SpinsCode, PinFour + 3, 1);
            JokerCode = JokerCode + Mid(SpinsCode, PinOne, 1);
            JokerCode = JokerCode + Mid(SpinsCode, PinTwo + 1, 1);
            JokerCode = JokerCode + Mid(SpinsCode, PinThree + 2, 1);

            JokerCode = JokerCode + Mid(SpinsCode, PinSix + 6, 1);
            JokerCode = JokerCode + Mid(SpinsCode, PinFive + 5, 1);

            encryptnumber = Asc(Mid(SpinsCode, PinFour + 4, 1)) - 5;
            // Still for 28 characters, CardFixed keeps 1-3, 5-7, 9-11, 13-15, 18-20, 22-24 and
            // 26-28, which is every character except the seven taken above.
            if (PinOne > 1) {
                CardFixed = Mid(SpinsCode, 1, (PinOne - 1));
            }
            if (PinTwo > PinOne) {
                CardFixed = CardFixed + Mid(SpinsCode, PinOne + 1, PinTwo - PinOne);
            }
            if (PinThree > PinTwo) {
                CardFixed = CardFixed + Mid(SpinsCode, PinTwo + 2, PinThree - PinTwo);
            }
            if (PinFour > PinThree) {
                CardFixed = CardFixed + Mid(SpinsCode, PinThree + 3, PinFour - PinThree);
            }
            if (PinFive > PinFour) {
                CardFixed = CardFixed + Mid(SpinsCode, PinFour + 5, PinFive - PinFour);
            }
            if (PinSix > PinFive) {
                CardFixed = CardFixed + Mid(SpinsCode, PinFive + 6, PinSix - PinFive);
            }
            if ((SpinsCode.Length - 7 - PinSix) >= 0) {
                CardFixed = CardFixed + Mid(SpinsCode, PinSix + 7);
            }
            // If the second character's code is below the first's minus 5, each of the next five
            // codes c becomes 2 x (first - 5) - c. With a first code of 80 and a next code of 70,
            // the result is 80, which DecodeSpins reads as spin 5.
            PinOne = Asc(Mid(JokerCode, 1, 1)) - 5;
            PinTwo = Asc(Mid(JokerCode, 2, 1));
            if (PinTwo < PinOne) {
                gotjunk = true;
                Ret = Mid(JokerCode, 1, 1);
                for (PinThree = 1; PinThree <= 5; PinThree++) {
                    PinFour = Asc(Mid(JokerCode, PinThree + 1, 1));
                    PinFour = PinOne + (PinOne - PinFour);
                    Ret += Chr(PinFour);
                }
                JokerCode = Ret;
            }
            // Mirrored codes skip the timer-message check; all others still need the host's timer
            // line after the round field.
            if (CheckHost(CardFixed, encryptnumber)) {
                if (gotjunk == false) {
                    if (InStr(InStrRev(grabbedtext, "|", (p3 - 1)), grabbedtext, "\r\n" + _TB_HostName.Text + ": ** Timer Started for Round " + p1.ToString() + " - Get Your Spins Now **" + "\r\n") <= 0) {
                        MessageBox.Show("Timer Hasn't started yet");
                        return;
                    }
                }
                WorkOutSpins(Mid(grabbedtext, p2, endspins - p2), JokerCode);
            } else {
                MessageBox.Show("!!! ERROR !!!" + "\r\n" + " Host name does not match ");
            }
        }

        /// <summary>
        /// Adds HostEncrypt to each character code of the host name, and while the sum is above 250
        /// subtracts 185. The result must equal the given string exactly. With 200 and 'z' (122):
        /// 322 - 185 = 137.
        /// </summary>
        private bool CheckHost(string HostCodein, int HostEncrypt) {
            int i;
            int temp;
            string HostCode = "";
            for (i = 1; i <= _TB_HostName.TextLength; i++) {
                temp = HostEncrypt + Asc(Mid(_TB_HostName.Text, i, 1));
                while (temp > 250) {
                    temp -= 185;
                }
                HostCode += Chr(temp);
            }
            if (HostCodein == HostCode) return true; else return false;
        }

        /// <summary>
        /// Sets all 25 cells from a '1'/'0' string, so a cell marked locally but flagged '0' by the
        /// host goes back to unmarked. Jackpot cells use blue/dark gray; the others use the swapped
        /// or plain default colours.
        /// </summary>
        private void SetFilled(string SpinCode) {
            int sh1;
            for (sh1 = 1; sh1 <= 25; sh1++) {
                if (Mid(JackpotCode, sh1, 1) == "1") {
                    if (Mid(SpinCode, sh1, 1) == "1") {
                        CardGrid[sh1].ForeColor = _Label_Default.BackColor;
                        CardGrid[sh1].BackColor = Color.Blue;
                    } else {
                        CardGrid[sh1].ForeColor = _Label_Default.ForeColor;
                        CardGrid[sh1].BackColor = Color.DarkGray;
                    }
                } else {
                    if (Mid(SpinCode, sh1, 1) == "1") {
                        CardGrid[sh1].ForeColor = _Label_Default.BackColor;
                        CardGrid[sh1].BackColor = _Label_Default.ForeColor;
                    } else {
                        CardGrid[sh1].ForeColor = _Label_Default.ForeColor;
                        CardGrid[sh1].BackColor = _Label_Default.BackColor;
                    }
                }
            }
        }

        // Decode for the normal game.
        private void WorkOutSpins(string SpinCode) {
            // Same field layout and free-spin rules as the two-argument WorkOutSpins, always
            // decoding the first six characters.
            int FreeSpins;
            int BarPos1 = InStr(SpinCode, "|");
            int BarPos2 = InStr(BarPos1 + 1, SpinCode, "|");
            int BarPos3 = InStr(BarPos2 + 1, SpinCode, "|");
            int BarPos4 = InStr(BarPos3 + 1, SpinCode, "|");
            FreeSpins = CInt(Mid(SpinCode, BarPos2 + 1, BarPos3 - BarPos2 - 1));
            RoundNumber = CInt(Mid(SpinCode, BarPos3 + 1, BarPos4 - BarPos3 - 1));
            int Points = CInt(Mid(SpinCode, BarPos4 + 1));
            string Avatar = _TB_HostName.Text;
            string txt;

            if (RoundNumber < 17) {
                txt = "Slingo|Spin Taken";
            } else {
                if (RoundNumber + FreeSpins > 20) {
                    // The free spins cover every round left, so one is used without asking.
                    txt = "Slingo|FreeSpin Used";
                    FreeSpins = FreeSpins - 1;
                } else {
                    if (FreeSpins == 1) {
                        if (MessageBox.Show("You Currently have 1 FreeSpin" + "\r\n" + "Do you wish to use it for this round ?", "", MessageBoxButtons.YesNo) == DialogResult.Yes) {
                            txt = "Slingo|FreeSpin Used";
                            FreeSpins = FreeSpins - 1;
                        } else {
                            txt = "Slingo|Paid For Round";
                            Points = Points - RoundPaid(RoundNumber);
                        }
                    } else if (FreeSpins > 0) {
                        if (MessageBox.Show("You Currently have " + FreeSpins.ToString() + " FreeSpins" + "\r\n" + "Do you wish to use one for this round ?", "", MessageBoxButtons.YesNo) == DialogResult.Yes) {
                            txt = "Slingo|FreeSpin Used";
                            FreeSpins = FreeSpins - 1;
                        } else {
                            txt = "Slingo|Paid For Round";
                            Points = Points - RoundPaid(RoundNumber);
                        }
                    } else {
                        txt = "Slingo|Paid For Round";
                        Points = Points - RoundPaid(RoundNumber);
                    }
                }
            }
            DapiESP(ref Avatar, txt, 5000);

            SetFilled(Mid(SpinCode, BarPos1 + 1, BarPos2 - BarPos1 - 1));

            // DecodeSpins reads these back and adds this spin's bonuses.
            _TB_FreeSpins.Text = FreeSpins.ToString();

            _TB_Points.Text = Points.ToString();

            DecodeSpins(Mid(SpinCode, 1, 6));
            _Label_RoundNumber.Text = "Round " + RoundNumber.ToString();
        }

        /// <summary>
        /// Only rounds 17 to 20 cost points; any other round is free.
        /// </summary>
        private int RoundPaid(int Round) {
            // The points a round costs.
            switch (Round) {
                case 17:
                    return 500;
                case 18:
                    return 1000;
                case 19:
                    return 1500;
                case 20:
                    return 2000;
                default:
                    return 0;
            }
        }

        /// <summary>
        /// Fills the five spin slots from a six-character code and applies this spin's effects to
        /// the points and free-spin boxes: halving first, then gold, free spins and joker bonuses,
        /// then at most one sound.
        /// </summary>
        private void DecodeSpins(string SpinCode) {
            // Each punctuation character is swapped for a fixed Latin-1 character before the codes
            // are read; SpinsNew applies the same table.
            SpinCode = Replace(SpinCode, "!", "°");
            SpinCode = Replace(SpinCode, "+", "±");
            SpinCode = Replace(SpinCode, "#", "²");
            SpinCode = Replace(SpinCode, "$", "³");
            SpinCode = Replace(SpinCode, "%", "´");
            SpinCode = Replace(SpinCode, "&", "µ");
            SpinCode = Replace(SpinCode, "'", "¶");
            SpinCode = Replace(SpinCode, "(", "·");
            SpinCode = Replace(SpinCode, ")", "¸");
            SpinCode = Replace(SpinCode, "*", "¹");
            SpinCode = Replace(SpinCode, "-", "|");

            // Each spin character decodes as its code minus Offset.
            int Offset = Asc(Mid(SpinCode, 1, 1)) - 5;
            int Spin;

            bool Devil = false;
            int FreeSpins = 0;
            int GoldCoins = 0;
            int Jokers = 0;
            // 0 devil, 1 cherub, 2 super joker, 3 joker, 4 gold coin, 5 free spin.
            bool[] SomethingGood = new bool[6];
            CherubNumber = 0;
            SuperJoker = 0;
            for (int i = 1; i <= 5; i++) {
                // Slot i reads character i+1. Values below 16 are numbers offset by 15 per slot,
                // so slot 3 with value 7 shows 37.
                Spin = Asc(Mid(SpinCode, 1 + i, 1)) - Offset;
                LabelSpins[i].ForeColor = _Label_Default.ForeColor;
                LabelSpins[i].BackColor = _Label_Default.BackColor;
                if (Spin < 16) {
                    // Number spins show the label. Symbol spins bring the picture to the front and
                    // keep a letter on the hidden label, which LabelArray_Click compares ("J").
                    LabelSpins[i].BringToFront();
                    LabelSpins[i].Text = (Spin + 15 * (i - 1)).ToString();
                } else {
                    switch (Spin) {
                        case 16:
                            LabelSpins[i].Text = "D";
                            PictureSpins[i].BringToFront();
                            PictureSpins[i].Image = _PB_GamePics1.Image;
                            PictureSpins[i].SizeMode = _PB_GamePics1.SizeMode;
                            _ToolTip1.SetToolTip(PictureSpins[i], "Devil");
                            Devil = true;
                            SomethingGood[0] = true;
                            break;

                        case 17:
                            LabelSpins[i].Text = "C";
                            PictureSpins[i].BringToFront();
                            // With animation on, a cherub shows as a devil first (see the timers).
                            if (MI_Animation.Checked) {
                                PictureSpins[i].Image = _PB_GamePics1.Image;
                                PictureSpins[i].SizeMode = _PB_GamePics1.SizeMode;
                                _ToolTip1.SetToolTip(PictureSpins[i], "Devil");
                                // With several cherubs in one spin only the last slot is
                                // remembered. Each counts as a devil for the sound choice, and a
                                // cherub also triggers the halving below.
                                CherubNumber = i;
                                Cherub_TimerOn.Enabled = true;
                                SomethingGood[0] = true;
                            } else {
                                PictureSpins[i].Image = _PB_GamePics2.Image;
                                PictureSpins[i].SizeMode = _PB_GamePics2.SizeMode;
                                _ToolTip1.SetToolTip(PictureSpins[i], "Cherub");
                                SomethingGood[1] = true;
                            }
                            break;

                        case 18:
                            // The super joker also counts toward the joker bonus below.
                            SuperJoker = i;
                            LabelSpins[i].Text = "S";
                            PictureSpins[i].BringToFront();
                            PictureSpins[i].Image = _PB_GamePics3.Image;
                            PictureSpins[i].SizeMode = _PB_GamePics3.SizeMode;
                            _ToolTip1.SetToolTip(PictureSpins[i], "Super Joker");
                            Jokers = Jokers + 1;
                            SomethingGood[2] = true;
                            break;

                        case 19:
                            LabelSpins[i].Text = "J";
                            PictureSpins[i].BringToFront();
                            PictureSpins[i].Image = _PB_GamePics4.Image;
                            PictureSpins[i].SizeMode = _PB_GamePics4.SizeMode;
                            _ToolTip1.SetToolTip(PictureSpins[i], "Joker");
                            Jokers = Jokers + 1;
                            SomethingGood[3] = true;
                            break;

                        case 20:
                            LabelSpins[i].Text = "G";
                            PictureSpins[i].BringToFront();
                            PictureSpins[i].Image = _PB_GamePics5.Image;
                            PictureSpins[i].SizeMode = _PB_GamePics5.SizeMode;
                            _ToolTip1.SetToolTip(PictureSpins[i], "Gold Coin");
                            GoldCoins = GoldCoins + 1;
                            SomethingGood[4] = true;
                            break;

                        case 21:
                            LabelSpins[i].Text = "F";
                            PictureSpins[i].BringToFront();
                            PictureSpins[i].Image = _PB_GamePics6.Image;
                            PictureSpins[i].SizeMode = _PB_GamePics6.SizeMode;
                            _ToolTip1.SetToolTip(PictureSpins[i], "Free Spin");
                            FreeSpins = FreeSpins + 1;
                            SomethingGood[5] = true;
                            break;
                    }
                }
            }

            // Halving comes before the bonuses of this same spin; halves round to even.
            if (Devil | CherubNumber > 0) {
                int Temp = CInt(_TB_Points.Text);
                // 1001 halves to 500.5, which rounds to 500; 1003 halves to 501.5, which rounds to
                // 502.
                Temp = Convert.ToInt32(Temp / 2.0);
                // Cherub_TimerOff adds DevilPoints back.
                DevilPoints = Temp;
                _TB_Points.Text = Temp.ToString();
            }

            // Counted after the halving: 4000 points with a devil and one gold coin end at 2000 +
            // 1000 = 3000.
            if (GoldCoins > 0) {
                int Temp = CInt(_TB_Points.Text);
                Temp = Temp + (GoldCoins * 1000);
                _TB_Points.Text = Temp.ToString();
            }

            if (FreeSpins > 0) {
                int Temp = CInt(_TB_FreeSpins.Text);
                Temp = Temp + FreeSpins;
                _TB_FreeSpins.Text = Temp.ToString();
            }

            // Three jokers add 1000, four 2500 and five 10000; super jokers count too.
            if (Jokers > 2) {
                int Temp = CInt(_TB_Points.Text);
                if (Jokers == 3) {
                    Temp = Temp + 1000;
                } else if (Jokers == 4) {
                    Temp = Temp + 2500;
                } else if (Jokers == 5) {
                    Temp = Temp + 10000;
                }
                _TB_Points.Text = Temp.ToString();
            }

            if (MI_PlaySounds.Checked) {
                // Index order sets priority, so a spin with a devil and a gold coin plays only the
                // devil sound; i = 10 ends the loop.
                for (int i = 0; i <= 5; i++) {
                    if (PlaySoundsYN[i].Checked) {
                        if (SomethingGood[i]) {
                            PlayWav(TB_Sounds[i].Text);
                            // Only the first enabled sound in index order plays.
                            i = 10;
                        }
                    }
                }
            }
        }

        // Full view ("00000"): the spins are not decoded and the points are shown as sent.
        private void WorkOutSpinsFull(string SpinCode) {
            // Every slot shows "00" in marked colours, so no click can use a spin this round. No
            // status is ESPed to the host.
            int FreeSpins;
            int BarPos1 = InStr(SpinCode, "|");
            int BarPos2 = InStr(BarPos1 + 1, SpinCode, "|");
            int BarPos3 = InStr(BarPos2 + 1, SpinCode, "|");
            int BarPos4 = InStr(BarPos3 + 1, SpinCode, "|");
            FreeSpins = CInt(Mid(SpinCode, BarPos2 + 1, BarPos3 - BarPos2 - 1));
            RoundNumber = CInt(Mid(SpinCode, BarPos3 + 1, BarPos4 - BarPos3 - 1));

            for (int i = 1; i <= 5; i++) {
                LabelSpins[i].ForeColor = _Label_Default.BackColor;
                LabelSpins[i].BackColor = _Label_Default.ForeColor;
                LabelSpins[i].BringToFront();
                LabelSpins[i].Text = "00";
            }

            SetFilled(Mid(SpinCode, BarPos1 + 1, BarPos2 - BarPos1 - 1));

            _TB_FreeSpins.Text = FreeSpins.ToString();

            _TB_Points.Text = Mid(SpinCode, BarPos4 + 1);
            _Label_RoundNumber.Text = "Round " + RoundNumber.ToString();
        }

        /// <summary>
        /// Fires once, 2000 ms after DecodeSpins starts it, because it disables itself. It shows
        /// the large picture over the card, plays the cherub sound (index 1) if allowed, and starts
        /// the second timer.
        /// </summary>
        private void Cherub_TimerOn_Tick(object sender, EventArgs e) {
            // Make the cherub area visible.
            Cherub_TimerOn.Enabled = false;
            _PB_CherubbeatsDevil.BringToFront();
            _PB_CherubbeatsDevil.Visible = true;
            if (MI_PlaySounds.Checked) {
                if (PlaySoundsYN[1].Checked) {
                    PlayWav(TB_Sounds[1].Text);
                }
            }
            Cherub_TimerOff.Enabled = true;
        }

        /// <summary>
        /// Fires once, another 2000 ms later. It hides the large picture, swaps the remembered slot
        /// to the cherub picture, and adds back the points the halving removed.
        /// </summary>
        private void Cherub_TimerOff_Tick(object sender, EventArgs e) {
            // Make the cherub area invisible and give the points back.
            Cherub_TimerOff.Enabled = false;
            _PB_CherubbeatsDevil.SendToBack();
            _PB_CherubbeatsDevil.Visible = false;
            PictureSpins[CherubNumber].BringToFront();
            PictureSpins[CherubNumber].Image = _PB_GamePics2.Image;
            PictureSpins[CherubNumber].SizeMode = _PB_GamePics2.SizeMode;
            _ToolTip1.SetToolTip(PictureSpins[CherubNumber], "Cherub");
            int Temp = CInt(_TB_Points.Text);
            Temp = Temp + DevilPoints;
            _TB_Points.Text = Temp.ToString();
        }

        /// <summary>
        /// Toggles the check and saves. The new value applies from the next DecodeSpins.
        /// </summary>
        private void MI_Animation_Click(object sender, EventArgs e) {
            if (MI_Animation.Checked == true) {
                MI_Animation.Checked = false;
            } else {
                MI_Animation.Checked = true;
            }
            SaveSettings();
        }

        /// <summary>
        /// Toggles the master switch that DecodeSpins, cell clicks and Cherub_TimerOn check before
        /// playing any sound; the choice is saved.
        /// </summary>
        private void MI_PlaySounds_Click(object sender, EventArgs e) {
            if (MI_PlaySounds.Checked == true) {
                MI_PlaySounds.Checked = false;
            } else {
                MI_PlaySounds.Checked = true;
            }
            SaveSettings();
        }

        /// <summary>
        /// Returns true when PlaySound reports success. An exception inside the call is swallowed
        /// and counts as failure.
        /// </summary>
        private bool PlayWav(string fileFullPath) {
            // A bare name is taken from the default path; "/" marks a full path here too.
            if (InStr(fileFullPath, "\\") == 0 & InStr(fileFullPath, "/") == 0) {
                fileFullPath = DefaultPath + "\\" + fileFullPath;
            }
            int Return_Value = 0;
            try {
                Return_Value = PlaySound(ref fileFullPath, 0, SND_ASYNC | SND_FILENAME);
            } catch {
            }
            return Return_Value != 0;
        }

        /// <summary>
        /// Widens the form to the full 383 pixels and lays the sound panel over the card.
        /// </summary>
        private void MI_EditSounds_Click(object sender, EventArgs e) {
            this.Size = new Size(_GB_FullSize.Location.X + _GB_FullSize.Width, this.Size.Height);
            this._GB_SoundSettings.BringToFront();
            this._GB_SoundSettings.Enabled = true;
            this._GB_SoundSettings.Visible = true;
        }

        /// <summary>
        /// After hiding the panel, the form is narrowed to 186 pixels only if the pictures are
        /// hidden. Saving here stores any changed sound paths.
        /// </summary>
        private void Button_ExitSounds_Click(object sender, EventArgs e) {
            this._GB_SoundSettings.SendToBack();
            this._GB_SoundSettings.Enabled = false;
            this._GB_SoundSettings.Visible = false;
            // Shrink back only when the pictures are hidden.
            if (MI_Pictures.Text == "Show Pictures") {
                this.Size = new Size(_GB_FullSize.Location.X, this.Size.Height);
            }
            SaveSettings();
        }

        /// <summary>
        /// Resets only the file names; the play checkboxes keep their state, and nothing is saved
        /// until the sound panel is exited.
        /// </summary>
        private void Button_DefaultSounds_Click(object sender, EventArgs e) {
            if (MessageBox.Show("Are you sure you want to reset the sounds?", "", MessageBoxButtons.YesNo) == DialogResult.Yes) {
                _TB_DevilSound.Text = "devil.wav";
                _TB_CherubSound.Text = "cherub.wav";
                _TB_GoldSound.Text = "gold.wav";
                _TB_SuperSound.Text = "super.wav";
                _TB_JokerSound.Text = "joker.wav";
                _TB_FreeSound.Text = "free.wav";
                _TB_SlingoSound.Text = "slingo.wav";
            }
        }

        private void FindFile_Click(object sender, EventArgs e) {
            // "Button_Sound" has 12 characters, so the index starts at 13; "Button_Sound4" gives
            // 4.
            int SoundNumber = CInt(Mid(((Button)sender).Name, 13));
            OpenFileDialog SoundFile = new OpenFileDialog();
            // A bare file name opens the dialog at the default folder.
            if (InStr(TB_Sounds[SoundNumber].Text, "\\") == 0) {
                SoundFile.FileName = DefaultPath + "\\" + TB_Sounds[SoundNumber].Text;
            } else {
                SoundFile.FileName = TB_Sounds[SoundNumber].Text;
            }

            SoundFile.DefaultExt = "*.wav";
            SoundFile.Filter = "Wav Files|*.wav";
            // A chosen file replaces the path and plays at once as a preview.
            if ((SoundFile.ShowDialog() == DialogResult.OK) & SoundFile.FileName.Length > 0) {
                TB_Sounds[SoundNumber].Text = SoundFile.FileName;
                PlayWav(TB_Sounds[SoundNumber].Text);
            }
        }

        private void TestSound_Click(object sender, EventArgs e) {
            Button TestButton = (Button)sender;
            // "Button_Test" has 11 characters, so the index starts at 12.
            int SoundNumber = CInt(Mid(TestButton.Name, 12));
            PlayWav(TB_Sounds[SoundNumber].Text);
        }

        /// <summary>
        /// Rewrites MiniSlingoCard.hsf from scratch as one "Name = value" per line, with booleans
        /// as "True"/"False". Each toggle handler calls it, so the file always matches the current
        /// menus.
        /// </summary>
        private void SaveSettings() {
            _RichTextBox1.Clear();
            // Every setting starts after a "\n", which LoadSettings looks for.
            _RichTextBox1.Text = " * Slingo Player Card Settings File * " + "\n";
            _RichTextBox1.AppendText("Always On Top = " + MI_AlwaysOnTop.Checked.ToString() + "\n");
            _RichTextBox1.AppendText("ReName Windows = " + CB_RenameWindows.Checked.ToString() + "\n");
            _RichTextBox1.AppendText("Devil Animation = " + MI_Animation.Checked.ToString() + "\n");
            _RichTextBox1.AppendText("All Sounds = " + MI_PlaySounds.Checked.ToString() + "\n");

            // The menu text is the stored state: "Hide Pictures" means the pictures show, saved as
            // Full.
            if (MI_Pictures.Text == "Hide Pictures") {
                _RichTextBox1.AppendText("Size = Full" + "\n");
            } else {
                _RichTextBox1.AppendText("Size = Small" + "\n");
            }

            // Two lines per sound index 0 to 6: whether it plays, and its file path.
            for (int i = 0; i <= 6; i++) {
                _RichTextBox1.AppendText("Play Sound " + i.ToString() + " = " + PlaySoundsYN[i].Checked.ToString() + "\n");
                _RichTextBox1.AppendText("Wav " + i.ToString() + " = " + TB_Sounds[i].Text + "\n");
            }

            File.WriteAllText(DefaultPath + "\\" + "MiniSlingoCard" + ".hsf", _RichTextBox1.Text);
        }

        /// <summary>
        /// Each setting is found by searching for its whole "\n...\n" line. Always On Top and
        /// renaming stay off unless "True" is found; a missing Size line means full width.
        /// </summary>
        private void LoadSettings() {
            _RichTextBox1.Text = File.ReadAllText(DefaultPath + "\\" + "MiniSlingoCard" + ".hsf");
            if (InStr(_RichTextBox1.Text, "\n" + "Always On Top = " + true.ToString() + "\n") > 0) {
                MI_AlwaysOnTop.Checked = true;
                this.TopMost = true;
            } else {
                MI_AlwaysOnTop.Checked = false;
                this.TopMost = false;
            }

            if (InStr(_RichTextBox1.Text, "\n" + "ReName Windows = " + true.ToString() + "\n") > 0) {
                CB_RenameWindows.Checked = true;
            } else {
                CB_RenameWindows.Checked = false;
            }

            // Animation and sounds stay on unless "False" is found.
            if (InStr(_RichTextBox1.Text, "\n" + "Devil Animation = " + false.ToString() + "\n") > 0) {
                MI_Animation.Checked = false;
            } else {
                MI_Animation.Checked = true;
            }

            if (InStr(_RichTextBox1.Text, "\n" + "All Sounds = " + false.ToString() + "\n") > 0) {
                MI_PlaySounds.Checked = false;
            } else {
                MI_PlaySounds.Checked = true;
            }

            // The MI_Pictures text doubles as the state: "Hide Pictures" means full width.
            if (InStr(_RichTextBox1.Text, "\n" + "Size = Small" + "\n") > 0) {
                MI_Pictures.Text = "Show Pictures";
                this.Size = new Size(_GB_FullSize.Location.X, this.Size.Height);
            } else {
                MI_Pictures.Text = "Hide Pictures";
                this.Size = new Size(_GB_FullSize.Location.X + _GB_FullSize.Width, this.Size.Height);
            }

            // Each sound plays unless its line says "False". A missing Wav line leaves that text
            // box unchanged.
            for (int i = 0; i <= 6; i++) {
                if (InStr(_RichTextBox1.Text, "\n" + "Play Sound " + i.ToString() + " = " + false.ToString() + "\n") > 0) {
                    PlaySoundsYN[i].Checked = false;
                } else {
                    PlaySoundsYN[i].Checked = true;
                }
                int Start = InStr(_RichTextBox1.Text, "\n" + "Wav " + i.ToString() + " = ");
                if (Start > 0) {
                    // Skips the "\n" and the 8 characters of "Wav n = ".
                    Start = Start + 9;
                    int Finish = InStr(Start, _RichTextBox1.Text, "\n");
                    TB_Sounds[i].Text = Mid(_RichTextBox1.Text, Start, Finish - Start);
                }
            }
        }

        /// <summary>
        /// Toggles between 186 pixels (pictures hidden) and 383 pixels, flips the menu text that
        /// serves as the state, and saves.
        /// </summary>
        private void MI_Pictures_Click(object sender, EventArgs e) {
            // While the sound panel is open the form stays wide.
            if (MI_Pictures.Text == "Hide Pictures") {
                MI_Pictures.Text = "Show Pictures";
                if (!this._GB_SoundSettings.Visible) {
                    this.Size = new Size(_GB_FullSize.Location.X, this.Size.Height);
                }
            } else {
                MI_Pictures.Text = "Hide Pictures";
                if (!this._GB_SoundSettings.Visible) {
                    this.Size = new Size(_GB_FullSize.Location.X + _GB_FullSize.Width, this.Size.Height);
                }
            }
            SaveSettings();
        }

        /// <summary>
        /// Fixed help texts for the six small pictures.
        /// </summary>
        private void SetLabels() {
            _Label_Devil.Text = "DEVIL: This mean creature will steal half of your points";
            _Label_Cherub.Text = "CHERUB: Randomly appears to scare away a Devil";
            _Label_Super.Text = "SUPER JOKER: This is used to fill any spot anywhere on the card, It is always used 1st";
            _Label_Joker.Text = "JOKER: This can be used to fill any spot in that column";
            _Label_Gold.Text = "GOLD COIN: Each of these earns you 1,000 Points";
            _Label_Free.Text = "FREE SPIN: These are saved for rounds 17 to 20 so you do not have to pay";
        }

        /// <summary>
        /// The CB_RenameWindows property hooks this to Click, so every click on the box saves the
        /// settings.
        /// </summary>
        private void CB_RenameWindows_CheckedChanged(object sender, EventArgs e) {
            SaveSettings();
        }

        private void GamePics_DoubleClick(object sender, EventArgs e) {
            // Array.IndexOf gives 0 to 6 and maps the picture to its MiniSlingoPic{n}.jpg file.
            int PictureNumber = Array.IndexOf(GamePics, sender);
            switch (MessageBox.Show("Do you want to use the default image ?", "", MessageBoxButtons.YesNoCancel)) {
                case DialogResult.Yes:
                    // Deleting the saved file keeps the default after a restart.
                    if (File.Exists(DefaultPath + "\\" + "MiniSlingoPic" + PictureNumber.ToString() + ".jpg")) {
                        File.Delete(DefaultPath + "\\" + "MiniSlingoPic" + PictureNumber.ToString() + ".jpg");
                    }
                    GamePics[PictureNumber].Image = DefaultPictures[PictureNumber].Image;
                    GamePics[PictureNumber].SizeMode = DefaultPictures[PictureNumber].SizeMode;
                    break;

                case DialogResult.No:
                    // The chosen image is stored as JPEG under the fixed name, and the copy
                    // reloaded from that file is what gets displayed.
                    OpenFileDialog PictureFile = new OpenFileDialog();
                    PictureFile.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*";
                    PictureFile.FilterIndex = 1;
                    if ((PictureFile.ShowDialog() == DialogResult.OK) & PictureFile.FileName.Length > 0) {
                        FileStream streamImage = null;
                        try {
                            streamImage = new FileStream(PictureFile.FileName, FileMode.Open, FileAccess.Read);
                            Image newImage = Image.FromStream(streamImage);
                            // Saved as JPEG (by a native call, so joined with Path.Combine), then reloaded.
                            newImage.Save(Path.Combine(DefaultPath, "MiniSlingoPic" + PictureNumber.ToString() + ".jpg"), System.Drawing.Imaging.ImageFormat.Jpeg);
                            // The source stream is closed and the image disposed before the saved
                            // file is reopened.
                            streamImage.Close();
                            newImage.Dispose();
                            // A copy of the reloaded picture is kept: an image read from a stream needs that stream open.
                            streamImage = new FileStream(DefaultPath + "\\" + "MiniSlingoPic" + PictureNumber.ToString() + ".jpg", FileMode.Open);
                            using (Image savedImage = Image.FromStream(streamImage))
                                newImage = new Bitmap(savedImage);
                            streamImage.Close();
                            GamePics[PictureNumber].Image = newImage;
                            GamePics[PictureNumber].SizeMode = PictureBoxSizeMode.StretchImage;
                        } catch (Exception) {
                            if (streamImage != null) {
                                streamImage.Close();
                            }
                            MessageBox.Show("Error, Invalid Picture File");
                        }
                    }
                    break;

                case DialogResult.Cancel:
                    break;
            }
        }

        /// <summary>
        /// Same flow as GamePics_DoubleClick for the large picture alone, plus a two-second preview
        /// after each change.
        /// </summary>
        private void MI_ChangeBigPic_Click(object sender, EventArgs e) {
            switch (MessageBox.Show("Do you want to use the default image ?", "", MessageBoxButtons.YesNoCancel)) {
                case DialogResult.Yes:
                    // Use the default image.
                    if (File.Exists(DefaultPath + "\\" + "MiniSlingoPic0.jpg")) {
                        File.Delete(DefaultPath + "\\" + "MiniSlingoPic0.jpg");
                    }
                    GamePics[0].Image = DefaultPictures[0].Image;
                    GamePics[0].SizeMode = PictureBoxSizeMode.StretchImage;
                    // Show the picture for two seconds.
                    _PB_CherubbeatsDevil.BringToFront();
                    _PB_CherubbeatsDevil.Visible = true;
                    // Refresh and DoEvents paint the picture before Sleep blocks the UI thread for
                    // the two seconds.
                    this.Refresh();
                    Application.DoEvents();
                    System.Threading.Thread.Sleep(2000);
                    _PB_CherubbeatsDevil.SendToBack();
                    _PB_CherubbeatsDevil.Visible = false;
                    break;
                case DialogResult.No:
                    OpenFileDialog dlg = new OpenFileDialog();
                    dlg.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*";
                    dlg.FilterIndex = 1;
                    if (dlg.ShowDialog() == DialogResult.OK & dlg.FileName.Length > 0) {
                        FileStream fs = null;
                        try {
                            fs = new FileStream(dlg.FileName, FileMode.Open, FileAccess.Read);
                            Image NewPic = Image.FromStream(fs);
                            NewPic.Save(Path.Combine(DefaultPath, "MiniSlingoPic0.jpg"), System.Drawing.Imaging.ImageFormat.Jpeg);
                            fs.Close();
                            NewPic.Dispose();
                            // A copy of the saved picture is shown: an image read from a stream needs that stream open.
                            fs = new FileStream(DefaultPath + "\\" + "MiniSlingoPic0.jpg", FileMode.Open);
                            using (Image SavedPic = Image.FromStream(fs))
                                NewPic = new Bitmap(SavedPic);
                            fs.Close();
                            GamePics[0].Image = NewPic;
                            GamePics[0].SizeMode = PictureBoxSizeMode.StretchImage;
                            _PB_CherubbeatsDevil.BringToFront();
                            _PB_CherubbeatsDevil.Visible = true;
                            this.Refresh();
                            Application.DoEvents();
                            System.Threading.Thread.Sleep(2000);
                            _PB_CherubbeatsDevil.SendToBack();
                            _PB_CherubbeatsDevil.Visible = false;
                        } catch (Exception) {
                            if (fs != null) {
                                fs.Close();
                            }
                            MessageBox.Show("Error, Invalid Picture File");
                            // The preview is skipped after a failed load.
                            return;
                        }
                    }
                    break;
            }
        }

        /// <summary>
        /// Restores all seven pictures and deletes every saved custom file, so the defaults also
        /// survive a restart.
        /// </summary>
        private void MI_DefaultPics_Click(object sender, EventArgs e) {
            if (MessageBox.Show("Are you sure you want to reset all pictures to defaults?", "", MessageBoxButtons.YesNo) == DialogResult.Yes) {
                for (int i = 0; i <= 6; i++) {
                    GamePics[i].Image = DefaultPictures[i].Image;
                    GamePics[i].SizeMode = DefaultPictures[i].SizeMode;
                    if (File.Exists(DefaultPath + "\\" + "MiniSlingoPic" + i.ToString() + ".jpg")) {
                        File.Delete(DefaultPath + "\\" + "MiniSlingoPic" + i.ToString() + ".jpg");
                    }
                }
            }
        }

        /// <summary>
        /// Shows the large picture for two seconds; the form does not respond during that time.
        /// </summary>
        private void MI_LargeCherub_Click(object sender, EventArgs e) {
            _PB_CherubbeatsDevil.BringToFront();
            _PB_CherubbeatsDevil.Visible = true;
            this.Refresh();
            Application.DoEvents();
            System.Threading.Thread.Sleep(2000);
            _PB_CherubbeatsDevil.SendToBack();
            _PB_CherubbeatsDevil.Visible = false;
        }

        // String helpers, 1-based, with the VB runtime's results (Mid past the end gives "").
        private static string Mid(string s, int start, int length) {
            // A start below 1 or a negative length throws. A start past the end gives "", and the
            // length is clipped: Mid("abcdef", 3, 2) is "cd" and Mid("abc", 2, 10) is "bc".
            if (start < 1 || length < 0) throw new ArgumentException();
            if (s == null || start > s.Length) return "";
            return s.Substring(start - 1, Math.Min(length, s.Length - start + 1));
        }

        private static string Mid(string s, int start) {
            // Returns everything from start onward, since the length asked for is never shorter
            // than what remains.
            return s == null ? null : Mid(s, start, s.Length);
        }

        private static int InStr(int start, string s, string find) {
            if (start < 1) throw new ArgumentException();
            // Returns the 1-based position of the match, or 0 when there is none. InStr(3,
            // "a|b|c", "|") gives 4. An empty find returns start.
            if (s == null || s.Length == 0 || start - 1 > s.Length) return 0;
            if (string.IsNullOrEmpty(find)) return start;
            return s.IndexOf(find, start - 1, StringComparison.Ordinal) + 1;
        }

        private static int InStr(string s, string find) {
            return InStr(1, s, find);
        }

        private static int InStrRev(string s, string find, int start) {
            // Searches backward from start inclusive, and -1 means the whole string.
            // InStrRev("a|b|c", "|", 3) searches "a|b" and gives 2. A start past the end gives 0.
            if (start == 0 || start < -1) throw new ArgumentException();
            int len = s == null ? 0 : s.Length;
            if (start == -1) start = len;
            if (start > len || len == 0) return 0;
            if (string.IsNullOrEmpty(find)) return start;
            return s.LastIndexOf(find, start - 1, start, StringComparison.Ordinal) + 1;
        }

        // The codes used here (up to 255) are the same in Windows-1252 and in the char itself.
        private static int Asc(string s) {
            // Returns the first character's code; an empty or null string throws.
            if (string.IsNullOrEmpty(s)) throw new ArgumentException();
            return s[0];
        }

        private static string Chr(int code) {
            return ((char)code).ToString();
        }

        private static string Replace(string s, string find, string with) {
            // An empty or null input gives null rather than "".
            return string.IsNullOrEmpty(s) ? null : s.Replace(find, with);
        }

        private static int CInt(string s) {
            // Parses any numeric style as a double, then rounds half to even, so "2.5" gives 2.
            // Null gives 0, while an empty string throws from double.Parse.
            return s == null ? 0 : Convert.ToInt32(double.Parse(s, System.Globalization.NumberStyles.Any));
        }

/// <summary>
/// Each property below follows the same pattern: the setter unhooks the handler from the old
/// control and hooks it to the new one. Synchronized locks the form instance for the duration of
/// the swap.
/// </summary>
internal virtual RadioButton RadioButton1
{
	get
	{
		return _RadioButton1;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_RadioButton1 != null)
		{
			_RadioButton1.Click -= RadioButton1_Click;
		}
		_RadioButton1 = value;
		if (_RadioButton1 != null)
		{
			_RadioButton1.Click += RadioButton1_Click;
		}
	}
}

/// <summary>
/// Clicked from the designer and also through PerformClick at the end of Load.
/// </summary>
internal virtual Button Button_dapiRefresh
{
	get
	{
		return _Button_dapiRefresh;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_dapiRefresh != null)
		{
			_Button_dapiRefresh.Click -= Button_dapiRefresh_Click;
		}
		_Button_dapiRefresh = value;
		if (_Button_dapiRefresh != null)
		{
			_Button_dapiRefresh.Click += Button_dapiRefresh_Click;
		}
	}
}

internal virtual RadioButton RadioButton2
{
	get
	{
		return _RadioButton2;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_RadioButton2 != null)
		{
			_RadioButton2.Click -= RadioButton2_Click;
		}
		_RadioButton2 = value;
		if (_RadioButton2 != null)
		{
			_RadioButton2.Click += RadioButton2_Click;
		}
	}
}

internal virtual RadioButton RadioButton3
{
	get
	{
		return _RadioButton3;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_RadioButton3 != null)
		{
			_RadioButton3.Click -= RadioButton3_Click;
		}
		_RadioButton3 = value;
		if (_RadioButton3 != null)
		{
			_RadioButton3.Click += RadioButton3_Click;
		}
	}
}

internal virtual RadioButton RadioButton4
{
	get
	{
		return _RadioButton4;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_RadioButton4 != null)
		{
			_RadioButton4.Click -= RadioButton4_Click;
		}
		_RadioButton4 = value;
		if (_RadioButton4 != null)
		{
			_RadioButton4.Click += RadioButton4_Click;
		}
	}
}

internal virtual RadioButton RadioButton5
{
	get
	{
		return _RadioButton5;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_RadioButton5 != null)
		{
			_RadioButton5.Click -= RadioButton5_Click;
		}
		_RadioButton5 = value;
		if (_RadioButton5 != null)
		{
			_RadioButton5.Click += RadioButton5_Click;
		}
	}
}

/// <summary>
/// Refresh clicks this button through PerformClick, so each refresh selects window 0.
/// </summary>
internal virtual RadioButton RadioButton6
{
	get
	{
		return _RadioButton6;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_RadioButton6 != null)
		{
			_RadioButton6.Click -= RadioButton6_Click;
		}
		_RadioButton6 = value;
		if (_RadioButton6 != null)
		{
			_RadioButton6.Click += RadioButton6_Click;
		}
	}
}

internal virtual Button Button_WTG
{
	get
	{
		return _Button_WTG;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_WTG != null)
		{
			_Button_WTG.Click -= Button_WTG_Click;
		}
		_Button_WTG = value;
		if (_Button_WTG != null)
		{
			_Button_WTG.Click += Button_WTG_Click;
		}
	}
}

internal virtual Button Button_GoodLuck
{
	get
	{
		return _Button_GoodLuck;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_GoodLuck != null)
		{
			_Button_GoodLuck.Click -= Button_GoodLuck_Click;
		}
		_Button_GoodLuck = value;
		if (_Button_GoodLuck != null)
		{
			_Button_GoodLuck.Click += Button_GoodLuck_Click;
		}
	}
}

internal virtual Button Button_TY4Hosting
{
	get
	{
		return _Button_TY4Hosting;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_TY4Hosting != null)
		{
			_Button_TY4Hosting.Click -= Button_TY4Hosting_Click;
		}
		_Button_TY4Hosting = value;
		if (_Button_TY4Hosting != null)
		{
			_Button_TY4Hosting.Click += Button_TY4Hosting_Click;
		}
	}
}

internal virtual Button Button_GoToGameCard
{
	get
	{
		return _Button_GoToGameCard;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_GoToGameCard != null)
		{
			_Button_GoToGameCard.Click -= Button_GoToGameCard_Click;
		}
		_Button_GoToGameCard = value;
		if (_Button_GoToGameCard != null)
		{
			_Button_GoToGameCard.Click += Button_GoToGameCard_Click;
		}
	}
}

internal virtual MenuItem MI_Exit
{
	get
	{
		return _MI_Exit;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_Exit != null)
		{
			_MI_Exit.Click -= MI_Exit_Click;
		}
		_MI_Exit = value;
		if (_MI_Exit != null)
		{
			_MI_Exit.Click += MI_Exit_Click;
		}
	}
}

internal virtual MenuItem MI_AlwaysOnTop
{
	get
	{
		return _MI_AlwaysOnTop;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_AlwaysOnTop != null)
		{
			_MI_AlwaysOnTop.Click -= MI_AlwaysOnTop_Click;
		}
		_MI_AlwaysOnTop = value;
		if (_MI_AlwaysOnTop != null)
		{
			_MI_AlwaysOnTop.Click += MI_AlwaysOnTop_Click;
		}
	}
}

internal virtual MenuItem MI_ViewWindowSelect
{
	get
	{
		return _MI_ViewWindowSelect;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_ViewWindowSelect != null)
		{
			_MI_ViewWindowSelect.Click -= MI_ViewWindowSelect_Click;
		}
		_MI_ViewWindowSelect = value;
		if (_MI_ViewWindowSelect != null)
		{
			_MI_ViewWindowSelect.Click += MI_ViewWindowSelect_Click;
		}
	}
}

internal virtual MenuItem MI_Reset
{
	get
	{
		return _MI_Reset;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_Reset != null)
		{
			_MI_Reset.Click -= MI_Reset_Click;
		}
		_MI_Reset = value;
		if (_MI_Reset != null)
		{
			_MI_Reset.Click += MI_Reset_Click;
		}
	}
}

/// <summary>
/// Register is hidden and disabled after a successful parse, and ResetCard shows it again.
/// </summary>
internal virtual Button Button_Register
{
	get
	{
		return _Button_Register;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_Register != null)
		{
			_Button_Register.Click -= Button_Register_Click;
		}
		_Button_Register = value;
		if (_Button_Register != null)
		{
			_Button_Register.Click += Button_Register_Click;
		}
	}
}

/// <summary>
/// Disabled by ResetCard until Register succeeds.
/// </summary>
internal virtual Button Button_GetSpins
{
	get
	{
		return _Button_GetSpins;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_GetSpins != null)
		{
			_Button_GetSpins.Click -= Button_GetSpins_Click;
		}
		_Button_GetSpins = value;
		if (_Button_GetSpins != null)
		{
			_Button_GetSpins.Click += Button_GetSpins_Click;
		}
	}
}

/// <summary>
/// Started by DecodeSpins for a cherub when animation is on; its tick starts Cherub_TimerOff.
/// </summary>
internal virtual Timer Cherub_TimerOn
{
	get
	{
		return _Cherub_TimerOn;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Cherub_TimerOn != null)
		{
			_Cherub_TimerOn.Tick -= Cherub_TimerOn_Tick;
		}
		_Cherub_TimerOn = value;
		if (_Cherub_TimerOn != null)
		{
			_Cherub_TimerOn.Tick += Cherub_TimerOn_Tick;
		}
	}
}

internal virtual Timer Cherub_TimerOff
{
	get
	{
		return _Cherub_TimerOff;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Cherub_TimerOff != null)
		{
			_Cherub_TimerOff.Tick -= Cherub_TimerOff_Tick;
		}
		_Cherub_TimerOff = value;
		if (_Cherub_TimerOff != null)
		{
			_Cherub_TimerOff.Tick += Cherub_TimerOff_Tick;
		}
	}
}

internal virtual MenuItem MI_Animation
{
	get
	{
		return _MI_Animation;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_Animation != null)
		{
			_MI_Animation.Click -= MI_Animation_Click;
		}
		_MI_Animation = value;
		if (_MI_Animation != null)
		{
			_MI_Animation.Click += MI_Animation_Click;
		}
	}
}

internal virtual MenuItem MI_PlaySounds
{
	get
	{
		return _MI_PlaySounds;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_PlaySounds != null)
		{
			_MI_PlaySounds.Click -= MI_PlaySounds_Click;
		}
		_MI_PlaySounds = value;
		if (_MI_PlaySounds != null)
		{
			_MI_PlaySounds.Click += MI_PlaySounds_Click;
		}
	}
}

internal virtual MenuItem MI_EditSounds
{
	get
	{
		return _MI_EditSounds;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_EditSounds != null)
		{
			_MI_EditSounds.Click -= MI_EditSounds_Click;
		}
		_MI_EditSounds = value;
		if (_MI_EditSounds != null)
		{
			_MI_EditSounds.Click += MI_EditSounds_Click;
		}
	}
}

internal virtual Button Button_ExitSounds
{
	get
	{
		return _Button_ExitSounds;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_ExitSounds != null)
		{
			_Button_ExitSounds.Click -= Button_ExitSounds_Click;
		}
		_Button_ExitSounds = value;
		if (_Button_ExitSounds != null)
		{
			_Button_ExitSounds.Click += Button_ExitSounds_Click;
		}
	}
}

internal virtual Button Button_DefaultSounds
{
	get
	{
		return _Button_DefaultSounds;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_Button_DefaultSounds != null)
		{
			_Button_DefaultSounds.Click -= Button_DefaultSounds_Click;
		}
		_Button_DefaultSounds = value;
		if (_Button_DefaultSounds != null)
		{
			_Button_DefaultSounds.Click += Button_DefaultSounds_Click;
		}
	}
}

internal virtual MenuItem MI_Pictures
{
	get
	{
		return _MI_Pictures;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_Pictures != null)
		{
			_MI_Pictures.Click -= MI_Pictures_Click;
		}
		_MI_Pictures = value;
		if (_MI_Pictures != null)
		{
			_MI_Pictures.Click += MI_Pictures_Click;
		}
	}
}

/// <summary>
/// Hooks Click rather than CheckedChanged, so settings are saved after each user click on the box.
/// </summary>
internal virtual CheckBox CB_RenameWindows
{
	get
	{
		return _CB_RenameWindows;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_CB_RenameWindows != null)
		{
			_CB_RenameWindows.Click -= CB_RenameWindows_CheckedChanged;
		}
		_CB_RenameWindows = value;
		if (_CB_RenameWindows != null)
		{
			_CB_RenameWindows.Click += CB_RenameWindows_CheckedChanged;
		}
	}
}

internal virtual MenuItem MI_ChangeBigPic
{
	get
	{
		return _MI_ChangeBigPic;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_ChangeBigPic != null)
		{
			_MI_ChangeBigPic.Click -= MI_ChangeBigPic_Click;
		}
		_MI_ChangeBigPic = value;
		if (_MI_ChangeBigPic != null)
		{
			_MI_ChangeBigPic.Click += MI_ChangeBigPic_Click;
		}
	}
}

internal virtual MenuItem MI_DefaultPics
{
	get
	{
		return _MI_DefaultPics;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_DefaultPics != null)
		{
			_MI_DefaultPics.Click -= MI_DefaultPics_Click;
		}
		_MI_DefaultPics = value;
		if (_MI_DefaultPics != null)
		{
			_MI_DefaultPics.Click += MI_DefaultPics_Click;
		}
	}
}

internal virtual MenuItem MI_LargeCherub
{
	get
	{
		return _MI_LargeCherub;
	}
	[MethodImpl(MethodImplOptions.Synchronized)]
	set
	{
		if (_MI_LargeCherub != null)
		{
			_MI_LargeCherub.Click -= MI_LargeCherub_Click;
		}
		_MI_LargeCherub = value;
		if (_MI_LargeCherub != null)
		{
			_MI_LargeCherub.Click += MI_LargeCherub_Click;
		}
	}
}
}
}
