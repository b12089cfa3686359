' Stand-in for ESH.Tools.Z_Atach, the library's attachment list: files added from disk (any file, a Word
' file) or scanned through the program's scan form, listed with their size; double click saves one, the
' cross removes it. The buttons stand at the right and the files flow in rows beside them, so the 35 px
' high box of the letter forms shows them. File_Atach.ZipByte packs a file (zip, then AES with the
' password) for the Atachment database and UnZipByte unpacks it again.
Imports System.IO
Imports System.IO.Compression
Imports System.Security.Cryptography

Namespace ESH.Tools

    Public Class Z_Atach
        Inherits UserControl

        Public Enum Noe_Type
            Other = 0
            Pictue = 1
            Word = 2
        End Enum

        Public Structure File_Atach
            Public FileName As String
            Public FilePath As String
            Public FileType As Noe_Type
            Public IS_SQL_Saves As Boolean
            ''' <summary>The file's bytes when held in memory (read from the database, or read at adding); else the file at FilePath is used.</summary>
            Public FileByte As Byte()

            Friend Function Bytes() As Byte()
                Return If(FileByte, File.ReadAllBytes(FilePath))
            End Function

            ''' <summary>The file zipped (one entry named FileName) and, when Password is given, AES-encrypted with a key made from it.</summary>
            Public Function ZipByte(ByVal Password As String) As Byte()
                Using Ms As New MemoryStream
                    Using Zip As New ZipArchive(Ms, ZipArchiveMode.Create, True)
                        Using S = Zip.CreateEntry(If(FileName, "File")).Open()
                            Dim b = Bytes()
                            S.Write(b, 0, b.Length)
                        End Using
                    End Using
                    Return Crypt(Ms.ToArray, Password, True)
                End Using
            End Function

            ''' <summary>Takes back the file bytes from what ZipByte made with the same Password.</summary>
            Public Sub UnZipByte(ByVal Data As Byte(), ByVal Password As String)
                Using Ms As New MemoryStream(Crypt(Data, Password, False)), Zip As New ZipArchive(Ms, ZipArchiveMode.Read)
                    Dim Entry = Zip.Entries(0)
                    If FileName = "" Then FileName = Entry.Name
                    Using S = Entry.Open(), Out As New MemoryStream
                        S.CopyTo(Out)
                        FileByte = Out.ToArray
                    End Using
                End Using
            End Sub

            ''' <summary>AES-256: the output is salt (16 bytes), IV (16 bytes), cipher text; no password leaves the data as it is.</summary>
            Private Shared Function Crypt(ByVal Data As Byte(), ByVal Password As String, ByVal Encrypt As Boolean) As Byte()
                If Password = "" Then Return Data
                Using Aes As Aes = Aes.Create()
                    Dim Salt(15) As Byte
                    If Encrypt Then
                        Using Rng = RandomNumberGenerator.Create()
                            Rng.GetBytes(Salt)
                        End Using
                        Aes.GenerateIV()
                    Else
                        Array.Copy(Data, 0, Salt, 0, 16)
                        Aes.IV = Data.Skip(16).Take(16).ToArray
                    End If
                    Using Kdf As New Rfc2898DeriveBytes(Password, Salt, 10000)
                        Aes.Key = Kdf.GetBytes(32)
                    End Using
                    If Encrypt Then
                        Using Tr = Aes.CreateEncryptor()
                            Return Salt.Concat(Aes.IV).Concat(Tr.TransformFinalBlock(Data, 0, Data.Length)).ToArray
                        End Using
                    End If
                    Using Tr = Aes.CreateDecryptor()
                        Return Tr.TransformFinalBlock(Data, 32, Data.Length - 32)
                    End Using
                End Using
            End Function
        End Structure

        Public ReadOnly Property File_Atachs As New List(Of File_Atach)
        ''' <summary>True: files added are kept as paths only; False: their bytes are read in when added.</summary>
        Public Property Is_No_Byte As Boolean = True

        Private WithEvents Lst As New ListView
        Private ReadOnly Tools As New ToolStrip
        Private WithEvents Cmd_New As New ToolStripButton("فایل")
        Private WithEvents Cmd_Word As New ToolStripButton("Word")
        Private WithEvents Cmd_Scan As New ToolStripButton("اسکن")
        Private WithEvents Cmd_Delete As New ToolStripButton("حذف")

        Public Sub New()
            Lst.Dock = DockStyle.Fill
            Lst.View = View.SmallIcon
            Lst.MultiSelect = False
            Tools.Dock = DockStyle.Right
            Tools.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
            Tools.GripStyle = ToolStripGripStyle.Hidden
            Tools.Items.AddRange({Cmd_New, Cmd_Word, Cmd_Scan, Cmd_Delete})
            Controls.Add(Lst)
            Controls.Add(Tools)
        End Sub

        ''' <summary>Adds Files (when given) and shows the whole list again.</summary>
        Public Sub Load_Atach(Optional ByVal Files As File_Atach() = Nothing)
            If Files IsNot Nothing Then File_Atachs.AddRange(Files)
            Lst.Items.Clear()
            For Each F In File_Atachs
                Dim Size As Long = If(F.FileByte IsNot Nothing, F.FileByte.Length, If(File.Exists(F.FilePath), New FileInfo(F.FilePath).Length, 0))
                Lst.Items.Add(F.FileName & " (" & Math.Ceiling(Size / 1024) & " KB)")
            Next
        End Sub

        Private Sub Add_File(ByVal Path As String, ByVal Noe As Noe_Type)
            Dim F As New File_Atach With {.FileName = IO.Path.GetFileName(Path), .FilePath = Path, .FileType = Noe}
            If Not Is_No_Byte Then F.FileByte = File.ReadAllBytes(Path)
            File_Atachs.Add(F)
        End Sub

        Private Sub New_Files(ByVal Filter As String, ByVal Noe As Noe_Type)
            Using Dlg As New OpenFileDialog With {.Multiselect = True, .Filter = Filter, .Title = "پیوستها"}
                If Dlg.ShowDialog() <> DialogResult.OK Then Return
                For Each Path In Dlg.FileNames
                    Add_File(Path, Noe)
                Next
            End Using
            Load_Atach()
        End Sub

        Private Sub Cmd_New_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_New.Click
            New_Files("All files (*.*)|*.*", Noe_Type.Other)
        End Sub

        Private Sub Cmd_Word_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Word.Click
            New_Files("Text Files(*.Doc;*.Docx;*.Txt;*.Rtf)|*.DOC;*.DOCX;*.TXT;*.RTF|All files (*.*)|*.*", Noe_Type.Word)
        End Sub

        Private Sub Cmd_Scan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Scan.Click
            Dim Path = Z_Pic.Scan_File(FindForm())
            If Path = "" Then Return
            Add_File(Path, Noe_Type.Pictue)
            Load_Atach()
        End Sub

        Private Sub Cmd_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Delete.Click
            If Lst.FocusedItem Is Nothing Then Return
            File_Atachs.RemoveAt(Lst.FocusedItem.Index)
            Load_Atach()
        End Sub

        ''' <summary>Saves the double-clicked file where the user chooses.</summary>
        Private Sub List_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Lst.DoubleClick
            If Lst.FocusedItem Is Nothing Then Return
            Dim F = File_Atachs(Lst.FocusedItem.Index)
            Using Dlg As New SaveFileDialog With {.FileName = F.FileName, .Title = "ذخیره پیوستها", .OverwritePrompt = True}
                If Dlg.ShowDialog() <> DialogResult.OK Then Return
                Try
                    File.WriteAllBytes(Dlg.FileName, F.Bytes())
                    Message("ذخیره با موفقیت انجام شد" & vbNewLine & Dlg.FileName)
                Catch ex As Exception
                    Show_Error(ex)
                End Try
            End Using
        End Sub
    End Class

End Namespace
