' Lets a user attach files, keep their bytes in memory, list them, save them back out and remove
' them. Z_Atach takes files from an open dialog, from the scan form or from an array passed to
' Load_Atach, and reads each file's bytes through File_Atach.Load. It stores them in a
' File_Atachs_Coll keyed by full path. ListView1 is rebuilt from that collection after each
' change, and each row's tooltip holds the path that double-click and delete use as the lookup
' key. Saving writes the stored bytes to a path chosen in a save dialog.
Imports System.IO
Imports System.Windows.Forms
Public Class Z_Atach
    ''' <summary>
    ''' Shared store for every handler below. It is keyed by FilePath, so each path appears only
    ''' once.
    ''' </summary>
    Public File_Atachs As New File_Atachs_Coll
    Public Enum Noe_Type
        Other = 0
        Pictue = 1
        Word = 2
    End Enum
    ''' <summary>
    ''' A value type, so an item read from File_Atachs is a copy and changing its fields does not
    ''' update the stored entry. Set all fields before calling Add.
    ''' </summary>
    Public Structure File_Atach
        Public FileName As String
        Public FilePath As String
        Public FileSize As Long
        Public FileByte() As Byte
        Public FileType As Noe_Type
        ''' <summary>
        ''' Set only for scanned images in this class. When such an item is removed, cmdDelete also
        ''' deletes its file on disk.
        ''' </summary>
        Public IS_Temp As Boolean
        Public IS_SQL_Saves As Boolean
        ''' <summary>
        ''' Must run before Add, because it fills FilePath, which is the collection key. It also
        ''' reads the bytes at once, so the file must exist and be readable at that moment.
        ''' </summary>
        Public Sub Load(FileName As String, FilePath As String, FileSize As Long)
            Me.FilePath = FilePath
            Me.FileName = FileName
            Me.FileSize = FileSize
            Me.IS_SQL_Saves = IS_SQL_Saves
            Set_File_To_Byte()
        End Sub
        Public Sub Set_File_To_Byte()
            ' Reads exactly FileSize bytes. Disposing the reader also closes the underlying
            ' stream.
            Dim Stream As FileStream = New FileStream(Me.FilePath, FileMode.Open, FileAccess.Read)
            Using Reader As BinaryReader = New BinaryReader(Stream)
                Me.FileByte = Reader.ReadBytes(Me.FileSize)
            End Using
        End Sub
        ''' <summary>
        ''' Writes the in-memory bytes rather than copying the source file, so the output is the
        ''' file as it was when loaded. Returns True only after a successful write; cancelling the
        ''' dialog or an exception returns False.
        ''' </summary>
        Public Function Save() As Boolean
            Dim SaveFiledialog1 As New SaveFileDialog()
            SaveFiledialog1.CreatePrompt = False
            SaveFiledialog1.CheckFileExists = False
            SaveFiledialog1.CheckPathExists = True
            SaveFiledialog1.OverwritePrompt = True
            SaveFiledialog1.FileName = Me.FileName
            ' The filter uses the original extension, for example "report.pdf" gives ".pdf|*.pdf".
            SaveFiledialog1.Filter = My.Computer.FileSystem.GetFileInfo(Me.FileName).Extension & "|*" & My.Computer.FileSystem.GetFileInfo(Me.FileName).Extension
            SaveFiledialog1.Title = "ذخیره پیوستها"
            Dim result As DialogResult = SaveFiledialog1.ShowDialog()
            If (result = Windows.Forms.DialogResult.OK) Then
                Try
                    Using SaveStreamFile As FileStream = New FileStream(SaveFiledialog1.FileName, FileMode.Create, FileAccess.Write, FileShare.None)
                        SaveStreamFile.Write(Me.FileByte, 0, Me.FileByte.Length)
                    End Using
                    ESH_Error.MDL_MsgBox("ذخیره با موفقیت انجام شد" & vbNewLine & SaveFiledialog1.FileName)
                    Return True
                Catch ex As Exception
                    ESH_Error.Error_Box(ex)
                    Return False
                End Try
            Else
                Return False
            End If
        End Function
    End Structure
    ''' <summary>
    ''' Any passed items are added first, with duplicate paths skipped by Add. The list is then
    ''' rebuilt from the whole collection in Hashtable order, which need not match insertion order.
    ''' </summary>
    Public Sub Load_Atach(Optional ByVal File_Atachs_Item() As File_Atach = Nothing)
        Dim i As Int32
        If File_Atachs_Item IsNot Nothing Then
            For i = 0 To File_Atachs_Item.Length - 1
                File_Atachs.Add(File_Atachs_Item(i))
            Next
        End If
        ListView1.Items.Clear()
        For Each Itm As File_Atach In File_Atachs
            ' Sizes use Math.Round's default round-to-even rule: 1536 bytes shows 2 KB, 2560 bytes
            ' also shows 2 KB, and files under 512 bytes show 0 KB.
            ListView1.Items.Add(Itm.FileName & " (" & Math.Round(Itm.FileSize / 1024) & " KB)")
            ' The tooltip carries the collection key, which double-click and delete depend on.
            ListView1.Items.Item(ListView1.Items.Count - 1).ToolTipText = Itm.FilePath
        Next
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.FocusedItem IsNot Nothing Then File_Atachs(ListView1.FocusedItem.ToolTipText).Save()
    End Sub
    ''' <summary>
    ''' Adds every selected file with the given type. The dialog result is not checked; a cancel
    ''' leaves FileNames empty, so the function returns False.
    ''' </summary>
    Public Function New_Atach(ByVal Filter_File As String, Noe_File As Noe_Type) As Boolean
        Dim Agahi As New OpenFileDialog
        With Agahi
            .Multiselect = True
            .Filter = Filter_File
            .Title = "پیوستها"
            .ShowDialog()
            If .FileNames.Length = 0 Then Return False

            For i As Integer = 0 To .FileNames.Length - 1
                Dim Itm As New File_Atach
                Itm.Load(My.Computer.FileSystem.GetFileInfo(.FileNames(i)).Name, .FileNames(i), My.Computer.FileSystem.GetFileInfo(.FileNames(i)).Length)
                Itm.FileType = Noe_File
                File_Atachs.Add(Itm)
                ' Rebuilds the list on each pass, so it is current after every added file.
                Load_Atach()
            Next
            Return True
        End With
    End Function
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        New_Atach("All files (*.*)|*.*", Noe_Type.Other)
    End Sub

    Private Sub cmdWord_Click(sender As Object, e As EventArgs) Handles cmdWord.Click
        New_Atach("Text Files(*.Doc;*.Docx;*.Txt;*.Rtf)|*.DOC;*.DOCX;*.TXT;*.RTF|All files (*.*)|*.*", Noe_Type.Word)
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If ListView1.FocusedItem IsNot Nothing Then
            ' Each lookup by the focused path returns a fresh copy from the collection.
            If File_Atachs(ListView1.FocusedItem.ToolTipText).IS_Temp Then
                ' Errors from Kill, such as a file that is already gone, are ignored so the entry
                ' is still removed.
                On Error Resume Next
                Kill(File_Atachs(ListView1.FocusedItem.ToolTipText).FilePath)
            End If
            File_Atachs.Remove(ListView1.FocusedItem.ToolTipText)
            Load_Atach()
        End If
    End Sub


    Private Sub cmdScan_Click(sender As Object, e As EventArgs) Handles cmdScan.Click
        Dim IS_FilePath As String = Nothing
        ' The path is expected to come back from frm_Scan. If it is still Nothing or empty, the
        ' handler returns without adding anything.
        Dim Frm_RALVELIN_Scan As New frm_Scan(IS_FilePath)
        If IS_FilePath = Nothing Then Exit Sub
        Dim Itm As New File_Atach
        Itm.Load(My.Computer.FileSystem.GetFileInfo(IS_FilePath).Name, IS_FilePath, My.Computer.FileSystem.GetFileInfo(IS_FilePath).Length)
        Itm.IS_Temp = True
        Itm.FileType = Noe_Type.Pictue
        File_Atachs.Add(Itm)
        Load_Atach()
    End Sub

    ''' <summary>
    ''' sender is used late-bound, so these handlers need controls that expose BorderStyle. Hover
    ''' shows a single border and a press shows a 3D one.
    ''' </summary>
    Private Sub cmdWord_MouseEnter(sender As Object, e As EventArgs) Handles cmdWord.MouseEnter, cmdScan.MouseEnter, cmdNew.MouseEnter, cmdDelete.MouseEnter
        sender.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>
    ''' Clears the borders of all four buttons, not only the sender's, so no button stays
    ''' highlighted after the mouse leaves or is released.
    ''' </summary>
    Private Sub cmdWord_MouseLeave(sender As Object, e As EventArgs) Handles cmdWord.MouseLeave, cmdScan.MouseLeave, cmdNew.MouseLeave, cmdDelete.MouseLeave, cmdNew.MouseUp, cmdDelete.MouseUp, cmdWord.MouseUp, cmdScan.MouseUp
        Me.cmdDelete.BorderStyle = BorderStyle.None
        Me.cmdNew.BorderStyle = BorderStyle.None
        Me.cmdScan.BorderStyle = BorderStyle.None
        Me.cmdWord.BorderStyle = BorderStyle.None
        sender.BorderStyle = BorderStyle.None
    End Sub
    Private Sub cmdWord_MouseDown(sender As Object, e As MouseEventArgs) Handles cmdWord.MouseDown, cmdScan.MouseDown, cmdNew.MouseDown, cmdDelete.MouseDown
        sender.BorderStyle = BorderStyle.Fixed3D
    End Sub

