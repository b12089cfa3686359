' Designer-generated half of a partial form class that inherits ESH.Tools.Form and declares its
' controls: group boxes, labels, text boxes, radio buttons, date and select controls, tab pages,
' ESHDataGridView grids and a print button. It also holds two private fields, a 64-bit code and an
' edit-mode flag. The DesignerGenerated attribute marks the class for the Windows Forms designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Kartex
    Inherits ESH.Tools.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are Friend, so other code in the same assembly can reach them, and WithEvents,
    ''' so methods can bind their events through Handles clauses.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtMatn_Enteghal As ESH.Tools.Textbox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Entaghal As AltaVia.Z_Date
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GRP_Fot As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtMatn_Fote As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Fote As AltaVia.Z_Select
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Fote As AltaVia.Z_Date
    Friend WithEvents TP_Maly As System.Windows.Forms.TabPage
    Friend WithEvents TP_Andikator As System.Windows.Forms.TabPage
    Friend WithEvents TP_Azmayesh As System.Windows.Forms.TabPage
    ''' <summary>
    ''' These grids use ESHDataGridView from ESH.Tools rather than the framework DataGridView.
    ''' </summary>
    Friend WithEvents MSH_MAL As ESH.Tools.ESHDataGridView
    Friend WithEvents MSH_AND As ESH.Tools.ESHDataGridView
    Friend WithEvents MSH_Azma As ESH.Tools.ESHDataGridView
    Friend WithEvents TP_Moshaver As System.Windows.Forms.TabPage
    Friend WithEvents TP_Peyvand As System.Windows.Forms.TabPage
    Friend WithEvents TP_Daro As System.Windows.Forms.TabPage
    Friend WithEvents TP_Naghd As System.Windows.Forms.TabPage
    Friend WithEvents MSH_Moshaver As ESH.Tools.ESHDataGridView
    Friend WithEvents MSH_Peyvand As ESH.Tools.ESHDataGridView
    Friend WithEvents MSH_Daro As ESH.Tools.ESHDataGridView
    Friend WithEvents MSH_Naghd As ESH.Tools.ESHDataGridView
    Friend WithEvents lblVaziat As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TP_Ehda As System.Windows.Forms.TabPage
    Friend WithEvents MSH_Ehda As ESH.Tools.ESHDataGridView
    Friend WithEvents cmdPrint As System.Windows.Forms.Button

    ''' <summary>
    ''' As an Int64 field this holds 0 until it is assigned.
    ''' </summary>
    Private Code_M As Int64
    ''' <summary>
    ''' This starts as False until it is set.
    ''' </summary>
    Private EditMode As Boolean
End Class
