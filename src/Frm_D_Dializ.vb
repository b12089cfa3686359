' Designer-generated half of a form class derived from ESH.Tools.Form, holding its components and
' private state fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_D_Dializ
    Inherits ESH.Tools.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private TableCode As String
    ''' <summary>
    ''' Defaults to False until assigned.
    ''' </summary>
    Private EditMode As Boolean

    Private Name_TMP_Data As String

End Class
