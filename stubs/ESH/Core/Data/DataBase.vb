' Stands in for the data-access part of the maker's ESH library (the ESH_Data object): settings file,
' connection to SQL Server, reading and writing through System.Data.SqlClient, named transactions.
Imports System.Data.SqlClient
Imports System.IO

Namespace ESH.Data

    Public Class DataBase
        Private xCon As SqlConnection
        Private xServer As String = "127.0.0.1", xPort As String = "1433", xDb As String = ""
        Private xUser As String = "sa", xPass As String = "", xIS_Server As Boolean
        Private ReadOnly xError As New ESH.Error.ESH_Error

        Public ReadOnly Property Con As SqlConnection
            Get
                Return xCon
            End Get
        End Property
        Public ReadOnly Property db_Name As String
            Get
                Return xDb
            End Get
        End Property
        Public ReadOnly Property db_ServerName As String
            Get
                Return xServer
            End Get
        End Property
        Public ReadOnly Property IS_Server As Boolean
            Get
                Return xIS_Server
            End Get
        End Property

        ''' <summary>
        ''' Reads Setting\Setting.ini beside the program (lines key=value: Server, Port, Database,
        ''' User, Password). False when the file is missing or names no database.
        ''' </summary>
        Public ReadOnly Property Dir_Server As Boolean
            Get
                Dim F As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Setting", "Setting.ini")
                If Not File.Exists(F) Then
                    xError.MDL_MsgBox("فايل تنظيمات يافت نشد" & vbNewLine & F, ESH.Error.ESH_Error.Noe_Msgbox.Critical, "تنظيمات")
                    Return False
                End If
                For Each L As String In File.ReadAllLines(F)
                    Dim i As Integer = L.IndexOf("="c)
                    If i < 1 Then Continue For
                    Dim V As String = L.Substring(i + 1).Trim
                    Select Case L.Substring(0, i).Trim.ToLower
                        Case "server" : xServer = V
                        Case "port" : xPort = V
                        Case "database" : xDb = V
                        Case "user" : xUser = V
                        Case "password" : xPass = V
                    End Select
                Next
                xIS_Server = True
                Return xDb <> ""
            End Get
        End Property

        ''' <summary>
        ''' Opens Con on the database Data_Name of the server named by Dir_Server. Log_Name and Sep (log file
        ''' name and path separator for attaching the files) are not needed: the server keeps its own files.
        ''' </summary>
        Public Function Database_Open(ByVal Data_Name As Object, ByVal Log_Name As Object, ByVal Sep As String) As Boolean
            Try
                If Data_Name IsNot Nothing AndAlso CStr(Data_Name) <> "" Then xDb = CStr(Data_Name)
                If xCon IsNot Nothing Then xCon.Dispose()
                xCon = New SqlConnection("Data Source=" & xServer & "," & xPort & ";Initial Catalog=" & xDb & _
                                         ";User ID=" & xUser & ";Password=" & xPass & ";Pooling=false")
                xCon.Open()
                Return True
            Catch ex As Exception
                xError.Error_Box(ex, Nothing, True, "Database_Open", xServer & "," & xPort & " " & xDb)
                Return False
            End Try
        End Function

        Private Function Cmd(ByVal Sql As String) As SqlCommand
            If xCon.State <> ConnectionState.Open Then xCon.Open()
            Return New SqlCommand(Sql, xCon)
        End Function

        ''' <summary>
        ''' Fills Target (a DataSet, into the table Table_Name, "DB" when none is named (frm_C_Peyvand, frm_T_Jasad read it so), or a DataTable) with the rows of Sql.
        ''' X: for a DataTable, True empties it first; with a DataSet callers pass Nothing or an unused adapter.
        ''' </summary>
        Public Function Open_Data(ByVal MeForm As Form, ByVal Target As Object, ByVal Sql As Object, _
                                  Optional ByVal X As Object = Nothing, Optional ByVal Table_Name As String = "") As Boolean
            Try
                Using Da As New SqlDataAdapter(Cmd(CStr(Sql)))
                    If TypeOf Target Is DataSet Then
                        If Table_Name = "" Then Table_Name = "DB"
                        Da.Fill(CType(Target, DataSet), Table_Name)
                    Else
                        If TypeOf X Is Boolean AndAlso X Then CType(Target, DataTable).Clear()
                        Da.Fill(CType(Target, DataTable))
                    End If
                End Using
                Return True
            Catch ex As Exception
                xError.Error_Box(ex, MeForm, True, "Open_Data", Sql)
                Return False
            End Try
        End Function

        ''' <summary>Runs Sql; on failure shows the error box (with B, S, O passed on) and returns False.</summary>
        Public Function Sql_Command(ByVal MeForm As Form, ByVal Sql As Object, Optional ByVal B As Boolean = False, _
                                    Optional ByVal S As String = "", Optional ByVal O As Object = Nothing) As Boolean
            Try
                Using C As SqlCommand = Cmd(CStr(Sql))
                    C.ExecuteNonQuery()
                End Using
                Return True
            Catch ex As Exception
                xError.Error_Box(ex, MeForm, B, S, If(O, Sql))
                Return False
            End Try
        End Function

        ''' <summary>The first cell of Sql as text; Nothing when there is no row or the cell is NULL.</summary>
        Public Function Find_Data(ByVal MeForm As Form, ByVal Sql As Object) As String
            Return Find_Dual_Data(MeForm, Sql)
        End Function

        ''' <summary>
        ''' The first column of the first row of Sql as text; the next columns go to V1..V5.
        ''' NULL cells, and all of them when there is no row, come back as Nothing.
        ''' </summary>
        Public Function Find_Dual_Data(ByVal MeForm As Form, ByVal Sql As Object, Optional ByRef V1 As Object = Nothing, _
                                       Optional ByRef V2 As Object = Nothing, Optional ByRef V3 As Object = Nothing, _
                                       Optional ByRef V4 As Object = Nothing, Optional ByRef V5 As Object = Nothing) As String
            Dim R(5) As Object
            Try
                Using C As SqlCommand = Cmd(CStr(Sql)), Rd As SqlDataReader = C.ExecuteReader
                    If Rd.Read Then
                        For i As Integer = 0 To Math.Min(5, Rd.FieldCount - 1)
                            If Not Rd.IsDBNull(i) Then R(i) = Rd.GetValue(i)
                        Next
                    End If
                End Using
            Catch ex As Exception
                xError.Error_Box(ex, MeForm, True, "Find_Data", Sql)
                Return Nothing
            End Try
            V1 = R(1) : V2 = R(2) : V3 = R(3) : V4 = R(4) : V5 = R(5)
            If R(0) Is Nothing Then Return Nothing
            Return R(0).ToString
        End Function

        ''' <summary>The next free code of Column in Table: its largest value + 1, at least Start.</summary>
        Public Function Max_Data(ByVal MeForm As Form, ByVal Table As String, ByVal Column As String, ByVal Start As Integer) As String
            Dim M As String = Find_Data(MeForm, "Select Max([" & Column & "]) From [" & Table & "]")
            Dim N As Decimal = If(M Is Nothing, Start, Math.Floor(Val(M)) + 1)
            Return CStr(Math.Max(N, Start))
        End Function

        ''' <summary>True (with a message) when the code in Txt is already used in Table.Column.</summary>
        Public Function New_Find_Code(ByVal MeForm As Form, ByVal Txt As Control, ByVal Table As String, ByVal Column As String) As Boolean
            Try
                Using C As SqlCommand = Cmd("Select Count(*) From [" & Table & "] Where [" & Column & "] = @Code")
                    C.Parameters.AddWithValue("@Code", Txt.Text)
                    If CInt(C.ExecuteScalar) = 0 Then Return False
                End Using
                xError.MDL_MsgBox("اين كد قبلا ثبت شده است" & vbNewLine & Txt.Text, ESH.Error.ESH_Error.Noe_Msgbox.MSG_W, If(MeForm Is Nothing, "", MeForm.Text))
                Txt.Focus()
            Catch ex As Exception
                xError.Error_Box(ex, MeForm, True, "New_Find_Code", Table)
            End Try
            Return True
        End Function

        ''' <summary>Runs Sql (text or procedure) with the given SqlParameter list.</summary>
        Public Function ExecuteNonquery(ByVal MeForm As Form, ByVal Sql As String, ByVal Type As CommandType, ByVal Params As Object) As Boolean
            Dim C As New SqlCommand(Sql) With {.CommandType = Type}
            If Params IsNot Nothing Then
                For Each P As SqlParameter In Params
                    C.Parameters.Add(P)
                Next
            End If
            ExecuteNonquery = _Save_Command(MeForm, C)
            C.Parameters.Clear()
            C.Dispose()
        End Function

        ''' <summary>Runs a command the caller built with its parameters, on Con.</summary>
        Public Function _Save_Command(ByVal MeForm As Form, ByVal Command As SqlCommand) As Boolean
            Try
                If Command.Connection Is Nothing Then Command.Connection = xCon
                If Command.Connection.State <> ConnectionState.Open Then Command.Connection.Open()
                Command.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                xError.Error_Box(ex, MeForm, True, "Save", Command.CommandText)
                Return False
            End Try
        End Function

        ' Named transactions are sent as T-SQL on Con, so every command on Con until the commit or
        ' rollback (Sql_Command, _Save_Command, the callers' own SqlCommands) runs inside them.
        Public Function Begin_Transaction(ByVal Name As String) As Boolean
            Return Sql_Command(Nothing, "BEGIN TRANSACTION [" & Name & "]", True, "Begin_Transaction")
        End Function

        Public Function Commit_Transaction(ByVal Name As String) As Boolean
            Return Sql_Command(Nothing, "COMMIT TRANSACTION [" & Name & "]", True, "Commit_Transaction")
        End Function

        Public Sub RollBack_Transaction(ByVal MeForm As Form, ByVal Name As String)
            Sql_Command(MeForm, "ROLLBACK TRANSACTION [" & Name & "]", True, "RollBack_Transaction")
        End Sub

    End Class

End Namespace
