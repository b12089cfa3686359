''' <summary>
''' About the program: its name and version (My.Application.Info) and the company lines of the
''' settings (Setting, read into ESH_Public by Mdl_Setting_Data_load).
''' </summary>
Public Class frm_About

    Public Sub New(ByVal Caption As String)
        InitializeComponent()
        Me.Text = "درباره " & Caption
        lblName.Text = My.Application.Info.Title
        lblVersion.Text = "نسخه: " & My.Application.Info.Version.ToString
        lblCompany.Text = ESH_Public.Company_Name
        lblDesc.Text = ESH_Public.Company_Desc
        lblADD.Text = ESH_Public.Company_ADD
    End Sub

    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

End Class
