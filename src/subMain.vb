Imports System.IO
Imports System.Data.SqlClient

Module subMain

    ''' <summary>
    ''' Opens a screen from MeForm. With Is_User the logged-in user's permission for the screen
    ''' (its form name, as MDL_Short_Load registers it) is checked first. Is_Dialog shows it modal
    ''' over MeForm: the callers read its result, drop their report views or dispose it once this
    ''' returns. Otherwise it opens as a window of MeForm and this returns at once.
    ''' </summary>
    Public Sub MDL_Form_Load(ByVal MeForm As Form, ByVal Frm As Form, ByVal Is_User As Boolean, Optional ByVal Is_Dialog As Boolean = True)
        Try
            If Is_User AndAlso Not ESH_User.Mdl_User_FormS(Frm.Name, True) Then
                Frm.Dispose()
                Exit Sub
            End If
            If Is_Dialog Then
                Frm.ShowDialog(MeForm)
            Else
                Frm.Show(MeForm)
            End If
        Catch ex As Exception
            ESH_Error.Error_Box(ex, MeForm, True, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Handler of ESH_User.MSG_Box: the user object's messages (e.g. a refused screen).
    ''' </summary>
    Public Sub MSH_BOX(ByVal Msg As String)
        ESH_Error.MDL_MsgBox(Msg, ESH.Error.ESH_Error.Noe_Msgbox.Critical, "امنيت برنامه")
    End Sub

#Region "Image"

    ''' <summary>
    ''' The picture held in a field value (image column); Nothing for NULL or no bytes.
    ''' </summary>
    Public Function MDL_Load_Image(ByVal Data As Object) As Image
        If Data Is Nothing OrElse IsDBNull(Data) Then Return Nothing
        Dim B() As Byte = Data
        If B.Length = 0 Then Return Nothing
        ' A copy is returned, so the stream can be closed.
        Using MS As New MemoryStream(B), Img As Image = Image.FromStream(MS)
            Return New Bitmap(Img)
        End Using
    End Function

    ''' <summary>
    ''' The picture of a row of a table with no image column of its own: kept in the attachment
    ''' database as a picture of that table and code.
    ''' </summary>
    Public Function MDL_Load_Image(ByVal MeForm As Form, ByVal Table As String, ByVal Code As Double) As Image
        Try
            Dim Cmd As New SqlCommand("Select Top 1 Data From Atachment.dbo.E_Atach Where ID_Soft = 20 AND NoeFile = 1 AND Table_Name = @Table AND ID_Data = @ID", ESH_Data.Con)
            Cmd.Parameters.Add("@Table", SqlDbType.VarChar).Value = Table
            Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(Code)
            Return MDL_Load_Image(Cmd.ExecuteScalar)
        Catch ex As Exception
            ESH_Error.Error_Box(ex, MeForm, True, "", Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stores the picture of a row in the attachment database (see MDL_Load_Image); Nothing
    ''' removes it.
    ''' </summary>
    Public Sub MDL_SaveImage(ByVal MeForm As Form, ByVal Img As Image, ByVal Table As String, ByVal Code As Object)
        Dim ID As Integer = CInt(Val(Code))
        Dim Cmd As New SqlCommand("Delete From Atachment.dbo.E_Atach Where ID_Soft = 20 AND NoeFile = 1 AND Table_Name = @Table AND ID_Data = @ID", ESH_Data.Con)
        Cmd.Parameters.Add("@Table", SqlDbType.VarChar).Value = Table
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = ID
        If Not ESH_Data._Save_Command(MeForm, Cmd) OrElse Img Is Nothing Then Exit Sub

        Cmd = New SqlCommand("Insert Into Atachment.dbo.E_Atach (ID_Soft,Table_Name,ID_Data,FileName,Data,NoeFile,ISK,DateFile) Values (20,@Table,@ID,@Name,@Data,1,'',getdate())", ESH_Data.Con)
        Cmd.Parameters.Add("@Table", SqlDbType.VarChar).Value = Table
        Cmd.Parameters.Add("@ID", SqlDbType.Int).Value = ID
        Cmd.Parameters.Add("@Name", SqlDbType.VarChar).Value = Table & "_" & ID & ".png"
        Cmd.Parameters.Add("@Data", SqlDbType.Binary).Value = Image_Byte(Img)
        ESH_Data._Save_Command(MeForm, Cmd)
    End Sub

    ''' <summary>
    ''' Writes the picture into the image column Col_Pic of the row whose Col_Code is Code;
    ''' Nothing empties it.
    ''' </summary>
    Public Sub MDL_SaveImage(ByVal MeForm As Form, ByVal Code As Integer, ByVal Img As Image, ByVal Table As String, ByVal Col_Code As String, ByVal Col_Pic As String)
        Dim Cmd As New SqlCommand("Update " & Table & " Set " & Col_Pic & " = @Pic Where " & Col_Code & " = @Code", ESH_Data.Con)
        If Img Is Nothing Then
            Cmd.Parameters.Add("@Pic", SqlDbType.Binary).Value = DBNull.Value
        Else
            Cmd.Parameters.Add("@Pic", SqlDbType.Binary).Value = Image_Byte(Img)
        End If
        Cmd.Parameters.Add("@Code", SqlDbType.Int).Value = Code
        ESH_Data._Save_Command(MeForm, Cmd)
    End Sub

    Private Function Image_Byte(ByVal Img As Image) As Byte()
        Using MS As New MemoryStream
            Img.Save(MS, Imaging.ImageFormat.Png)
            Return MS.ToArray
        End Using
    End Function

#End Region

End Module
