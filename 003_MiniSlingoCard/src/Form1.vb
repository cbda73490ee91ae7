Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' These fields are Friend WithEvents so handlers in other parts of this partial class can
    ''' attach with Handles clauses. Renaming a field breaks those clauses at compile time.
    ''' </summary>
    Friend WithEvents Button_dapiRefresh As System.Windows.Forms.Button
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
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
    ''' <summary>
    ''' The spin labels keep the spelling Lable_Spin. Any handler or lookup must use that exact
    ''' name.
    ''' </summary>
    Friend WithEvents Lable_Spin3 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin2 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin1 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin5 As System.Windows.Forms.Label
    Friend WithEvents Lable_Spin4 As System.Windows.Forms.Label
    ''' <summary>
    ''' There are five picture boxes, the same count as the five spin labels above.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Register As System.Windows.Forms.Button
#End Region


    Friend WithEvents TB_FreeSpins As System.Windows.Forms.TextBox
    Friend WithEvents TB_Points As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu classes. They attach to the form
    ''' through its Menu property rather than being added as controls.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MI_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents MI_Reset As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MI_AlwaysOnTop As System.Windows.Forms.MenuItem
    Friend WithEvents MI_ViewWindowSelect As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The card cells run from CardLabel1 to CardLabel25, one for each square of the five-by-five
    ''' card. The order they are declared in does not follow their numbers, so code should reach
    ''' them by name rather than by declaration position.
    ''' </summary>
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
    ''' <summary>
    ''' ToolTip is a component, not a control. Each tip is set on this one object for a given
    ''' control.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_RoundNumber As System.Windows.Forms.Label
End Class
