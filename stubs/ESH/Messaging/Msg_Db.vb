' Stand-in for the shared plumbing of the maker's SMS / e-mail / chat library (ESH.SMS, ESH.Email, ESH.Chat):
' database access with parameters, the messages' work items, the folders of the local gateway and
' mail stand-ins, and the small form-building helpers used by the library's windows.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO

Namespace ESH.SMS

    Friend Module Msg_Db
        Friend zData As ESH.Data.DataBase
        Friend zError As ESH.Error.ESH_Error
        Friend zUser As ESH.Public.User
        Friend zPublic As ESH.Public.Poblic

        Friend Function Db() As ESH.Data.DataBase
            Return If(zData, ESH.Tools.Set_New.xData)
        End Function

        Friend Function Code_User() As Long
            Dim u = If(zUser, ESH.Tools.Set_New.xUser)
            If u Is Nothing OrElse u.z_User Is Nothing Then Return 0
            Return u.z_User.Code_User
        End Function

        Friend Sub Err(ex As Exception, f As Form)
            Dim e = If(zError, ESH.Tools.Set_New.xError)
            If e Is Nothing Then MsgBox(ex.Message, MsgBoxStyle.Critical) Else e.Error_Box(ex, f, False, "", Nothing)
        End Sub

        Friend Function Cmd(sql As String, p() As Object) As SqlCommand
            Dim c = Db.Con
            If c.State <> ConnectionState.Open Then c.Open()
            Dim x As New SqlCommand(sql, c)
            For i = 0 To p.Length - 1
                x.Parameters.AddWithValue("@p" & i, If(p(i), DBNull.Value))
            Next
            Return x
        End Function

        Friend Function Table(sql As String, ParamArray p() As Object) As DataTable
            Dim t As New DataTable
            Using a As New SqlDataAdapter(Cmd(sql, p))
                a.Fill(t)
            End Using
            Return t
        End Function

        Friend Function Exec(sql As String, ParamArray p() As Object) As Integer
            Using x = Cmd(sql, p)
                Return x.ExecuteNonQuery()
            End Using
        End Function

        Friend Function Scalar(sql As String, ParamArray p() As Object) As Object
            Using x = Cmd(sql, p)
                Dim o = x.ExecuteScalar()
                Return If(IsDBNull(o), Nothing, o)
            End Using
        End Function

        ''' <summary>A pending work item (E_Event, Status_Event 1) of a message received, or sent with a copy list, for each
        ''' user of the copy list; keyField names the message's key column (ID_RCV, ID_Send, Code_Mail).</summary>
        Friend Sub Work_Items(noe As Integer, keyField As String, id As Object, copy As String, text As String)
            For Each c In copy.Split(","c).Where(Function(x) Val(x) > 0)
                Exec("Insert into E_Event (Code_User,Noe_Event," & keyField & ",Fori_Event,Status_Event,Date_Event,Matn_Event) values (@p0,@p1,@p2,0,1,@p3,@p4)",
                     CLng(Val(c)), noe, id, Now, Left(text, 150))
            Next
        End Sub

        ''' <summary>A folder under the program's folder (or the absolute path given), created when missing.</summary>
        Friend Function Dir_Of(ParamArray parts() As String) As String
            Dim d = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.Combine(parts))
            Directory.CreateDirectory(d)
            Return d
        End Function

        Friend Function PDate(o As Object) As String
            If o Is Nothing OrElse IsDBNull(o) Then Return ""
            Dim d As Date = o, pc As New PersianCalendar
            Return pc.GetYear(d) & "/" & pc.GetMonth(d).ToString("00") & "/" & pc.GetDayOfMonth(d).ToString("00") & " " & d.ToString("HH:mm")
        End Function

        ''' <summary>The top-level form to own a new window (the MDI parent of a child window).</summary>
        Friend Function Owner_Of(f As Form) As Form
            Return If(f IsNot Nothing AndAlso f.IsMdiChild, f.MdiParent, f)
        End Function

        ' ---- small form builders: fields on top, buttons at the bottom, a grid in the middle ----
        Friend Sub Init(f As Form, caption As String, w As Integer, h As Integer)
            f.Name = f.GetType.Name ' the program's permission check (MDL_Form_Load) goes by the form's name
            f.Text = caption
            f.Font = New Font("Tahoma", 9)
            f.RightToLeft = RightToLeft.Yes
            f.RightToLeftLayout = True
            f.StartPosition = FormStartPosition.CenterParent
            f.ClientSize = New Size(w, h)
        End Sub

        Friend Function Fld(f As Control, caption As String, Optional c As Control = Nothing) As Control
            Dim t = TryCast(f.Controls("tlp"), TableLayoutPanel)
            If t Is Nothing Then
                t = New TableLayoutPanel With {.Name = "tlp", .Dock = DockStyle.Top, .AutoSize = True, .ColumnCount = 2, .Padding = New Padding(6)}
                f.Controls.Add(t)
                t.SendToBack()
            End If
            If c Is Nothing Then c = New TextBox
            c.Width = 300
            t.Controls.Add(New Label With {.Text = caption, .AutoSize = True, .Anchor = AnchorStyles.Right Or AnchorStyles.Left, .Padding = New Padding(0, 5, 0, 0)})
            t.Controls.Add(c)
            Return c
        End Function

        Friend Function Btn(f As Control, caption As String, h As EventHandler) As Button
            Dim p = TryCast(f.Controls("flp"), FlowLayoutPanel)
            If p Is Nothing Then
                p = New FlowLayoutPanel With {.Name = "flp", .Dock = DockStyle.Bottom, .Height = 40, .Padding = New Padding(4)}
                f.Controls.Add(p)
                p.SendToBack()
            End If
            Dim b As New Button With {.Text = caption, .Name = "cmd" & p.Controls.Count, .Width = 110, .Height = 30}
            AddHandler b.Click, h
            p.Controls.Add(b)
            Return b
        End Function

        Friend Function Grid(f As Control) As DataGridView
            Dim g As New DataGridView With {.Name = "Grid", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .RowHeadersVisible = False}
            f.Controls.Add(g)
            g.BringToFront()
            Return g
        End Function

        ''' <summary>Fills the grid from the query; date columns are shown as Persian dates.</summary>
        Friend Sub Fill(g As DataGridView, sql As String, ParamArray p() As Object)
            Dim t = Table(sql, p)
            For Each c As DataColumn In t.Columns.Cast(Of DataColumn).ToList
                If c.DataType Is GetType(Date) Then
                    Dim s = t.Columns.Add(c.ColumnName & "_", GetType(String))
                    For Each r As DataRow In t.Rows
                        r(s) = PDate(r(c))
                    Next
                    s.SetOrdinal(c.Ordinal)
                    t.Columns.Remove(c)
                    s.ColumnName = s.ColumnName.TrimEnd("_"c)
                End If
            Next
            g.DataSource = t
        End Sub

        ''' <summary>The first cell (the row's code) of the selected grid row, or Nothing.</summary>
        Friend Function Sel(g As DataGridView, Optional col As Integer = 0) As Object
            If g.CurrentRow Is Nothing Then Return Nothing
            Return g.CurrentRow.Cells(col).Value
        End Function
    End Module

End Namespace
