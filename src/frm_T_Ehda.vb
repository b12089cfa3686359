' Partial form class declaring the form's controls as designer fields: checkboxes, mostly paired
' with textboxes, plus group boxes, labels, a combo box, a Z_Date and two Z_SH controls, along
' with two private state fields; the Imports let the unqualified Z_Date and Z_SH types resolve.
Imports ESH.Public.Class_Transplant
Imports ESH.Tools
Imports ESH.Tools.Class_Public
Imports ESH.Tools.Class_RadFunc
Imports ESH.Public.Class_Main

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_T_Ehda
    Inherits ESH.Tools.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is a Friend WithEvents field, so code in the same assembly can reach it and
    ''' methods can attach to its events through Handles clauses; reassigning a field moves those
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checkboxes and textboxes are declared in pairs that share a name suffix, such as CHB_KH_Ers
    ''' with txt_KH_Ers.
    ''' </summary>
    Friend WithEvents CHB_KH_Ers As ESH.Tools.Checkbox
    Friend WithEvents txt_KH_Ers As ESH.Tools.Textbox
    Friend WithEvents CHB_KH_Other As ESH.Tools.Checkbox
    Friend WithEvents txt_KH_Other As ESH.Tools.Textbox
    Friend WithEvents GRP_3 As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_Jarahi As ESH.Tools.Checkbox
    Friend WithEvents txtJarahi As ESH.Tools.Textbox
    Friend WithEvents CHB_Bastari As ESH.Tools.Checkbox
    Friend WithEvents txtBastari As ESH.Tools.Textbox
    Friend WithEvents CHB_Ghabl As ESH.Tools.Checkbox
    Friend WithEvents txtGhabl As ESH.Tools.Textbox
    Friend WithEvents CHB_Sang As ESH.Tools.Checkbox
    Friend WithEvents txtSang As ESH.Tools.Textbox
    Friend WithEvents CHB_UTI As ESH.Tools.Checkbox
    Friend WithEvents txtUTI As ESH.Tools.Textbox
    Friend WithEvents CHB_Zayeman As ESH.Tools.Checkbox
    Friend WithEvents Z_D_Zayeman As Z_Date
    Friend WithEvents txtDaro As ESH.Tools.Textbox
    Friend WithEvents CHB_Daro As ESH.Tools.Checkbox
    Friend WithEvents GRP_2 As System.Windows.Forms.GroupBox
    Friend WithEvents CHB_Other As ESH.Tools.Checkbox
    Friend WithEvents txtOther As ESH.Tools.Textbox
    Friend WithEvents CHB_HTN As ESH.Tools.Checkbox
    Friend WithEvents txtHTN As ESH.Tools.Textbox
    Friend WithEvents CHB_Etiad As ESH.Tools.Checkbox
    Friend WithEvents txtEtiad As ESH.Tools.Textbox
    Friend WithEvents lblEtiad As System.Windows.Forms.Label
    Friend WithEvents lblSigar As System.Windows.Forms.Label
    Friend WithEvents txtSigar As ESH.Tools.Textbox
    Friend WithEvents CHB_Sigar As ESH.Tools.Checkbox
    Friend WithEvents lblHTN As System.Windows.Forms.Label
    Friend WithEvents CHB_DM As ESH.Tools.Checkbox
    Friend WithEvents lblDM As System.Windows.Forms.Label
    Friend WithEvents txtDM As ESH.Tools.Textbox
    ''' <summary>
    ''' CHB_DM_NIDDM and CHB_DM_IDDM are two separate checkboxes.
    ''' </summary>
    Friend WithEvents CHB_DM_NIDDM As ESH.Tools.Checkbox
    Friend WithEvents CHB_DM_IDDM As ESH.Tools.Checkbox
    Friend WithEvents Z_C_Natije As ESH.Tools.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Z_Doctor As Z_SH
    Friend WithEvents txtMatn_P As ESH.Tools.Textbox
    Friend WithEvents GRP_5 As System.Windows.Forms.GroupBox
    Friend WithEvents Z_Bimar As Z_SH
    Friend WithEvents CHB_Bimar As ESH.Tools.Checkbox

#Region "Varibales"
    ''' <summary>
    ''' Dim at class level makes these fields Private; TableCode starts at 0 and EditMode at False
    ''' until code sets them.
    ''' </summary>
    Dim TableCode As Long
    Dim EditMode As Boolean

#End Region

End Class
