' Stand-in for ESH.Tools.Z_ACC, the library's accounting-link box: the account code (ID) of a record, with
' the account's name beside it from the database function Name_Function when one is named; Enter raises
' Z_KeyLost.
Imports System.Data.SqlClient

Namespace ESH.Tools

    Public Class Z_ACC
        Inherits UserControl

        Public Event Z_KeyLost(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Private ReadOnly Lbl As New Label
        Private ReadOnly Lbl_Name As New Label
        Private WithEvents Box As New System.Windows.Forms.TextBox

        Public Sub New()
            Lbl.AutoSize = True
            Lbl.Dock = DockStyle.Right
            Box.Dock = DockStyle.Right
            Box.Width = 100
            Box.RightToLeft = RightToLeft.No
            Lbl_Name.Dock = DockStyle.Fill
            Lbl_Name.TextAlign = ContentAlignment.MiddleRight
            Controls.Add(Lbl_Name)
            Controls.Add(Box)
            Controls.Add(Lbl)
        End Sub

        Public Property Caption As String
            Get
                Return Lbl.Text
            End Get
            Set(ByVal v As String)
                Lbl.Text = v
            End Set
        End Property

        ''' <summary>The database function that gives an account's name from its code, e.g. dbo.Get_Name_ACC.</summary>
        Public Property Name_Function As String

        Public Property ID As String
            Get
                Return Box.Text.Trim
            End Get
            Set(ByVal v As String)
                Box.Text = If(v, "")
                Show_Name()
            End Set
        End Property

        Private Sub Show_Name()
            Lbl_Name.Text = ""
            If Name_Function = "" OrElse ID = "" OrElse Set_New.xData Is Nothing Then Return
            Dim Dt = Read_Table("Select " & Name_Function & "(@p0)", New SqlParameter("@p0", ID))
            If Dt IsNot Nothing AndAlso Dt.Rows.Count > 0 Then Lbl_Name.Text = Dt.Rows(0)(0).ToString
        End Sub

        Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Box.KeyPress
            If e.KeyChar <> ChrW(13) Then Return
            e.Handled = True
            Show_Name()
            RaiseEvent Z_KeyLost(Me, e)
        End Sub

        Private Sub Box_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Box.Leave
            Show_Name()
        End Sub
    End Class

End Namespace