End Class
''' <summary>
''' Wraps a Hashtable keyed by FilePath, and enumeration yields only the stored values.
''' </summary>
Public Class File_Atachs_Coll
    Implements System.Collections.IEnumerable
    Protected m_Attachments As Hashtable
    ''' <summary>
    ''' A path that is not present gives Nothing, which becomes an empty File_Atach with default
    ''' fields.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Name As String) As Z_Atach.File_Atach
        Get
            Return CType(m_Attachments(Name), Z_Atach.File_Atach)
        End Get
    End Property
    Default Public ReadOnly Property Item(ByVal ID As Integer) As Z_Atach.File_Atach
        Get
            Return CType(m_Attachments(ID), Z_Atach.File_Atach)
        End Get
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            Return m_Attachments.Count
        End Get
    End Property
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return m_Attachments.Values.GetEnumerator()
    End Function
    Public Sub New()
        m_Attachments = New Hashtable()
    End Sub
    ''' <summary>
    ''' A second item with the same path is dropped silently, and the first one is kept.
    ''' </summary>
    Public Sub Add(ByVal Item As Z_Atach.File_Atach)
        If m_Attachments.Contains(Item.FilePath) = False Then
            m_Attachments.Add(Item.FilePath, Item)
        End If
    End Sub
    Public Sub Remove(ByVal Item As Z_Atach.File_Atach)
        m_Attachments.Remove(Item.FilePath)
    End Sub
    Public Sub Remove(ByVal Name As String)
        m_Attachments.Remove(Name)
    End Sub
    Public Sub Remove(ByVal Id As Integer)
        m_Attachments.Remove(Id)
    End Sub
    Public Sub Clear()
        m_Attachments.Clear()
    End Sub
End Class
