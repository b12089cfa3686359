' Closes this form immediately during its Load event, whichever branch runs.
Imports ESH.Data.SQL
Imports ESH.Data
Imports ESH.Tools
Imports System.Data.SqlClient
Imports ESH.Data.DataControl
Public Class frm_ST_Load

    Private Sub frmLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If MeDate = Nothing Then
            ' Only when MeDate equals Nothing is the form hidden before closing.
            Me.Visible = False
            Me.Close()
        Else
            Me.Close()
        End If


    End Sub
End Class
