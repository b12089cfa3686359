<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each menu field is declared WithEvents, so Visual Basic wraps it in a property: any method
    ''' whose Handles clause names the field is attached to whatever item the field holds, and
    ''' assigning a new item or Nothing moves or drops those handlers. Friend access lets other code
    ''' in the same assembly read or change these items, for example their Enabled or Visible state.
    ''' </summary>
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Mt_SMS_SendList and Mt_SMS_Send_List, declared further down, differ only by an underscore
    ''' and are two separate items, so a Handles clause or an assignment that names one has no
    ''' effect on the other.
    ''' </summary>
    Friend WithEvents Mt_SMS_SendList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Mt_SMS_SendBGN, Mt_SMS_G_Send and Mt_SMS_Send_All are three independent items, each raising
    ''' its own events.
    ''' </summary>
    Friend WithEvents Mt_SMS_SendBGN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Mt_SMS_Recive and Mt_SMS_Recive_List are likewise distinct fields that only the suffix tells
    ''' apart.
    ''' </summary>
    Friend WithEvents Mt_SMS_Recive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_SMS_Recive_List As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_SMS_Send_List As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_SMS_G_Send As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_SMS_Send_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Visual Basic accepts identifiers made of Unicode letters, so this name is valid as written,
    ''' and every reference to it, Handles clauses included, must reproduce the same characters.
    ''' </summary>
    Friend WithEvents ایمیلToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_Email_Setting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_Email_User As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_Email_Recive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_Email_Send As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The spelling here is Reciv, unlike Mt_Email_Recive above, so any code that refers to this
    ''' item must use this exact spelling.
    ''' </summary>
    Friend WithEvents Mt_Email_Reciv_List As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_Email_Send_List As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_T_Ehda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents دبیرخانهToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_AN_Send As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_AN_Send_E As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_AN_Recive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_AN_Recive_E As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents آزمایشاتومشاورههاToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_C_Azmayesh_Bimar As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separator numbers follow no order in this list: ToolStripSeparator1 sits beside
    ''' ToolStripSeparator4, and 29 comes first. Items and separators appear on screen in the order
    ''' of each menu's item collection, not in the order of these declarations.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_C_Madarek_M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_A_Visit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_T_Hosbital As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_A_Naghd_Ehda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_A_Daro_B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_A_Daro_Ehda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_A_Pardakht_B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_A_Daryaft_B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_A_Pardakht_E As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_A_Daryaft_E As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This non-ASCII name follows the same rule, so references must match it character for
    ''' character.
    ''' </summary>
    Friend WithEvents پیوندToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_P_Mojavez As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_P_Peyvand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_T_Rezayat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_P_Jasad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_C_Moshaver_M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_C_Moshaver_Eh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_C_Madarek_EH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_C_Azmayesh_Ehda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_P_Reject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_P_List As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents دیالیزToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_D_Dializ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_P_Bimar_M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_P_List_Jasad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_D_Dializ_Anbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Mt_D_Dializ_Anbar, Mt_D_Dializ_Anbar_Out and Mt_D_Dializ_Anbar_Masraf share a prefix but are
    ''' three independent items, each with its own events and state.
    ''' </summary>
    Friend WithEvents Mt_D_Dializ_Anbar_Out As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_G_Dializ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_A_Madad_B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_A_Madad_E As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_G_Anbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Mt_Update is an ordinary menu item like the rest, and clicking it does only what a handler
    ''' attached to its Click event does.
    ''' </summary>
    Friend WithEvents Mt_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_G_Anbar_Dializ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_D_Nobat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mt_D_Nobat_M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_C_Azmayesh_Dializ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_ST_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mt_D_Dializ_Anbar_Masraf As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Until code assigns them, both Color fields hold the default Color value, which is
    ''' Color.Empty, not a visible color. Anything drawn with them before assignment has no defined
    ''' appearance.
    ''' </summary>
    Private SelectColor As Color
    ''' <summary>
    ''' Color is a structure, so assigning one of these fields to the other copies the value, and
    ''' assigning a new value to SelectColor later leaves LBLColor unchanged.
    ''' </summary>
    Private LBLColor As Color
    ''' <summary>
    ''' Boolean fields start as False, so any logic that relies on this flag sees False until code
    ''' sets it.
    ''' </summary>
    Private SetFoucos As Boolean
    ''' <summary>
    ''' cMouse_Drog is a separate flag with the same False starting value, so setting SetFoucos does
    ''' not touch it, and the two can be True at the same time.
    ''' </summary>
    Private cMouse_Drog As Boolean
    ''' <summary>
    ''' The two coordinates start at 0. A handler that reads them before they are first set works
    ''' from 0, 0.
    ''' </summary>
    Private cMouse_x As Double
    ''' <summary>
    ''' The coordinates are Double, so Integer values can be assigned to them implicitly. Turning
    ''' them back into Integers, for a Point for instance, needs a conversion such as CInt, which
    ''' rounds halves to the even neighbour: CInt(2.5) gives 2 and CInt(3.5) gives 4.
    ''' </summary>
    Private cMouse_y As Double
    ''' <summary>
    ''' This flag also starts as False, so the form begins outside whatever state True marks until
    ''' code sets it.
    ''' </summary>
    Private cIS_Edit As Boolean
End Class
