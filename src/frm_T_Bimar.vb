' Declares the controls and two private fields of a partial form class built on ESH.Tools.Form.
' Each control is a Friend WithEvents field, so a method in this class can handle its events
' through a Handles clause. Code elsewhere in the same assembly can also reach each control
' directly.
Imports ESH.Tools

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_T_Bimar
    Inherits ESH.Tools.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one of them moves any
    ''' Handles-bound event handlers from the old instance to the new one. A field that is still
    ''' Nothing raises no events.
    ''' </summary>
    Friend WithEvents TP_Kheyrie As System.Windows.Forms.TabPage
    Friend WithEvents Z_SL_Vaziat As AltaVia.Z_Select
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtHesab As ESH.Tools.Textbox
    Friend WithEvents Z_SL_Prdakht As AltaVia.Z_Select
    Friend WithEvents Z_SL_Bank As AltaVia.Z_Select
    Friend WithEvents Z_Price_M As ESH.Tools.Z_Price
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Windows Forms makes radio buttons mutually exclusive only among those that share the same
    ''' parent container. Whether these three are exclusive therefore depends on where they are
    ''' placed when the form is built.
    ''' </summary>
    Friend WithEvents Radio_Zende As System.Windows.Forms.RadioButton
    Friend WithEvents Radi_Ente As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_Fote As System.Windows.Forms.RadioButton
    Friend WithEvents GRP_Fot As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Entaghal As AltaVia.Z_Date
    Friend WithEvents Z_SL_Fote As AltaVia.Z_Select
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Fote As AltaVia.Z_Date
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtMatn_Fote As ESH.Tools.Textbox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtMatn_Enteghal As ESH.Tools.Textbox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Z_D_Dializ As AltaVia.Z_Date
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtNumDializ As ESH.Tools.Textbox
    Friend WithEvents CHB_HIV As ESH.Tools.Checkbox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Z_C_Erhash As ESH.Tools.ComboBox
    Friend WithEvents Z_Hosbital As AltaVia.Z_SH
    Friend WithEvents Z_ACC1 As ESH.Tools.Z_ACC
    Friend WithEvents Z_C_Jens As ESH.Tools.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Z_SL_Jop_P As AltaVia.Z_Select
    Friend WithEvents Z_SL_Tahsilat_H As AltaVia.Z_Select
    Friend WithEvents Z_SL_Jop_H As AltaVia.Z_Select
    Friend WithEvents Z_List_Daro As ESH.Tools.Z_List
    Friend WithEvents Z_SL_Hepatit As AltaVia.Z_Select
    Friend WithEvents Z_List_Sabeghe As ESH.Tools.Z_List
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txt_EN_Father As ESH.Tools.Textbox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txt_EN_Name As ESH.Tools.Textbox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Z_C_Foriat As ESH.Tools.ComboBox
    Friend WithEvents Z_C_Am As ESH.Tools.ComboBox
    Friend WithEvents Z_SL_VDializ As AltaVia.Z_Select

    ''' <summary>
    ''' Starts at 0, the default for a Long field, and keeps its value for the life of the form
    ''' instance.
    ''' </summary>
    Private TableCode As Long
    ''' <summary>
    ''' Starts as False, the default for a Boolean field, until code in the class sets it.
    ''' </summary>
    Private EditMode As Boolean

End Class
