' Declares, as Friend WithEvents fields of the form, the menu items, picture boxes, two timers, a
' context menu and the sound-settings check boxes, text boxes and buttons that the partial Form1
' class works with. The fields hold only references and stay Nothing until controls are assigned
' to them. Because Partial merges this declaration with any other Form1 part, an Inherits clause
' given elsewhere must name the same base Form. Since every field here is WithEvents, any Handles
' clause naming one of them stays bound to whatever control the field currently holds.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents MI_Animation As System.Windows.Forms.MenuItem
    Friend WithEvents PB_CherubbeatsDevil As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so Tick handlers can update these controls
    ''' directly. Neither timer ticks until Enabled is set to True or Start is called.
    ''' </summary>
    Friend WithEvents Cherub_TimerOn As System.Windows.Forms.Timer
    Friend WithEvents Cherub_TimerOff As System.Windows.Forms.Timer
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MI_PlaySounds As System.Windows.Forms.MenuItem
    Friend WithEvents MI_EditSounds As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The check boxes and text boxes are named by suffix, while the two button sets are numbered 0
    ''' to 5 here and 6 further down. Nothing in these declarations ties a given digit to a given
    ''' suffix; that pairing comes only from how the controls are set up.
    ''' </summary>
    Friend WithEvents GB_SoundSettings As System.Windows.Forms.GroupBox
    Friend WithEvents CB_DevilSound As System.Windows.Forms.CheckBox
    Friend WithEvents CB_CherubSound As System.Windows.Forms.CheckBox
    Friend WithEvents CB_GoldSound As System.Windows.Forms.CheckBox
    Friend WithEvents CB_FreeSound As System.Windows.Forms.CheckBox
    Friend WithEvents CB_JokerSound As System.Windows.Forms.CheckBox
    Friend WithEvents CB_SuperSound As System.Windows.Forms.CheckBox
    Friend WithEvents Button_ExitSounds As System.Windows.Forms.Button
    Friend WithEvents Button_DefaultSounds As System.Windows.Forms.Button
    Friend WithEvents TB_DevilSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_CherubSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_GoldSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_SuperSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_JokerSound As System.Windows.Forms.TextBox
    Friend WithEvents TB_FreeSound As System.Windows.Forms.TextBox
    Friend WithEvents Button_Sound0 As System.Windows.Forms.Button
    Friend WithEvents Button_Sound1 As System.Windows.Forms.Button
    Friend WithEvents Button_Sound2 As System.Windows.Forms.Button
    Friend WithEvents Button_Sound5 As System.Windows.Forms.Button
    Friend WithEvents Button_Sound3 As System.Windows.Forms.Button
    Friend WithEvents Button_Sound4 As System.Windows.Forms.Button
    Friend WithEvents Button_Test2 As System.Windows.Forms.Button
    Friend WithEvents Button_Test3 As System.Windows.Forms.Button
    Friend WithEvents Button_Test4 As System.Windows.Forms.Button
    Friend WithEvents Button_Test5 As System.Windows.Forms.Button
    Friend WithEvents Button_Test1 As System.Windows.Forms.Button
    Friend WithEvents Button_Test0 As System.Windows.Forms.Button
    Friend WithEvents GB_PictureValues As System.Windows.Forms.GroupBox
    Friend WithEvents MI_Pictures As System.Windows.Forms.MenuItem
    Friend WithEvents GB_FullSize As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Devil As System.Windows.Forms.Label
    Friend WithEvents Label_Cherub As System.Windows.Forms.Label
    Friend WithEvents Label_Super As System.Windows.Forms.Label
    Friend WithEvents Label_Joker As System.Windows.Forms.Label
    Friend WithEvents Label_Gold As System.Windows.Forms.Label
    Friend WithEvents Label_Free As System.Windows.Forms.Label
    Friend WithEvents CB_RenameWindows As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TB_SlingoSound, Button_Test6, CB_SlingoSound and Button_Sound6 add a seventh entry beyond
    ''' the six above, taking index 6 in both button sets.
    ''' </summary>
    Friend WithEvents TB_SlingoSound As System.Windows.Forms.TextBox
    Friend WithEvents Button_Test6 As System.Windows.Forms.Button
    Friend WithEvents CB_SlingoSound As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Sound6 As System.Windows.Forms.Button
    ''' <summary>
    ''' The default set has seven boxes numbered from 0, while the game set has six numbered from 1,
    ''' so a loop over both cannot share one index range. The out-of-order declarations have no
    ''' effect.
    ''' </summary>
    Friend WithEvents PB_Default2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default6 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default4 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default3 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default5 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default0 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Default1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics5 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics6 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics4 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_GamePics3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A classic ContextMenu appears only after it is assigned to a control's ContextMenu property.
    ''' A MenuItem such as MI_ChangeBigPic joins a menu only when it is added to that menu's
    ''' MenuItems collection.
    ''' </summary>
    Friend WithEvents CM_EditBigPic As System.Windows.Forms.ContextMenu
    Friend WithEvents MI_ChangeBigPic As System.Windows.Forms.MenuItem
    Friend WithEvents MI_DefaultPics As System.Windows.Forms.MenuItem
    Friend WithEvents MI_LargeCherub As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem

#End Region

End Class
