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
				if ((this._Button_Sound5 != null)) {
				}
				this._Button_Sound5 = value;
				if ((this._Button_Sound5 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Sound3 {
			get { return this._Button_Sound3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Sound3 != null)) {
				}
				this._Button_Sound3 = value;
				if ((this._Button_Sound3 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Sound4 {
			get { return this._Button_Sound4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Sound4 != null)) {
				}
				this._Button_Sound4 = value;
				if ((this._Button_Sound4 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test2 {
			get { return this._Button_Test2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Test2 != null)) {
				}
				this._Button_Test2 = value;
				if ((this._Button_Test2 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test3 {
			get { return this._Button_Test3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Test3 != null)) {
				}
				this._Button_Test3 = value;
				if ((this._Button_Test3 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test4 {
			get { return this._Button_Test4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Test4 != null)) {
				}
				this._Button_Test4 = value;
				if ((this._Button_Test4 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test5 {
			get { return this._Button_Test5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Test5 != null)) {
				}
				this._Button_Test5 = value;
				if ((this._Button_Test5 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test1 {
			get { return this._Button_Test1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Test1 != null)) {
				}
				this._Button_Test1 = value;
				if ((this._Button_Test1 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test0 {
			get { return this._Button_Test0; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Test0 != null)) {
				}
				this._Button_Test0 = value;
				if ((this._Button_Test0 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.GroupBox GB_PictureValues {
			get { return this._GB_PictureValues; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._GB_PictureValues != null)) {
				}
				this._GB_PictureValues = value;
				if ((this._GB_PictureValues != null)) {
				}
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
				if ((this._GB_FullSize != null)) {
				}
				this._GB_FullSize = value;
				if ((this._GB_FullSize != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label_Devil {
			get { return this._Label_Devil; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Label_Devil != null)) {
				}
				this._Label_Devil = value;
				if ((this._Label_Devil != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label_Cherub {
			get { return this._Label_Cherub; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Label_Cherub != null)) {
				}
				this._Label_Cherub = value;
				if ((this._Label_Cherub != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label_Super {
			get { return this._Label_Super; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Label_Super != null)) {
				}
				this._Label_Super = value;
				if ((this._Label_Super != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default2 {
			get { return this._PB_Default2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_Default2 != null)) {
				}
				this._PB_Default2 = value;
				if ((this._PB_Default2 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default6 {
			get { return this._PB_Default6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_Default6 != null)) {
				}
				this._PB_Default6 = value;
				if ((this._PB_Default6 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default4 {
			get { return this._PB_Default4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_Default4 != null)) {
				}
				this._PB_Default4 = value;
				if ((this._PB_Default4 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label_Joker {
			get { return this._Label_Joker; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Label_Joker != null)) {
				}
				this._Label_Joker = value;
				if ((this._Label_Joker != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default3 {
			get { return this._PB_Default3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_Default3 != null)) {
				}
				this._PB_Default3 = value;
				if ((this._PB_Default3 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default5 {
			get { return this._PB_Default5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_Default5 != null)) {
				}
				this._PB_Default5 = value;
				if ((this._PB_Default5 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default0 {
			get { return this._PB_Default0; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_Default0 != null)) {
				}
				this._PB_Default0 = value;
				if ((this._PB_Default0 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_Default1 {
			get { return this._PB_Default1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_Default1 != null)) {
				}
				this._PB_Default1 = value;
				if ((this._PB_Default1 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics1 {
			get { return this._PB_GamePics1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_GamePics1 != null)) {
				}
				this._PB_GamePics1 = value;
				if ((this._PB_GamePics1 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics5 {
			get { return this._PB_GamePics5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_GamePics5 != null)) {
				}
				this._PB_GamePics5 = value;
				if ((this._PB_GamePics5 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics2 {
			get { return this._PB_GamePics2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_GamePics2 != null)) {
				}
				this._PB_GamePics2 = value;
				if ((this._PB_GamePics2 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label_Gold {
			get { return this._Label_Gold; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Label_Gold != null)) {
				}
				this._Label_Gold = value;
				if ((this._Label_Gold != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics6 {
			get { return this._PB_GamePics6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_GamePics6 != null)) {
				}
				this._PB_GamePics6 = value;
				if ((this._PB_GamePics6 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics4 {
			get { return this._PB_GamePics4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_GamePics4 != null)) {
				}
				this._PB_GamePics4 = value;
				if ((this._PB_GamePics4 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox PB_GamePics3 {
			get { return this._PB_GamePics3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._PB_GamePics3 != null)) {
				}
				this._PB_GamePics3 = value;
				if ((this._PB_GamePics3 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.ContextMenu CM_EditBigPic {
			get { return this._CM_EditBigPic; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._CM_EditBigPic != null)) {
				}
				this._CM_EditBigPic = value;
				if ((this._CM_EditBigPic != null)) {
				}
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
				if ((this._MenuItem5 != null)) {
				}
				this._MenuItem5 = value;
				if ((this._MenuItem5 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Test6 {
			get { return this._Button_Test6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Test6 != null)) {
				}
				this._Button_Test6 = value;
				if ((this._Button_Test6 != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label_Free {
			get { return this._Label_Free; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Label_Free != null)) {
				}
				this._Label_Free = value;
				if ((this._Label_Free != null)) {
				}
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
				if ((this._CB_SlingoSound != null)) {
				}
				this._CB_SlingoSound = value;
				if ((this._CB_SlingoSound != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.TextBox TB_SlingoSound {
			get { return this._TB_SlingoSound; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._TB_SlingoSound != null)) {
				}
				this._TB_SlingoSound = value;
				if ((this._TB_SlingoSound != null)) {
				}
			}
		}

		internal virtual System.Windows.Forms.Button Button_Sound6 {
			get { return this._Button_Sound6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if ((this._Button_Sound6 != null)) {
				}
				this._Button_Sound6 = value;
				if ((this._Button_Sound6 != null)) {
				}
			}
		}
	}
}
