' Stand-in for ESH.Tools.frm_ST_SQL, the library's SQL console (opened behind a password): runs the typed
' statement on Set_New.xData.Con and shows the rows it returns, or how many rows it changed, or the error.
Imports System.Data.SqlClient

Namespace ESH.Tools

    Public Class frm_ST_SQL
        Inherits Form

        Private ReadOnly Sql_Box As New System.Windows.Forms.TextBox
        Private ReadOnly Grid As New DataGridView
        Private ReadOnly Lbl As New Label
        Private WithEvents Cmd_Run As New Button

        Public Sub New(ByVal Code_User As Long)
            Name = "frm_ST_SQL"
            Text = "SQL  (" & Code_User & ")"
            Size = New Size(800, 560)
            Sql_Box.Multiline = True
            Sql_Box.ScrollBars = ScrollBars.Vertical
            Sql_Box.Dock = DockStyle.Top
            Sql_Box.Height = 150
            Sql_Box.RightToLeft = RightToLeft.No
            Sql_Box.Font = New Font(FontFamily.GenericMonospace, 10)
            Cmd_Run.Text = "اجرا (F5)"
            Cmd_Run.Dock = DockStyle.Top
            Lbl.Dock = DockStyle.Bottom
            Lbl.Height = 40
            Grid.Dock = DockStyle.Fill
            Grid.ReadOnly = True
            Grid.AllowUserToAddRows = False
            Controls.Add(Grid)
            Controls.Add(Lbl)
            Controls.Add(Cmd_Run)
            Controls.Add(Sql_Box)
            KeyPreview = True
        End Sub

        Public Sub Run()
            Grid.DataSource = Nothing
            Try
                Dim Con = Set_New.xData.Con
                If Con.State <> ConnectionState.Open Then Con.Open()
                Using Cmd As New SqlCommand(Sql_Box.Text, Con), Rd = Cmd.ExecuteReader()
                    If Rd.FieldCount > 0 Then
                        Dim Dt As New DataTable
                        Dt.Load(Rd)
                        Grid.DataSource = Dt
                        Lbl.Text = Dt.Rows.Count & " سطر"
                    Else
                        Rd.Close()
                        Lbl.Text = Math.Max(0, Rd.RecordsAffected) & " سطر تغییر کرد"
                    End If
                End Using
            Catch ex As Exception
                Lbl.Text = ex.Message
            End Try
        End Sub

        Private Sub Cmd_Run_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Run.Click
            Run()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.F5 Then Run()
        End Sub
    End Class

End Namespace
