using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace SlingoCard {
    public partial class Form1 : Form {
        /// <summary>
        /// The Load and Closed handlers are attached before InitializeComponent, so they are in
        /// place before any designer code runs.
        /// </summary>
        public Form1() {
            Load += Form1_Load;
            Closed += Form1_Closed;
            // These four arrays each hold seven slots, so one index can address a matching
            // checkbox, text box, browse button and test button. They start with every slot null
            // until something stores the controls.
            PlaySoundsYN = new System.Windows.Forms.CheckBox[7];
            TB_Sounds = new System.Windows.Forms.TextBox[7];
            FindFile = new System.Windows.Forms.Button[7];
            TestSound = new System.Windows.Forms.Button[7];
            JackpotCode = "";
            InitializeComponent();
        }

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
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Standard Win32 message ids. WM_GETTEXTLENGTH returns the text length without its
        /// terminator. A buffer passed with WM_GETTEXT must therefore allow one extra character,
        /// for example 11 for a 10-character title.
        /// </summary>
        private const int WM_GETTEXT = 0xD;
        private const int WM_GETTEXTLENGTH = 0xE;
        public static string VersionNo = " v1.06";
        public static string DefaultPath;
        /// <summary>
        /// Sized 26 for the 25 card labels numbered 1 to 25, so each label can sit at its own
        /// number and slot 0 is left over.
        /// </summary>
        public static System.Windows.Forms.Label[] CardGrid = new System.Windows.Forms.Label[26];
        public static bool LabelClicked = false;
        /// <summary>
        /// Six slots for the five spin labels and five spin pictures, which leaves room for
        /// numbering them from 1.
        /// </summary>
        public static Label[] LabelSpins = new Label[6];
        public static PictureBox[] PictureSpins = new PictureBox[6];
        /// <summary>
        /// Seven slots. The defaults are numbered 0 to 6 and fill the array, while the game
        /// pictures are numbered 1 to 6.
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
        /// VBByRefStr passes the string as a writable buffer and copies the result back into the
        /// variable. Buffer must already hold at least length characters before the call.
        /// </summary>
        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiGetText",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern string DapiGetText([MarshalAs(UnmanagedType.VBByRefStr)]ref string Buffer,
                                                  int length, int Timeout);

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiSpeak",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiSpeak([MarshalAs(UnmanagedType.VBByRefStr)]ref string txt, int Timeout);

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiThink",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiThink([MarshalAs(UnmanagedType.VBByRefStr)]ref string txt, int Timeout);

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiESP",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiESP([MarshalAs(UnmanagedType.VBByRefStr)]ref string Avatar,
                                            [MarshalAs(UnmanagedType.VBByRefStr)]ref string txt, int Timeout);

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiPressButton",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiPressButton(short ButtonNumber);

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiIsButtonActive",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiIsButtonActive(short ButtonNumber);

        [DllImport("vzdapiold.dll",
        EntryPoint = "DapiSetVZWindow",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        private static extern bool DapiSetVZWindow(int Window);

        /// <summary>
        /// Same buffer rule as DapiGetText: Buffer has to be pre-filled to length characters before
        /// the call.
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
                                             [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpWindowName);    // window name

        /// <summary>
        /// The handle is normally one returned by FindWindow. FindWindow returns 0 when no window
        /// matches, so check for that before renaming.
        /// </summary>
        [DllImport("user32",
        EntryPoint = "SetWindowTextA",
        CharSet = CharSet.Ansi,
        ExactSpelling = true,
        CallingConvention = CallingConvention.StdCall, SetLastError = true)]
        public static extern int SetWindowText(int hwnd,     // handle to destination window 
                                                [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpString);    // title bar string

        /// <summary>
        /// Two imports share the SendMessageA entry point. This one sends a plain number as lParam,
        /// for messages such as WM_GETTEXTLENGTH.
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

        /// <summary>
        /// This import passes lParam as a writable string buffer, for messages such as WM_GETTEXT
        /// that fill in text or read it.
        /// </summary>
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
        public System.Windows.Forms.TextBox[] TB_Sounds;
        public System.Windows.Forms.Button[] FindFile;
        public System.Windows.Forms.Button[] TestSound;
        /// <summary>
        /// With SND_ASYNC, PlaySound returns at once and the sound plays in the background.
        /// SND_FILENAME makes the name a file path rather than an alias. Together the flags are
        /// 0x20001.
        /// </summary>
        public const int SND_ASYNC = 0x1;
        public const int SND_FILENAME = 0x00020000;
        public string JackpotCode;

        /// <summary>
        /// lpszSoundName is passed by reference as a buffer, so the caller's string variable is
        /// what reaches the native call.
        /// </summary>
        [DllImport("winmm.dll",
        EntryPoint = "PlaySound",
        CharSet = CharSet.Auto,
        SetLastError = true,
        CallingConvention = CallingConvention.StdCall)]
        private static extern int PlaySound([MarshalAs(UnmanagedType.VBByRefStr)]ref string lpszSoundName, 
                                             int hModule, int dwFlags);

        /// <summary>
        /// These counters are static, so every Form1 instance shares them. They start at zero when
        /// the class loads, not when a form is created.
        /// </summary>
        public static int RoundNumber = 0;
        public static int SuperJoker = 0;
        public static int CherubNumber = 0;
        public static int DevilPoints = 0;
        #region signore

        private DateTime a;
        private DateTime b;
        private DateTime c;
        private DateTime d;
        private DateTime f;
        private DateTime g;
        #endregion signore

        /// <summary>
        /// Windows Forms needs a single-threaded apartment on the UI thread for COM-based features
        /// such as dialogs and the clipboard.
        /// </summary>
        [STAThread]
        public static void Main() {
            Application.Run(new Form1());
        }

        /// <summary>
        /// Components are released only when disposing is true. A finalizer-driven call must not
        /// touch other managed objects. The base call always runs so the form's own handle is
        /// freed.
        /// </summary>
        protected override void Dispose(bool disposing) {
            if (disposing && components != null) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

/// <summary>
/// Wraps the designer field so that swapping the control moves the Click handler with it. The old
/// control is unhooked first, so it stops firing RadioButton1_Click and no control ends up with the
/// handler twice. A null value simply leaves nothing hooked. Synchronized locks the setter on this
/// instance while it runs.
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
		// Without this detach, the replaced control would keep raising RadioButton1_Click after it
		// is no longer the field's value.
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
}
}
