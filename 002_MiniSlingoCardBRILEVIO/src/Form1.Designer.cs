using System.Resources;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace MiniSlingoCardBRILEVIO
{
	public partial class Form1 : Form
	{
		internal virtual System.Windows.Forms.Button Button_Sound5 {
			get { return this._Button_Sound5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Sound5 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Sound3 {
			get { return this._Button_Sound3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Sound3 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Sound4 {
			get { return this._Button_Sound4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Sound4 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test2 {
			get { return this._Button_Test2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Test2 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test3 {
			get { return this._Button_Test3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Test3 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test4 {
			get { return this._Button_Test4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Test4 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test5 {
			get { return this._Button_Test5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Test5 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test1 {
			get { return this._Button_Test1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Test1 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test0 {
			get { return this._Button_Test0; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Test0 = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox GB_PictureValues {
			get { return this._GB_PictureValues; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GB_PictureValues = value;
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_Pictures {
			get { return this._MI_Pictures; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_Pictures != null)) {
					this._MI_Pictures.Click -= new System.EventHandler(MI_Pictures_Click);
				}
				this._MI_Pictures = value;
				if ((this._MI_Pictures != null)) {
					this._MI_Pictures.Click += new System.EventHandler(MI_Pictures_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.GroupBox GB_FullSize {
			get { return this._GB_FullSize; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GB_FullSize = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label_Devil {
			get { return this._Label_Devil; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label_Devil = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label_Cherub {
			get { return this._Label_Cherub; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label_Cherub = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label_Super {
			get { return this._Label_Super; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label_Super = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default2 {
			get { return this._PB_Default2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_Default2 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default6 {
			get { return this._PB_Default6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_Default6 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default4 {
			get { return this._PB_Default4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_Default4 = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label_Joker {
			get { return this._Label_Joker; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label_Joker = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default3 {
			get { return this._PB_Default3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_Default3 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default5 {
			get { return this._PB_Default5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_Default5 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default0 {
			get { return this._PB_Default0; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_Default0 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default1 {
			get { return this._PB_Default1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_Default1 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics1 {
			get { return this._PB_GamePics1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_GamePics1 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics5 {
			get { return this._PB_GamePics5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_GamePics5 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics2 {
			get { return this._PB_GamePics2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_GamePics2 = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label_Gold {
			get { return this._Label_Gold; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label_Gold = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics6 {
			get { return this._PB_GamePics6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_GamePics6 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics4 {
			get { return this._PB_GamePics4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_GamePics4 = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics3 {
			get { return this._PB_GamePics3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PB_GamePics3 = value;
			}
		}

		internal virtual System.Windows.Forms.ContextMenu CM_EditBigPic {
			get { return this._CM_EditBigPic; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._CM_EditBigPic = value;
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_ChangeBigPic {
			get { return this._MI_ChangeBigPic; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_ChangeBigPic != null)) {
					this._MI_ChangeBigPic.Click -= new System.EventHandler(MI_ChangeBigPic_Click);
				}
				this._MI_ChangeBigPic = value;
				if ((this._MI_ChangeBigPic != null)) {
					this._MI_ChangeBigPic.Click += new System.EventHandler(MI_ChangeBigPic_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_DefaultPics {
			get { return this._MI_DefaultPics; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_DefaultPics != null)) {
					this._MI_DefaultPics.Click -= new System.EventHandler(MI_DefaultPics_Click);
				}
				this._MI_DefaultPics = value;
				if ((this._MI_DefaultPics != null)) {
					this._MI_DefaultPics.Click += new System.EventHandler(MI_DefaultPics_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_LargeCherub {
			get { return this._MI_LargeCherub; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_LargeCherub != null)) {
					this._MI_LargeCherub.Click -= new System.EventHandler(MI_LargeCherub_Click);
				}
				this._MI_LargeCherub = value;
				if ((this._MI_LargeCherub != null)) {
					this._MI_LargeCherub.Click += new System.EventHandler(MI_LargeCherub_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MenuItem5 {
			get { return this._MenuItem5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._MenuItem5 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test6 {
			get { return this._Button_Test6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Test6 = value;
			}
		}

		internal virtual System.Windows.Forms.Label Label_Free {
			get { return this._Label_Free; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label_Free = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox CB_RenameWindows {
			get { return this._CB_RenameWindows; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._CB_RenameWindows != null)) {
					this._CB_RenameWindows.Click -= new System.EventHandler(CB_RenameWindows_CheckedChanged);
				}
				this._CB_RenameWindows = value;
				if ((this._CB_RenameWindows != null)) {
					this._CB_RenameWindows.Click += new System.EventHandler(CB_RenameWindows_CheckedChanged);
				}
			}
		}

		internal virtual System.Windows.Forms.CheckBox CB_SlingoSound {
			get { return this._CB_SlingoSound; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._CB_SlingoSound = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox TB_SlingoSound {
			get { return this._TB_SlingoSound; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TB_SlingoSound = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Sound6 {
			get { return this._Button_Sound6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Button_Sound6 = value;
			}
		}

		internal virtual System.Windows.Forms.Button Button_Register {
			get { return this._Button_Register; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Register != null)) {
					this._Button_Register.Click -= new System.EventHandler(Button_Register_Click);
				}
				this._Button_Register = value;
				if ((this._Button_Register != null)) {
					this._Button_Register.Click += new System.EventHandler(Button_Register_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_GetSpins {
			get { return this._Button_GetSpins; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_GetSpins != null)) {
					this._Button_GetSpins.Click -= new System.EventHandler(Button_GetSpins_Click);
				}
				this._Button_GetSpins = value;
				if ((this._Button_GetSpins != null)) {
					this._Button_GetSpins.Click += new System.EventHandler(Button_GetSpins_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_Exit {
			get { return this._MI_Exit; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_Exit != null)) {
					this._MI_Exit.Click -= new System.EventHandler(MI_Exit_Click);
				}
				this._MI_Exit = value;
				if ((this._MI_Exit != null)) {
					this._MI_Exit.Click += new System.EventHandler(MI_Exit_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_AlwaysOnTop {
			get { return this._MI_AlwaysOnTop; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_AlwaysOnTop != null)) {
					this._MI_AlwaysOnTop.Click -= new System.EventHandler(MI_AlwaysOnTop_Click);
				}
				this._MI_AlwaysOnTop = value;
				if ((this._MI_AlwaysOnTop != null)) {
					this._MI_AlwaysOnTop.Click += new System.EventHandler(MI_AlwaysOnTop_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_Reset {
			get { return this._MI_Reset; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_Reset != null)) {
					this._MI_Reset.Click -= new System.EventHandler(MI_Reset_Click);
				}
				this._MI_Reset = value;
				if ((this._MI_Reset != null)) {
					this._MI_Reset.Click += new System.EventHandler(MI_Reset_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.Timer Cherub_TimerOn {
			get { return this._Cherub_TimerOn; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Cherub_TimerOn != null)) {
					this._Cherub_TimerOn.Tick -= new System.EventHandler(Cherub_TimerOn_Tick);
				}
				this._Cherub_TimerOn = value;
				if ((this._Cherub_TimerOn != null)) {
					this._Cherub_TimerOn.Tick += new System.EventHandler(Cherub_TimerOn_Tick);
				}
			}
		}

		internal virtual System.Windows.Forms.Timer Cherub_TimerOff {
			get { return this._Cherub_TimerOff; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Cherub_TimerOff != null)) {
					this._Cherub_TimerOff.Tick -= new System.EventHandler(Cherub_TimerOff_Tick);
				}
				this._Cherub_TimerOff = value;
				if ((this._Cherub_TimerOff != null)) {
					this._Cherub_TimerOff.Tick += new System.EventHandler(Cherub_TimerOff_Tick);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_Animation {
			get { return this._MI_Animation; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_Animation != null)) {
					this._MI_Animation.Click -= new System.EventHandler(MI_Animation_Click);
				}
				this._MI_Animation = value;
				if ((this._MI_Animation != null)) {
					this._MI_Animation.Click += new System.EventHandler(MI_Animation_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_PlaySounds {
			get { return this._MI_PlaySounds; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_PlaySounds != null)) {
					this._MI_PlaySounds.Click -= new System.EventHandler(MI_PlaySounds_Click);
				}
				this._MI_PlaySounds = value;
				if ((this._MI_PlaySounds != null)) {
					this._MI_PlaySounds.Click += new System.EventHandler(MI_PlaySounds_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.MenuItem MI_EditSounds {
			get { return this._MI_EditSounds; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._MI_EditSounds != null)) {
					this._MI_EditSounds.Click -= new System.EventHandler(MI_EditSounds_Click);
				}
				this._MI_EditSounds = value;
				if ((this._MI_EditSounds != null)) {
					this._MI_EditSounds.Click += new System.EventHandler(MI_EditSounds_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_ExitSounds {
			get { return this._Button_ExitSounds; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_ExitSounds != null)) {
					this._Button_ExitSounds.Click -= new System.EventHandler(Button_ExitSounds_Click);
				}
				this._Button_ExitSounds = value;
				if ((this._Button_ExitSounds != null)) {
					this._Button_ExitSounds.Click += new System.EventHandler(Button_ExitSounds_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_DefaultSounds {
			get { return this._Button_DefaultSounds; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_DefaultSounds != null)) {
					this._Button_DefaultSounds.Click -= new System.EventHandler(Button_DefaultSounds_Click);
				}
				this._Button_DefaultSounds = value;
				if ((this._Button_DefaultSounds != null)) {
					this._Button_DefaultSounds.Click += new System.EventHandler(Button_DefaultSounds_Click);
				}
			}
		}

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
			this.RichTextBox1 = new System.Windows.Forms.RichTextBox();
			this.CB_RenameWindows = new System.Windows.Forms.CheckBox();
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
			this.TB_HostName = new System.Windows.Forms.TextBox();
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
			this.Lable_Spin3 = new System.Windows.Forms.Label();
			this.Lable_Spin2 = new System.Windows.Forms.Label();
			this.Lable_Spin1 = new System.Windows.Forms.Label();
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
			this.MI_Pictures = new System.Windows.Forms.MenuItem();
			this._MenuItem3 = new System.Windows.Forms.MenuItem();
			this.MI_AlwaysOnTop = new System.Windows.Forms.MenuItem();
			this.MI_Animation = new System.Windows.Forms.MenuItem();
			this.MI_PlaySounds = new System.Windows.Forms.MenuItem();
			this.MI_EditSounds = new System.Windows.Forms.MenuItem();
			this._Label_Used = new System.Windows.Forms.Label();
			this._Label_Default = new System.Windows.Forms.Label();
			this.PB_GamePics1 = new System.Windows.Forms.PictureBox();
			this.PB_GamePics5 = new System.Windows.Forms.PictureBox();
			this.PB_GamePics2 = new System.Windows.Forms.PictureBox();
			this.PB_GamePics6 = new System.Windows.Forms.PictureBox();
			this.PB_GamePics4 = new System.Windows.Forms.PictureBox();
			this.PB_GamePics3 = new System.Windows.Forms.PictureBox();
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
			this.Button_Sound5 = new System.Windows.Forms.Button();
			this._CB_FreeSound = new System.Windows.Forms.CheckBox();
			this._TB_FreeSound = new System.Windows.Forms.TextBox();
			this.Button_Sound3 = new System.Windows.Forms.Button();
			this._CB_JokerSound = new System.Windows.Forms.CheckBox();
			this._TB_JokerSound = new System.Windows.Forms.TextBox();
			this._CB_SuperSound = new System.Windows.Forms.CheckBox();
			this.Button_Sound4 = new System.Windows.Forms.Button();
			this._TB_SuperSound = new System.Windows.Forms.TextBox();
			this.Button_ExitSounds = new System.Windows.Forms.Button();
			this.Button_DefaultSounds = new System.Windows.Forms.Button();
			this._CB_GoldSound = new System.Windows.Forms.CheckBox();
			this._TB_GoldSound = new System.Windows.Forms.TextBox();
			this.Button_Test2 = new System.Windows.Forms.Button();
			this.Button_Test3 = new System.Windows.Forms.Button();
			this.Button_Test0 = new System.Windows.Forms.Button();
			this.Button_Test4 = new System.Windows.Forms.Button();
			this.Button_Test5 = new System.Windows.Forms.Button();
			this.Button_Test1 = new System.Windows.Forms.Button();
			this.TB_SlingoSound = new System.Windows.Forms.TextBox();
			this.Button_Test6 = new System.Windows.Forms.Button();
			this.CB_SlingoSound = new System.Windows.Forms.CheckBox();
			this.Button_Sound6 = new System.Windows.Forms.Button();
			this.GB_PictureValues = new System.Windows.Forms.GroupBox();
			this.CM_EditBigPic = new System.Windows.Forms.ContextMenu();
			this.MI_ChangeBigPic = new System.Windows.Forms.MenuItem();
			this.MI_LargeCherub = new System.Windows.Forms.MenuItem();
			this.MenuItem5 = new System.Windows.Forms.MenuItem();
			this.MI_DefaultPics = new System.Windows.Forms.MenuItem();
			this.Label_Devil = new System.Windows.Forms.Label();
			this.Label_Cherub = new System.Windows.Forms.Label();
			this.Label_Super = new System.Windows.Forms.Label();
			this.Label_Joker = new System.Windows.Forms.Label();
			this.Label_Gold = new System.Windows.Forms.Label();
			this.Label_Free = new System.Windows.Forms.Label();
			this.GB_FullSize = new System.Windows.Forms.GroupBox();
			this.PB_Default1 = new System.Windows.Forms.PictureBox();
			this.PB_Default2 = new System.Windows.Forms.PictureBox();
			this.PB_Default6 = new System.Windows.Forms.PictureBox();
			this.PB_Default4 = new System.Windows.Forms.PictureBox();
			this.PB_Default3 = new System.Windows.Forms.PictureBox();
			this.PB_Default5 = new System.Windows.Forms.PictureBox();
			this.PB_Default0 = new System.Windows.Forms.PictureBox();
			this._GB_SoundSettings.SuspendLayout();
			this.GB_PictureValues.SuspendLayout();
			this.SuspendLayout();
			//
			//RichTextBox1
			//
			this.RichTextBox1.Location = new System.Drawing.Point(408, 138);
			this.RichTextBox1.Name = "RichTextBox1";
			this.RichTextBox1.Size = new System.Drawing.Size(42, 30);
			this.RichTextBox1.TabIndex = 11;
			this.RichTextBox1.Text = "RichTextBox1";
			this.RichTextBox1.WordWrap = false;
			//
			//CB_RenameWindows
			//
			this.CB_RenameWindows.Location = new System.Drawing.Point(516, 396);
			this.CB_RenameWindows.Name = "CB_RenameWindows";
			this.CB_RenameWindows.Size = new System.Drawing.Size(162, 18);
			this.CB_RenameWindows.TabIndex = 25;
			this.CB_RenameWindows.Text = "ReName Vzones Windows";
			//
			//CardLabel1
			//
			this._CardLabel1.BackColor = System.Drawing.Color.White;
			this._CardLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel1.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel1.Location = new System.Drawing.Point(0, 0);
			this._CardLabel1.Name = "CardLabel1";
			this._CardLabel1.Size = new System.Drawing.Size(60, 54);
			this._CardLabel1.TabIndex = 28;
			this._CardLabel1.Text = "75";
			this._CardLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel6
			//
			this._CardLabel6.BackColor = System.Drawing.Color.White;
			this._CardLabel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel6.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel6.Location = new System.Drawing.Point(60, 0);
			this._CardLabel6.Name = "CardLabel6";
			this._CardLabel6.Size = new System.Drawing.Size(60, 54);
			this._CardLabel6.TabIndex = 28;
			this._CardLabel6.Text = "75";
			this._CardLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel11
			//
			this._CardLabel11.BackColor = System.Drawing.Color.White;
			this._CardLabel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel11.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel11.Location = new System.Drawing.Point(120, 0);
			this._CardLabel11.Name = "CardLabel11";
			this._CardLabel11.Size = new System.Drawing.Size(60, 54);
			this._CardLabel11.TabIndex = 28;
			this._CardLabel11.Text = "75";
			this._CardLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel16
			//
			this._CardLabel16.BackColor = System.Drawing.Color.White;
			this._CardLabel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel16.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel16.Location = new System.Drawing.Point(180, 0);
			this._CardLabel16.Name = "CardLabel16";
			this._CardLabel16.Size = new System.Drawing.Size(60, 54);
			this._CardLabel16.TabIndex = 28;
			this._CardLabel16.Text = "75";
			this._CardLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel2
			//
			this._CardLabel2.BackColor = System.Drawing.Color.White;
			this._CardLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel2.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel2.Location = new System.Drawing.Point(0, 54);
			this._CardLabel2.Name = "CardLabel2";
			this._CardLabel2.Size = new System.Drawing.Size(60, 54);
			this._CardLabel2.TabIndex = 28;
			this._CardLabel2.Text = "75";
			this._CardLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel7
			//
			this._CardLabel7.BackColor = System.Drawing.Color.White;
			this._CardLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel7.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel7.Location = new System.Drawing.Point(60, 54);
			this._CardLabel7.Name = "CardLabel7";
			this._CardLabel7.Size = new System.Drawing.Size(60, 54);
			this._CardLabel7.TabIndex = 28;
			this._CardLabel7.Text = "73";
			this._CardLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel12
			//
			this._CardLabel12.BackColor = System.Drawing.Color.White;
			this._CardLabel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel12.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel12.Location = new System.Drawing.Point(120, 54);
			this._CardLabel12.Name = "CardLabel12";
			this._CardLabel12.Size = new System.Drawing.Size(60, 54);
			this._CardLabel12.TabIndex = 28;
			this._CardLabel12.Text = "75";
			this._CardLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel17
			//
			this._CardLabel17.BackColor = System.Drawing.Color.White;
			this._CardLabel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel17.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel17.Location = new System.Drawing.Point(180, 54);
			this._CardLabel17.Name = "CardLabel17";
			this._CardLabel17.Size = new System.Drawing.Size(60, 54);
			this._CardLabel17.TabIndex = 28;
			this._CardLabel17.Text = "75";
			this._CardLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel3
			//
			this._CardLabel3.BackColor = System.Drawing.Color.White;
			this._CardLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel3.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel3.Location = new System.Drawing.Point(0, 108);
			this._CardLabel3.Name = "CardLabel3";
			this._CardLabel3.Size = new System.Drawing.Size(60, 54);
			this._CardLabel3.TabIndex = 28;
			this._CardLabel3.Text = "75";
			this._CardLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel8
			//
			this._CardLabel8.BackColor = System.Drawing.Color.White;
			this._CardLabel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel8.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel8.Location = new System.Drawing.Point(60, 108);
			this._CardLabel8.Name = "CardLabel8";
			this._CardLabel8.Size = new System.Drawing.Size(60, 54);
			this._CardLabel8.TabIndex = 28;
			this._CardLabel8.Text = "75";
			this._CardLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel13
			//
			this._CardLabel13.BackColor = System.Drawing.Color.White;
			this._CardLabel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel13.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel13.Location = new System.Drawing.Point(120, 108);
			this._CardLabel13.Name = "CardLabel13";
			this._CardLabel13.Size = new System.Drawing.Size(60, 54);
			this._CardLabel13.TabIndex = 28;
			this._CardLabel13.Text = "75";
			this._CardLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel18
			//
			this._CardLabel18.BackColor = System.Drawing.Color.White;
			this._CardLabel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel18.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel18.Location = new System.Drawing.Point(180, 108);
			this._CardLabel18.Name = "CardLabel18";
			this._CardLabel18.Size = new System.Drawing.Size(60, 54);
			this._CardLabel18.TabIndex = 28;
			this._CardLabel18.Text = "75";
			this._CardLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel4
			//
			this._CardLabel4.BackColor = System.Drawing.Color.White;
			this._CardLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel4.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel4.Location = new System.Drawing.Point(0, 162);
			this._CardLabel4.Name = "CardLabel4";
			this._CardLabel4.Size = new System.Drawing.Size(60, 54);
			this._CardLabel4.TabIndex = 28;
			this._CardLabel4.Text = "75";
			this._CardLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel9
			//
			this._CardLabel9.BackColor = System.Drawing.Color.White;
			this._CardLabel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel9.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel9.Location = new System.Drawing.Point(60, 162);
			this._CardLabel9.Name = "CardLabel9";
			this._CardLabel9.Size = new System.Drawing.Size(60, 54);
			this._CardLabel9.TabIndex = 28;
			this._CardLabel9.Text = "75";
			this._CardLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel14
			//
			this._CardLabel14.BackColor = System.Drawing.Color.White;
			this._CardLabel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel14.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel14.Location = new System.Drawing.Point(120, 162);
			this._CardLabel14.Name = "CardLabel14";
			this._CardLabel14.Size = new System.Drawing.Size(60, 54);
			this._CardLabel14.TabIndex = 28;
			this._CardLabel14.Text = "75";
			this._CardLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel19
			//
			this._CardLabel19.BackColor = System.Drawing.Color.White;
			this._CardLabel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel19.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel19.Location = new System.Drawing.Point(180, 162);
			this._CardLabel19.Name = "CardLabel19";
			this._CardLabel19.Size = new System.Drawing.Size(60, 54);
			this._CardLabel19.TabIndex = 28;
			this._CardLabel19.Text = "75";
			this._CardLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Button_Register
			//
			this.Button_Register.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button_Register.Location = new System.Drawing.Point(6, 366);
			this.Button_Register.Name = "Button_Register";
			this.Button_Register.Size = new System.Drawing.Size(60, 30);
			this.Button_Register.TabIndex = 8;
			this.Button_Register.TabStop = false;
			this.Button_Register.Text = "Register";
			//
			//TB_HostName
			//
			this.TB_HostName.BackColor = System.Drawing.Color.White;
			this.TB_HostName.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.TB_HostName.Location = new System.Drawing.Point(6, 342);
			this.TB_HostName.Name = "TB_HostName";
			this.TB_HostName.ReadOnly = true;
			this.TB_HostName.Size = new System.Drawing.Size(60, 20);
			this.TB_HostName.TabIndex = 7;
			this.TB_HostName.TabStop = false;
			this.TB_HostName.Text = "";
			//
			//CardLabel23
			//
			this._CardLabel23.BackColor = System.Drawing.Color.White;
			this._CardLabel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel23.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel23.Location = new System.Drawing.Point(240, 108);
			this._CardLabel23.Name = "CardLabel23";
			this._CardLabel23.Size = new System.Drawing.Size(60, 54);
			this._CardLabel23.TabIndex = 28;
			this._CardLabel23.Text = "75";
			this._CardLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel22
			//
			this._CardLabel22.BackColor = System.Drawing.Color.White;
			this._CardLabel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel22.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel22.Location = new System.Drawing.Point(240, 54);
			this._CardLabel22.Name = "CardLabel22";
			this._CardLabel22.Size = new System.Drawing.Size(60, 54);
			this._CardLabel22.TabIndex = 28;
			this._CardLabel22.Text = "75";
			this._CardLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel24
			//
			this._CardLabel24.BackColor = System.Drawing.Color.White;
			this._CardLabel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel24.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel24.Location = new System.Drawing.Point(240, 162);
			this._CardLabel24.Name = "CardLabel24";
			this._CardLabel24.Size = new System.Drawing.Size(60, 54);
			this._CardLabel24.TabIndex = 28;
			this._CardLabel24.Text = "75";
			this._CardLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel21
			//
			this._CardLabel21.BackColor = System.Drawing.Color.White;
			this._CardLabel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel21.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel21.Location = new System.Drawing.Point(240, 0);
			this._CardLabel21.Name = "CardLabel21";
			this._CardLabel21.Size = new System.Drawing.Size(60, 54);
			this._CardLabel21.TabIndex = 28;
			this._CardLabel21.Text = "75";
			this._CardLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel20
			//
			this._CardLabel20.BackColor = System.Drawing.Color.White;
			this._CardLabel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel20.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel20.Location = new System.Drawing.Point(180, 216);
			this._CardLabel20.Name = "CardLabel20";
			this._CardLabel20.Size = new System.Drawing.Size(60, 54);
			this._CardLabel20.TabIndex = 28;
			this._CardLabel20.Text = "75";
			this._CardLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel15
			//
			this._CardLabel15.BackColor = System.Drawing.Color.White;
			this._CardLabel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel15.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel15.Location = new System.Drawing.Point(120, 216);
			this._CardLabel15.Name = "CardLabel15";
			this._CardLabel15.Size = new System.Drawing.Size(60, 54);
			this._CardLabel15.TabIndex = 28;
			this._CardLabel15.Text = "75";
			this._CardLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel10
			//
			this._CardLabel10.BackColor = System.Drawing.Color.White;
			this._CardLabel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel10.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel10.Location = new System.Drawing.Point(60, 216);
			this._CardLabel10.Name = "CardLabel10";
			this._CardLabel10.Size = new System.Drawing.Size(60, 54);
			this._CardLabel10.TabIndex = 28;
			this._CardLabel10.Text = "75";
			this._CardLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel5
			//
			this._CardLabel5.BackColor = System.Drawing.Color.White;
			this._CardLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel5.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel5.Location = new System.Drawing.Point(0, 216);
			this._CardLabel5.Name = "CardLabel5";
			this._CardLabel5.Size = new System.Drawing.Size(60, 54);
			this._CardLabel5.TabIndex = 28;
			this._CardLabel5.Text = "75";
			this._CardLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//CardLabel25
			//
			this._CardLabel25.BackColor = System.Drawing.Color.White;
			this._CardLabel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._CardLabel25.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._CardLabel25.Location = new System.Drawing.Point(240, 216);
			this._CardLabel25.Name = "CardLabel25";
			this._CardLabel25.Size = new System.Drawing.Size(60, 54);
			this._CardLabel25.TabIndex = 28;
			this._CardLabel25.Text = "75";
			this._CardLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Button_WTG
			//
			this.Button_WTG.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button_WTG.Location = new System.Drawing.Point(114, 402);
			this.Button_WTG.Name = "Button_WTG";
			this.Button_WTG.Size = new System.Drawing.Size(72, 18);
			this.Button_WTG.TabIndex = 8;
			this.Button_WTG.TabStop = false;
			this.Button_WTG.Text = "WTG";
			//
			//Button_GoodLuck
			//
			this.Button_GoodLuck.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button_GoodLuck.Location = new System.Drawing.Point(192, 402);
			this.Button_GoodLuck.Name = "Button_GoodLuck";
			this.Button_GoodLuck.Size = new System.Drawing.Size(102, 18);
			this.Button_GoodLuck.TabIndex = 8;
			this.Button_GoodLuck.TabStop = false;
			this.Button_GoodLuck.Text = "GoodLuck";
			//
			//Button_TY4Hosting
			//
			this.Button_TY4Hosting.Font = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button_TY4Hosting.Location = new System.Drawing.Point(6, 402);
			this.Button_TY4Hosting.Name = "Button_TY4Hosting";
			this.Button_TY4Hosting.Size = new System.Drawing.Size(102, 18);
			this.Button_TY4Hosting.TabIndex = 8;
			this.Button_TY4Hosting.TabStop = false;
			this.Button_TY4Hosting.Text = "TY For Hosting";
			//
			//Lable_Spin3
			//
			this.Lable_Spin3.BackColor = System.Drawing.Color.White;
			this.Lable_Spin3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Lable_Spin3.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Lable_Spin3.Location = new System.Drawing.Point(120, 282);
			this.Lable_Spin3.Name = "Lable_Spin3";
			this.Lable_Spin3.Size = new System.Drawing.Size(60, 54);
			this.Lable_Spin3.TabIndex = 28;
			this.Lable_Spin3.Text = "J";
			this.Lable_Spin3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Lable_Spin2
			//
			this.Lable_Spin2.BackColor = System.Drawing.Color.White;
			this.Lable_Spin2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Lable_Spin2.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Lable_Spin2.Location = new System.Drawing.Point(60, 282);
			this.Lable_Spin2.Name = "Lable_Spin2";
			this.Lable_Spin2.Size = new System.Drawing.Size(60, 54);
			this.Lable_Spin2.TabIndex = 28;
			this.Lable_Spin2.Text = "73";
			this.Lable_Spin2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Lable_Spin1
			//
			this.Lable_Spin1.BackColor = System.Drawing.Color.White;
			this.Lable_Spin1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Lable_Spin1.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Lable_Spin1.Location = new System.Drawing.Point(0, 282);
			this.Lable_Spin1.Name = "Lable_Spin1";
			this.Lable_Spin1.Size = new System.Drawing.Size(60, 54);
			this.Lable_Spin1.TabIndex = 28;
			this.Lable_Spin1.Text = "70";
			this.Lable_Spin1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Lable_Spin5
			//
			this._Lable_Spin5.BackColor = System.Drawing.Color.White;
			this._Lable_Spin5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._Lable_Spin5.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._Lable_Spin5.Location = new System.Drawing.Point(240, 282);
			this._Lable_Spin5.Name = "Lable_Spin5";
			this._Lable_Spin5.Size = new System.Drawing.Size(60, 54);
			this._Lable_Spin5.TabIndex = 28;
			this._Lable_Spin5.Text = "75";
			this._Lable_Spin5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Lable_Spin4
			//
			this._Lable_Spin4.BackColor = System.Drawing.Color.White;
			this._Lable_Spin4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._Lable_Spin4.Font = new System.Drawing.Font("Microsoft Sans Serif", 22F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._Lable_Spin4.Location = new System.Drawing.Point(180, 282);
			this._Lable_Spin4.Name = "Lable_Spin4";
			this._Lable_Spin4.Size = new System.Drawing.Size(60, 54);
			this._Lable_Spin4.TabIndex = 28;
			this._Lable_Spin4.Text = "75";
			this._Lable_Spin4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//PictureBox1
			//
			this._PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke;
			this._PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._PictureBox1.Location = new System.Drawing.Point(0, 282);
			this._PictureBox1.Name = "PictureBox1";
			this._PictureBox1.Size = new System.Drawing.Size(60, 54);
			this._PictureBox1.TabIndex = 30;
			this._PictureBox1.TabStop = false;
			//
			//PictureBox2
			//
			this._PictureBox2.BackColor = System.Drawing.Color.WhiteSmoke;
			this._PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._PictureBox2.Location = new System.Drawing.Point(60, 282);
			this._PictureBox2.Name = "PictureBox2";
			this._PictureBox2.Size = new System.Drawing.Size(60, 54);
			this._PictureBox2.TabIndex = 30;
			this._PictureBox2.TabStop = false;
			//
			//PictureBox3
			//
			this._PictureBox3.BackColor = System.Drawing.Color.WhiteSmoke;
			this._PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._PictureBox3.Location = new System.Drawing.Point(120, 282);
			this._PictureBox3.Name = "PictureBox3";
			this._PictureBox3.Size = new System.Drawing.Size(60, 54);
			this._PictureBox3.TabIndex = 30;
			this._PictureBox3.TabStop = false;
			//
			//PictureBox4
			//
			this._PictureBox4.BackColor = System.Drawing.Color.WhiteSmoke;
			this._PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._PictureBox4.Location = new System.Drawing.Point(180, 282);
			this._PictureBox4.Name = "PictureBox4";
			this._PictureBox4.Size = new System.Drawing.Size(60, 54);
			this._PictureBox4.TabIndex = 30;
			this._PictureBox4.TabStop = false;
			//
			//PictureBox5
			//
			this._PictureBox5.BackColor = System.Drawing.Color.WhiteSmoke;
			this._PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._PictureBox5.Location = new System.Drawing.Point(240, 282);
			this._PictureBox5.Name = "PictureBox5";
			this._PictureBox5.Size = new System.Drawing.Size(60, 54);
			this._PictureBox5.TabIndex = 30;
			this._PictureBox5.TabStop = false;
			//
			//Button_GetSpins
			//
			this.Button_GetSpins.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Button_GetSpins.Location = new System.Drawing.Point(204, 342);
			this.Button_GetSpins.Name = "Button_GetSpins";
			this.Button_GetSpins.Size = new System.Drawing.Size(90, 54);
			this.Button_GetSpins.TabIndex = 8;
			this.Button_GetSpins.TabStop = false;
			this.Button_GetSpins.Text = "Get Spins";
			//
			//TB_FreeSpins
			//
			this._TB_FreeSpins.BackColor = System.Drawing.Color.White;
			this._TB_FreeSpins.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._TB_FreeSpins.Location = new System.Drawing.Point(72, 342);
			this._TB_FreeSpins.Name = "TB_FreeSpins";
			this._TB_FreeSpins.ReadOnly = true;
			this._TB_FreeSpins.Size = new System.Drawing.Size(60, 20);
			this._TB_FreeSpins.TabIndex = 31;
			this._TB_FreeSpins.TabStop = false;
			this._TB_FreeSpins.Text = "0";
			this._TB_FreeSpins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
			//
			//TB_Points
			//
			this._TB_Points.BackColor = System.Drawing.Color.White;
			this._TB_Points.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._TB_Points.Location = new System.Drawing.Point(138, 342);
			this._TB_Points.Name = "TB_Points";
			this._TB_Points.ReadOnly = true;
			this._TB_Points.Size = new System.Drawing.Size(60, 20);
			this._TB_Points.TabIndex = 31;
			this._TB_Points.TabStop = false;
			this._TB_Points.Text = "0";
			this._TB_Points.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
			//
			//Label1
			//
			this._Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._Label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._Label1.Location = new System.Drawing.Point(72, 366);
			this._Label1.Name = "Label1";
			this._Label1.Size = new System.Drawing.Size(60, 30);
			this._Label1.TabIndex = 32;
			this._Label1.Text = "Free Spins";
			this._Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label2
			//
			this._Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._Label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._Label2.Location = new System.Drawing.Point(138, 366);
			this._Label2.Name = "Label2";
			this._Label2.Size = new System.Drawing.Size(60, 30);
			this._Label2.TabIndex = 32;
			this._Label2.Text = "Points";
			this._Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//MainMenu1
			//
			this._MainMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this._MenuItem1, this._MenuItem2, this._MenuItem3});
			//
			//MenuItem1
			//
			this._MenuItem1.Index = 0;
			this._MenuItem1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_Reset, this._MenuItem4, this.MI_Exit});
			this._MenuItem1.Text = "File";
			//
			//MI_Reset
			//
			this.MI_Reset.Index = 0;
			this.MI_Reset.Text = "Reset";
			//
			//MenuItem4
			//
			this._MenuItem4.Index = 1;
			this._MenuItem4.Text = "-";
			//
			//MI_Exit
			//
			this.MI_Exit.Index = 2;
			this.MI_Exit.Text = "Exit";
			//
			//MenuItem2
			//
			this._MenuItem2.Index = 1;
			this._MenuItem2.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_Pictures});
			this._MenuItem2.Text = "View";
			//
			//MI_Pictures
			//
			this.MI_Pictures.Index = 0;
			this.MI_Pictures.Text = "Hide Pictures";
			//
			//MenuItem3
			//
			this._MenuItem3.Index = 2;
			this._MenuItem3.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_AlwaysOnTop, this.MI_Animation, this.MI_PlaySounds, this.MI_EditSounds});
			this._MenuItem3.Text = "Settings";
			//
			//MI_AlwaysOnTop
			//
			this.MI_AlwaysOnTop.Index = 0;
			this.MI_AlwaysOnTop.Text = "Always on Top";
			//
			//MI_Animation
			//
			this.MI_Animation.Checked = true;
			this.MI_Animation.Index = 1;
			this.MI_Animation.Text = "Devil Animation";
			//
			//MI_PlaySounds
			//
			this.MI_PlaySounds.Checked = true;
			this.MI_PlaySounds.Index = 2;
			this.MI_PlaySounds.Text = "Play Sounds";
			//
			//MI_EditSounds
			//
			this.MI_EditSounds.Index = 3;
			this.MI_EditSounds.Text = "Edit Sounds";
			//
			//Label_Used
			//
			this._Label_Used.BackColor = System.Drawing.Color.Black;
			this._Label_Used.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._Label_Used.Font = new System.Drawing.Font("Microsoft Sans Serif", 11F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._Label_Used.ForeColor = System.Drawing.Color.Black;
			this._Label_Used.Location = new System.Drawing.Point(408, 192);
			this._Label_Used.Name = "Label_Used";
			this._Label_Used.Size = new System.Drawing.Size(30, 30);
			this._Label_Used.TabIndex = 28;
			this._Label_Used.Text = "75";
			this._Label_Used.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Default
			//
			this._Label_Default.BackColor = System.Drawing.Color.White;
			this._Label_Default.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._Label_Default.Font = new System.Drawing.Font("Microsoft Sans Serif", 11F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._Label_Default.Location = new System.Drawing.Point(408, 234);
			this._Label_Default.Name = "Label_Default";
			this._Label_Default.Size = new System.Drawing.Size(30, 30);
			this._Label_Default.TabIndex = 28;
			this._Label_Default.Text = "75";
			this._Label_Default.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//PB_GamePics1
			//
			this.PB_GamePics1.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_GamePics1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_GamePics1.Location = new System.Drawing.Point(6, 16);
			this.PB_GamePics1.Name = "PB_GamePics1";
			this.PB_GamePics1.Size = new System.Drawing.Size(60, 54);
			this.PB_GamePics1.TabIndex = 30;
			this.PB_GamePics1.TabStop = false;
			//
			//PB_GamePics5
			//
			this.PB_GamePics5.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_GamePics5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_GamePics5.Location = new System.Drawing.Point(4, 288);
			this.PB_GamePics5.Name = "PB_GamePics5";
			this.PB_GamePics5.Size = new System.Drawing.Size(60, 54);
			this.PB_GamePics5.TabIndex = 30;
			this.PB_GamePics5.TabStop = false;
			//
			//PB_GamePics2
			//
			this.PB_GamePics2.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_GamePics2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_GamePics2.Location = new System.Drawing.Point(4, 84);
			this.PB_GamePics2.Name = "PB_GamePics2";
			this.PB_GamePics2.Size = new System.Drawing.Size(60, 54);
			this.PB_GamePics2.TabIndex = 30;
			this.PB_GamePics2.TabStop = false;
			//
			//PB_GamePics6
			//
			this.PB_GamePics6.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_GamePics6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_GamePics6.Location = new System.Drawing.Point(4, 356);
			this.PB_GamePics6.Name = "PB_GamePics6";
			this.PB_GamePics6.Size = new System.Drawing.Size(60, 54);
			this.PB_GamePics6.TabIndex = 30;
			this.PB_GamePics6.TabStop = false;
			//
			//PB_GamePics4
			//
			this.PB_GamePics4.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_GamePics4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_GamePics4.Location = new System.Drawing.Point(4, 220);
			this.PB_GamePics4.Name = "PB_GamePics4";
			this.PB_GamePics4.Size = new System.Drawing.Size(60, 54);
			this.PB_GamePics4.TabIndex = 30;
			this.PB_GamePics4.TabStop = false;
			//
			//PB_GamePics3
			//
			this.PB_GamePics3.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_GamePics3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_GamePics3.Location = new System.Drawing.Point(4, 152);
			this.PB_GamePics3.Name = "PB_GamePics3";
			this.PB_GamePics3.Size = new System.Drawing.Size(60, 54);
			this.PB_GamePics3.TabIndex = 30;
			this.PB_GamePics3.TabStop = false;
			//
			//ToolTip1
			//
			this._ToolTip1.AutomaticDelay = 50;
			this._ToolTip1.AutoPopDelay = 5000;
			this._ToolTip1.InitialDelay = 50;
			this._ToolTip1.ReshowDelay = 10;
			//
			//GroupBox1
			//
			this._GroupBox1.BackColor = System.Drawing.SystemColors.Control;
			this._GroupBox1.Location = new System.Drawing.Point(0, 270);
			this._GroupBox1.Name = "GroupBox1";
			this._GroupBox1.Size = new System.Drawing.Size(300, 10);
			this._GroupBox1.TabIndex = 33;
			this._GroupBox1.TabStop = false;
			//
			//Label_RoundNumber
			//
			this._Label_RoundNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._Label_RoundNumber.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this._Label_RoundNumber.Location = new System.Drawing.Point(6, 366);
			this._Label_RoundNumber.Name = "Label_RoundNumber";
			this._Label_RoundNumber.Size = new System.Drawing.Size(60, 30);
			this._Label_RoundNumber.TabIndex = 32;
			this._Label_RoundNumber.Text = "Round 1";
			this._Label_RoundNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Cherub_TimerOn
			//
			this.Cherub_TimerOn.Interval = 2000;
			//
			//PB_CherubbeatsDevil
			//
			this._PB_CherubbeatsDevil.BackColor = System.Drawing.Color.White;
			this._PB_CherubbeatsDevil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this._PB_CherubbeatsDevil.Location = new System.Drawing.Point(0, 0);
			this._PB_CherubbeatsDevil.Name = "PB_CherubbeatsDevil";
			this._PB_CherubbeatsDevil.Size = new System.Drawing.Size(300, 270);
			this._PB_CherubbeatsDevil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this._PB_CherubbeatsDevil.TabIndex = 25;
			this._PB_CherubbeatsDevil.TabStop = false;
			this._PB_CherubbeatsDevil.Visible = false;
			//
			//Cherub_TimerOff
			//
			this.Cherub_TimerOff.Interval = 2000;
			//
			//GB_SoundSettings
			//
			this._GB_SoundSettings.Controls.Add(this._Button_Sound0);
			this._GB_SoundSettings.Controls.Add(this._TB_DevilSound);
			this._GB_SoundSettings.Controls.Add(this._CB_DevilSound);
			this._GB_SoundSettings.Controls.Add(this._TB_CherubSound);
			this._GB_SoundSettings.Controls.Add(this._Button_Sound1);
			this._GB_SoundSettings.Controls.Add(this._CB_CherubSound);
			this._GB_SoundSettings.Controls.Add(this._Button_Sound2);
			this._GB_SoundSettings.Controls.Add(this.Button_Sound5);
			this._GB_SoundSettings.Controls.Add(this._CB_FreeSound);
			this._GB_SoundSettings.Controls.Add(this._TB_FreeSound);
			this._GB_SoundSettings.Controls.Add(this.Button_Sound3);
			this._GB_SoundSettings.Controls.Add(this._CB_JokerSound);
			this._GB_SoundSettings.Controls.Add(this._TB_JokerSound);
			this._GB_SoundSettings.Controls.Add(this._CB_SuperSound);
			this._GB_SoundSettings.Controls.Add(this.Button_Sound4);
			this._GB_SoundSettings.Controls.Add(this._TB_SuperSound);
			this._GB_SoundSettings.Controls.Add(this.Button_ExitSounds);
			this._GB_SoundSettings.Controls.Add(this.Button_DefaultSounds);
			this._GB_SoundSettings.Controls.Add(this._CB_GoldSound);
			this._GB_SoundSettings.Controls.Add(this._TB_GoldSound);
			this._GB_SoundSettings.Controls.Add(this.Button_Test2);
			this._GB_SoundSettings.Controls.Add(this.Button_Test3);
			this._GB_SoundSettings.Controls.Add(this.Button_Test0);
			this._GB_SoundSettings.Controls.Add(this.Button_Test4);
			this._GB_SoundSettings.Controls.Add(this.Button_Test5);
			this._GB_SoundSettings.Controls.Add(this.Button_Test1);
			this._GB_SoundSettings.Controls.Add(this.TB_SlingoSound);
			this._GB_SoundSettings.Controls.Add(this.Button_Test6);
			this._GB_SoundSettings.Controls.Add(this.CB_SlingoSound);
			this._GB_SoundSettings.Controls.Add(this.Button_Sound6);
			this._GB_SoundSettings.Enabled = false;
			this._GB_SoundSettings.Location = new System.Drawing.Point(0, 0);
			this._GB_SoundSettings.Name = "GB_SoundSettings";
			this._GB_SoundSettings.Size = new System.Drawing.Size(302, 420);
			this._GB_SoundSettings.TabIndex = 34;
			this._GB_SoundSettings.TabStop = false;
			this._GB_SoundSettings.Text = "Sound Settings";
			this._GB_SoundSettings.Visible = false;
			//
			//Button_Sound0
			//
			this._Button_Sound0.Location = new System.Drawing.Point(204, 18);
			this._Button_Sound0.Name = "Button_Sound0";
			this._Button_Sound0.Size = new System.Drawing.Size(78, 18);
			this._Button_Sound0.TabIndex = 2;
			this._Button_Sound0.Text = "Find File";
			//
			//TB_DevilSound
			//
			this._TB_DevilSound.Location = new System.Drawing.Point(12, 42);
			this._TB_DevilSound.Name = "TB_DevilSound";
			this._TB_DevilSound.Size = new System.Drawing.Size(276, 20);
			this._TB_DevilSound.TabIndex = 1;
			this._TB_DevilSound.Text = "devil.wav";
			//
			//CB_DevilSound
			//
			this._CB_DevilSound.Checked = true;
			this._CB_DevilSound.CheckState = System.Windows.Forms.CheckState.Checked;
			this._CB_DevilSound.Location = new System.Drawing.Point(12, 18);
			this._CB_DevilSound.Name = "CB_DevilSound";
			this._CB_DevilSound.Size = new System.Drawing.Size(84, 18);
			this._CB_DevilSound.TabIndex = 0;
			this._CB_DevilSound.Text = "Devil";
			//
			//TB_CherubSound
			//
			this._TB_CherubSound.Location = new System.Drawing.Point(12, 96);
			this._TB_CherubSound.Name = "TB_CherubSound";
			this._TB_CherubSound.Size = new System.Drawing.Size(276, 20);
			this._TB_CherubSound.TabIndex = 1;
			this._TB_CherubSound.Text = "cherub.wav";
			//
			//Button_Sound1
			//
			this._Button_Sound1.Location = new System.Drawing.Point(204, 72);
			this._Button_Sound1.Name = "Button_Sound1";
			this._Button_Sound1.Size = new System.Drawing.Size(78, 18);
			this._Button_Sound1.TabIndex = 2;
			this._Button_Sound1.Text = "Find File";
			//
			//CB_CherubSound
			//
			this._CB_CherubSound.Checked = true;
			this._CB_CherubSound.CheckState = System.Windows.Forms.CheckState.Checked;
			this._CB_CherubSound.Location = new System.Drawing.Point(12, 72);
			this._CB_CherubSound.Name = "CB_CherubSound";
			this._CB_CherubSound.Size = new System.Drawing.Size(84, 18);
			this._CB_CherubSound.TabIndex = 0;
			this._CB_CherubSound.Text = "Cherub";
			//
			//Button_Sound2
			//
			this._Button_Sound2.Location = new System.Drawing.Point(204, 126);
			this._Button_Sound2.Name = "Button_Sound2";
			this._Button_Sound2.Size = new System.Drawing.Size(78, 18);
			this._Button_Sound2.TabIndex = 2;
			this._Button_Sound2.Text = "Find File";
			//
			//Button_Sound5
			//
			this.Button_Sound5.Location = new System.Drawing.Point(204, 288);
			this.Button_Sound5.Name = "Button_Sound5";
			this.Button_Sound5.Size = new System.Drawing.Size(78, 18);
			this.Button_Sound5.TabIndex = 2;
			this.Button_Sound5.Text = "Find File";
			//
			//CB_FreeSound
			//
			this._CB_FreeSound.Checked = true;
			this._CB_FreeSound.CheckState = System.Windows.Forms.CheckState.Checked;
			this._CB_FreeSound.Location = new System.Drawing.Point(12, 288);
			this._CB_FreeSound.Name = "CB_FreeSound";
			this._CB_FreeSound.Size = new System.Drawing.Size(84, 18);
			this._CB_FreeSound.TabIndex = 0;
			this._CB_FreeSound.Text = "Free Spin";
			//
			//TB_FreeSound
			//
			this._TB_FreeSound.Location = new System.Drawing.Point(12, 312);
			this._TB_FreeSound.Name = "TB_FreeSound";
			this._TB_FreeSound.Size = new System.Drawing.Size(276, 20);
			this._TB_FreeSound.TabIndex = 1;
			this._TB_FreeSound.Text = "free.wav";
			//
			//Button_Sound3
			//
			this.Button_Sound3.Location = new System.Drawing.Point(204, 180);
			this.Button_Sound3.Name = "Button_Sound3";
			this.Button_Sound3.Size = new System.Drawing.Size(78, 18);
			this.Button_Sound3.TabIndex = 2;
			this.Button_Sound3.Text = "Find File";
			//
			//CB_JokerSound
			//
			this._CB_JokerSound.Checked = true;
			this._CB_JokerSound.CheckState = System.Windows.Forms.CheckState.Checked;
			this._CB_JokerSound.Location = new System.Drawing.Point(12, 180);
			this._CB_JokerSound.Name = "CB_JokerSound";
			this._CB_JokerSound.Size = new System.Drawing.Size(84, 18);
			this._CB_JokerSound.TabIndex = 0;
			this._CB_JokerSound.Text = "Joker";
			//
			//TB_JokerSound
			//
			this._TB_JokerSound.Location = new System.Drawing.Point(12, 204);
			this._TB_JokerSound.Name = "TB_JokerSound";
			this._TB_JokerSound.Size = new System.Drawing.Size(276, 20);
			this._TB_JokerSound.TabIndex = 1;
			this._TB_JokerSound.Text = "joker.wav";
			//
			//CB_SuperSound
			//
			this._CB_SuperSound.Checked = true;
			this._CB_SuperSound.CheckState = System.Windows.Forms.CheckState.Checked;
			this._CB_SuperSound.Location = new System.Drawing.Point(12, 126);
			this._CB_SuperSound.Name = "CB_SuperSound";
			this._CB_SuperSound.Size = new System.Drawing.Size(84, 18);
			this._CB_SuperSound.TabIndex = 0;
			this._CB_SuperSound.Text = "Super Joker";
			//
			//Button_Sound4
			//
			this.Button_Sound4.Location = new System.Drawing.Point(204, 234);
			this.Button_Sound4.Name = "Button_Sound4";
			this.Button_Sound4.Size = new System.Drawing.Size(78, 18);
			this.Button_Sound4.TabIndex = 2;
			this.Button_Sound4.Text = "Find File";
			//
			//TB_SuperSound
			//
			this._TB_SuperSound.Location = new System.Drawing.Point(12, 150);
			this._TB_SuperSound.Name = "TB_SuperSound";
			this._TB_SuperSound.Size = new System.Drawing.Size(276, 20);
			this._TB_SuperSound.TabIndex = 1;
			this._TB_SuperSound.Text = "super.wav";
			//
			//Button_ExitSounds
			//
			this.Button_ExitSounds.Location = new System.Drawing.Point(216, 390);
			this.Button_ExitSounds.Name = "Button_ExitSounds";
			this.Button_ExitSounds.Size = new System.Drawing.Size(72, 24);
			this.Button_ExitSounds.TabIndex = 2;
			this.Button_ExitSounds.Text = "Exit";
			//
			//Button_DefaultSounds
			//
			this.Button_DefaultSounds.Location = new System.Drawing.Point(12, 390);
			this.Button_DefaultSounds.Name = "Button_DefaultSounds";
			this.Button_DefaultSounds.Size = new System.Drawing.Size(114, 24);
			this.Button_DefaultSounds.TabIndex = 2;
			this.Button_DefaultSounds.Text = "Reset to Default";
			//
			//CB_GoldSound
			//
			this._CB_GoldSound.Checked = true;
			this._CB_GoldSound.CheckState = System.Windows.Forms.CheckState.Checked;
			this._CB_GoldSound.Location = new System.Drawing.Point(12, 234);
			this._CB_GoldSound.Name = "CB_GoldSound";
			this._CB_GoldSound.Size = new System.Drawing.Size(84, 18);
			this._CB_GoldSound.TabIndex = 0;
			this._CB_GoldSound.Text = "Gold Coins";
			//
			//TB_GoldSound
			//
			this._TB_GoldSound.Location = new System.Drawing.Point(12, 258);
			this._TB_GoldSound.Name = "TB_GoldSound";
			this._TB_GoldSound.Size = new System.Drawing.Size(276, 20);
			this._TB_GoldSound.TabIndex = 1;
			this._TB_GoldSound.Text = "gold.wav";
			//
			//Button_Test2
			//
			this.Button_Test2.Location = new System.Drawing.Point(102, 126);
			this.Button_Test2.Name = "Button_Test2";
			this.Button_Test2.Size = new System.Drawing.Size(78, 18);
			this.Button_Test2.TabIndex = 2;
			this.Button_Test2.Text = "Test Sound";
			//
			//Button_Test3
			//
			this.Button_Test3.Location = new System.Drawing.Point(102, 180);
			this.Button_Test3.Name = "Button_Test3";
			this.Button_Test3.Size = new System.Drawing.Size(78, 18);
			this.Button_Test3.TabIndex = 2;
			this.Button_Test3.Text = "Test Sound";
			//
			//Button_Test0
			//
			this.Button_Test0.Location = new System.Drawing.Point(102, 18);
			this.Button_Test0.Name = "Button_Test0";
			this.Button_Test0.Size = new System.Drawing.Size(78, 18);
			this.Button_Test0.TabIndex = 2;
			this.Button_Test0.Text = "Test Sound";
			//
			//Button_Test4
			//
			this.Button_Test4.Location = new System.Drawing.Point(102, 234);
			this.Button_Test4.Name = "Button_Test4";
			this.Button_Test4.Size = new System.Drawing.Size(78, 18);
			this.Button_Test4.TabIndex = 2;
			this.Button_Test4.Text = "Test Sound";
			//
			//Button_Test5
			//
			this.Button_Test5.Location = new System.Drawing.Point(102, 288);
			this.Button_Test5.Name = "Button_Test5";
			this.Button_Test5.Size = new System.Drawing.Size(78, 18);
			this.Button_Test5.TabIndex = 2;
			this.Button_Test5.Text = "Test Sound";
			//
			//Button_Test1
			//
			this.Button_Test1.Location = new System.Drawing.Point(102, 72);
			this.Button_Test1.Name = "Button_Test1";
			this.Button_Test1.Size = new System.Drawing.Size(78, 18);
			this.Button_Test1.TabIndex = 2;
			this.Button_Test1.Text = "Test Sound";
			//
			//TB_SlingoSound
			//
			this.TB_SlingoSound.Location = new System.Drawing.Point(12, 366);
			this.TB_SlingoSound.Name = "TB_SlingoSound";
			this.TB_SlingoSound.Size = new System.Drawing.Size(276, 20);
			this.TB_SlingoSound.TabIndex = 1;
			this.TB_SlingoSound.Text = "slingo.wav";
			//
			//Button_Test6
			//
			this.Button_Test6.Location = new System.Drawing.Point(102, 342);
			this.Button_Test6.Name = "Button_Test6";
			this.Button_Test6.Size = new System.Drawing.Size(78, 18);
			this.Button_Test6.TabIndex = 2;
			this.Button_Test6.Text = "Test Sound";
			//
			//CB_SlingoSound
			//
			this.CB_SlingoSound.Checked = true;
			this.CB_SlingoSound.CheckState = System.Windows.Forms.CheckState.Checked;
			this.CB_SlingoSound.Location = new System.Drawing.Point(12, 342);
			this.CB_SlingoSound.Name = "CB_SlingoSound";
			this.CB_SlingoSound.Size = new System.Drawing.Size(84, 18);
			this.CB_SlingoSound.TabIndex = 0;
			this.CB_SlingoSound.Text = "Slingo";
			//
			//Button_Sound6
			//
			this.Button_Sound6.Location = new System.Drawing.Point(204, 342);
			this.Button_Sound6.Name = "Button_Sound6";
			this.Button_Sound6.Size = new System.Drawing.Size(78, 18);
			this.Button_Sound6.TabIndex = 2;
			this.Button_Sound6.Text = "Find File";
			//
			//GB_PictureValues
			//
			this.GB_PictureValues.ContextMenu = this.CM_EditBigPic;
			this.GB_PictureValues.Controls.Add(this.Label_Devil);
			this.GB_PictureValues.Controls.Add(this.PB_GamePics1);
			this.GB_PictureValues.Controls.Add(this.PB_GamePics5);
			this.GB_PictureValues.Controls.Add(this.PB_GamePics2);
			this.GB_PictureValues.Controls.Add(this.PB_GamePics6);
			this.GB_PictureValues.Controls.Add(this.PB_GamePics4);
			this.GB_PictureValues.Controls.Add(this.PB_GamePics3);
			this.GB_PictureValues.Controls.Add(this.Label_Cherub);
			this.GB_PictureValues.Controls.Add(this.Label_Super);
			this.GB_PictureValues.Controls.Add(this.Label_Joker);
			this.GB_PictureValues.Controls.Add(this.Label_Gold);
			this.GB_PictureValues.Controls.Add(this.Label_Free);
			this.GB_PictureValues.Location = new System.Drawing.Point(307, 0);
			this.GB_PictureValues.Name = "GB_PictureValues";
			this.GB_PictureValues.Size = new System.Drawing.Size(168, 420);
			this.GB_PictureValues.TabIndex = 35;
			this.GB_PictureValues.TabStop = false;
			//
			//CM_EditBigPic
			//
			this.CM_EditBigPic.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {this.MI_ChangeBigPic, this.MI_LargeCherub, this.MenuItem5, this.MI_DefaultPics});
			//
			//MI_ChangeBigPic
			//
			this.MI_ChangeBigPic.Index = 0;
			this.MI_ChangeBigPic.Text = "Change Large Cherub Pic";
			//
			//MI_LargeCherub
			//
			this.MI_LargeCherub.Index = 1;
			this.MI_LargeCherub.Text = "Show Large Cherub Picture";
			//
			//MenuItem5
			//
			this.MenuItem5.Index = 2;
			this.MenuItem5.Text = "-";
			//
			//MI_DefaultPics
			//
			this.MI_DefaultPics.Index = 3;
			this.MI_DefaultPics.Text = "Reset all Pic's to Default";
			//
			//Label_Devil
			//
			this.Label_Devil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Devil.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Devil.Location = new System.Drawing.Point(68, 12);
			this.Label_Devil.Name = "Label_Devil";
			this.Label_Devil.Size = new System.Drawing.Size(96, 64);
			this.Label_Devil.TabIndex = 31;
			this.Label_Devil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Cherub
			//
			this.Label_Cherub.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Cherub.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Cherub.Location = new System.Drawing.Point(68, 80);
			this.Label_Cherub.Name = "Label_Cherub";
			this.Label_Cherub.Size = new System.Drawing.Size(96, 64);
			this.Label_Cherub.TabIndex = 31;
			this.Label_Cherub.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Super
			//
			this.Label_Super.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Super.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Super.Location = new System.Drawing.Point(68, 148);
			this.Label_Super.Name = "Label_Super";
			this.Label_Super.Size = new System.Drawing.Size(96, 64);
			this.Label_Super.TabIndex = 31;
			this.Label_Super.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Joker
			//
			this.Label_Joker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Joker.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Joker.Location = new System.Drawing.Point(68, 216);
			this.Label_Joker.Name = "Label_Joker";
			this.Label_Joker.Size = new System.Drawing.Size(96, 64);
			this.Label_Joker.TabIndex = 31;
			this.Label_Joker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Gold
			//
			this.Label_Gold.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Gold.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Gold.Location = new System.Drawing.Point(68, 284);
			this.Label_Gold.Name = "Label_Gold";
			this.Label_Gold.Size = new System.Drawing.Size(96, 64);
			this.Label_Gold.TabIndex = 31;
			this.Label_Gold.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label_Free
			//
			this.Label_Free.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label_Free.Font = new System.Drawing.Font("Microsoft Sans Serif", 7.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label_Free.Location = new System.Drawing.Point(68, 352);
			this.Label_Free.Name = "Label_Free";
			this.Label_Free.Size = new System.Drawing.Size(96, 64);
			this.Label_Free.TabIndex = 31;
			this.Label_Free.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//GB_FullSize
			//
			this.GB_FullSize.Location = new System.Drawing.Point(308, 6);
			this.GB_FullSize.Name = "GB_FullSize";
			this.GB_FullSize.Size = new System.Drawing.Size(174, 36);
			this.GB_FullSize.TabIndex = 37;
			this.GB_FullSize.TabStop = false;
			this.GB_FullSize.Text = "Full Size";
			this.GB_FullSize.Visible = false;
			//
			//PB_Default1
			//
			this.PB_Default1.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_Default1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_Default1.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default1.Image")));
			this.PB_Default1.Location = new System.Drawing.Point(534, 66);
			this.PB_Default1.Name = "PB_Default1";
			this.PB_Default1.Size = new System.Drawing.Size(60, 54);
			this.PB_Default1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
			this.PB_Default1.TabIndex = 30;
			this.PB_Default1.TabStop = false;
			//
			//PB_Default2
			//
			this.PB_Default2.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_Default2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_Default2.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default2.Image")));
			this.PB_Default2.Location = new System.Drawing.Point(534, 120);
			this.PB_Default2.Name = "PB_Default2";
			this.PB_Default2.Size = new System.Drawing.Size(60, 54);
			this.PB_Default2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
			this.PB_Default2.TabIndex = 30;
			this.PB_Default2.TabStop = false;
			//
			//PB_Default6
			//
			this.PB_Default6.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_Default6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_Default6.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default6.Image")));
			this.PB_Default6.Location = new System.Drawing.Point(534, 336);
			this.PB_Default6.Name = "PB_Default6";
			this.PB_Default6.Size = new System.Drawing.Size(60, 54);
			this.PB_Default6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
			this.PB_Default6.TabIndex = 30;
			this.PB_Default6.TabStop = false;
			//
			//PB_Default4
			//
			this.PB_Default4.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_Default4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_Default4.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default4.Image")));
			this.PB_Default4.Location = new System.Drawing.Point(534, 228);
			this.PB_Default4.Name = "PB_Default4";
			this.PB_Default4.Size = new System.Drawing.Size(60, 54);
			this.PB_Default4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
			this.PB_Default4.TabIndex = 30;
			this.PB_Default4.TabStop = false;
			//
			//PB_Default3
			//
			this.PB_Default3.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_Default3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_Default3.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default3.Image")));
			this.PB_Default3.Location = new System.Drawing.Point(534, 174);
			this.PB_Default3.Name = "PB_Default3";
			this.PB_Default3.Size = new System.Drawing.Size(60, 54);
			this.PB_Default3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
			this.PB_Default3.TabIndex = 30;
			this.PB_Default3.TabStop = false;
			//
			//PB_Default5
			//
			this.PB_Default5.BackColor = System.Drawing.Color.WhiteSmoke;
			this.PB_Default5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_Default5.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default5.Image")));
			this.PB_Default5.Location = new System.Drawing.Point(534, 282);
			this.PB_Default5.Name = "PB_Default5";
			this.PB_Default5.Size = new System.Drawing.Size(60, 54);
			this.PB_Default5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
			this.PB_Default5.TabIndex = 30;
			this.PB_Default5.TabStop = false;
			//
			//PB_Default0
			//
			this.PB_Default0.BackColor = System.Drawing.Color.White;
			this.PB_Default0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PB_Default0.Image = ((System.Drawing.Image)(resources.GetObject("PB_Default0.Image")));
			this.PB_Default0.Location = new System.Drawing.Point(534, 12);
			this.PB_Default0.Name = "PB_Default0";
			this.PB_Default0.Size = new System.Drawing.Size(60, 54);
			this.PB_Default0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.PB_Default0.TabIndex = 25;
			this.PB_Default0.TabStop = false;
			this.PB_Default0.Visible = false;
			//
			//Form1
			//
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(480, 421);
			this.Controls.Add(this.GB_PictureValues);
			this.Controls.Add(this._PB_CherubbeatsDevil);
			this.Controls.Add(this._TB_FreeSpins);
			this.Controls.Add(this.RichTextBox1);
			this.Controls.Add(this.TB_HostName);
			this.Controls.Add(this.Button_WTG);
			this.Controls.Add(this.Button_GoodLuck);
			this.Controls.Add(this.Button_TY4Hosting);
			this.Controls.Add(this._CardLabel15);
			this.Controls.Add(this._CardLabel10);
			this.Controls.Add(this._CardLabel5);
			this.Controls.Add(this._CardLabel25);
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
			this.Controls.Add(this.Lable_Spin2);
			this.Controls.Add(this._Lable_Spin4);
			this.Controls.Add(this._PictureBox2);
			this.Controls.Add(this._PictureBox4);
			this.Controls.Add(this.Button_GetSpins);
			this.Controls.Add(this._TB_Points);
			this.Controls.Add(this._Label2);
			this.Controls.Add(this._Label_Used);
			this.Controls.Add(this._Label_Default);
			this.Controls.Add(this._Label1);
			this.Controls.Add(this.Lable_Spin1);
			this.Controls.Add(this.Lable_Spin3);
			this.Controls.Add(this._Lable_Spin5);
			this.Controls.Add(this._PictureBox1);
			this.Controls.Add(this._PictureBox3);
			this.Controls.Add(this._PictureBox5);
			this.Controls.Add(this._GroupBox1);
			this.Controls.Add(this.Button_Register);
			this.Controls.Add(this._Label_RoundNumber);
			this.Controls.Add(this._CardLabel24);
			this.Controls.Add(this._CardLabel23);
			this.Controls.Add(this._CardLabel21);
			this.Controls.Add(this._CardLabel18);
			this.Controls.Add(this.GB_FullSize);
			this.Controls.Add(this._GB_SoundSettings);
			this.Controls.Add(this.PB_Default1);
			this.Controls.Add(this.PB_Default2);
			this.Controls.Add(this.PB_Default6);
			this.Controls.Add(this.PB_Default4);
			this.Controls.Add(this.PB_Default3);
			this.Controls.Add(this.PB_Default5);
			this.Controls.Add(this.PB_Default0);
			this.Controls.Add(this.CB_RenameWindows);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.Menu = this._MainMenu1;
			this.Name = "Form1";
			this.Text = "Slingo Player Card (BRILEVIO)";
			this._GB_SoundSettings.ResumeLayout(false);
			this.GB_PictureValues.ResumeLayout(false);
			this.ResumeLayout(false);

		}
	}
}
