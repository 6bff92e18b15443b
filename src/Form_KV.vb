<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_KV
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each field is declared WithEvents, so any method in the class with a Handles clause naming
    ''' it is wired to that control's events, and assigning a different control to the field moves
    ''' that wiring to the new instance. Friend makes each control reachable from any code in the
    ''' same assembly.
    ''' </summary>
    Friend WithEvents P2 As System.Windows.Forms.TextBox
    Friend WithEvents P2_ediz As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' LinkLabel raises LinkClicked when its link area is clicked; because the field is WithEvents,
    ''' a method declared with Handles LinkLab_site.LinkClicked receives it.
    ''' </summary>
    Friend WithEvents LinkLab_site As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CommandButton3 As System.Windows.Forms.Button
    Friend WithEvents rez_prim As System.Windows.Forms.Label
    Friend WithEvents rez_techenie As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label_V2 As System.Windows.Forms.Label
    Friend WithEvents mnemo_T1_ed As System.Windows.Forms.Label
    Friend WithEvents Label_V1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic identifiers may use Unicode letters, so these Cyrillic field names are
    ''' referenced in code exactly as written.
    ''' </summary>
    Friend WithEvents Диффузор_правый As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Диффузор_левый As System.Windows.Forms.PictureBox
    Friend WithEvents mnemo_P1_ed As System.Windows.Forms.Label
    Friend WithEvents skorost_V2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents skorost_V2_ediz As System.Windows.Forms.ComboBox
    Friend WithEvents mnemo_Q_ed As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text is always a String, so arithmetic on it needs a conversion first: Double.Parse throws
    ''' on empty or non-numeric text, while Val returns 0 for it.
    ''' </summary>
    Friend WithEvents dP_KPa As System.Windows.Forms.TextBox
    ''' <summary>
    ''' With the default DropDown style, a user can type text that matches no item, which leaves
    ''' SelectedIndex at -1; code reading SelectedItem then gets Nothing while Text still holds the
    ''' typed value.
    ''' </summary>
    Friend WithEvents D2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents skorost_V1 As System.Windows.Forms.TextBox
    Friend WithEvents skorost_V1_ediz As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents mnemo_T2_ed As System.Windows.Forms.Label
    Friend WithEvents D1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox accepts typing unless ReadOnly or Enabled is changed, so a value shown here can be
    ''' overwritten by the user.
    ''' </summary>
    Friend WithEvents rez_Kv_rasch As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents d_usl As System.Windows.Forms.ComboBox
    Friend WithEvents rez_Kv_prin As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents vid_reg_organa As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents sreda As System.Windows.Forms.ComboBox
    Friend WithEvents sreda_sost As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Panel is a container: controls in its Controls collection move, hide and are disposed
    ''' together with it.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents mnemo_Q As System.Windows.Forms.TextBox
    Friend WithEvents mnemo_T1 As System.Windows.Forms.TextBox
    Friend WithEvents mnemo_P1 As System.Windows.Forms.TextBox
    Friend WithEvents mnemo_P2_ed As System.Windows.Forms.Label
    Friend WithEvents mnemo_T2 As System.Windows.Forms.TextBox
    Friend WithEvents mnemo_P2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting this field to Nothing detaches every Handles-bound handler for the control.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' k_iter starts at 0 until assigned. Dividing a Double by it with / while it is still 0 gives
    ''' Infinity or NaN rather than raising an exception.
    ''' </summary>
    Dim k_iter As Double

End Class
