' Stand-in for ESH.Tools.Z_Pic, the library's picture box: shows Image, with tool buttons to load a picture
' from a file, to scan one through the program's scan form (frm_Scan, when the program has one and
' Scan_Visible is set) and to remove it.
Namespace ESH.Tools

    Public Class Z_Pic
        Inherits UserControl

        Private ReadOnly Pic As New PictureBox
        Private ReadOnly Tools As New ToolStrip
        Private WithEvents Cmd_Open As New ToolStripButton("فایل")
        Private WithEvents Cmd_Scan As New ToolStripButton("اسکن")
        Private WithEvents Cmd_Delete As New ToolStripButton("حذف")
        Private _Scan_Visible As Boolean = True

        Public Sub New()
            Pic.Dock = DockStyle.Fill
            Pic.SizeMode = PictureBoxSizeMode.Zoom
            Tools.Dock = DockStyle.Bottom
            Tools.GripStyle = ToolStripGripStyle.Hidden
            Tools.Items.AddRange({Cmd_Open, Cmd_Scan, Cmd_Delete})
            For Each b As ToolStripButton In Tools.Items
                b.ToolTipText = b.Text
                b.Image = Glyph(Tools.Items.IndexOf(b))
            Next
            Controls.Add(Pic)
            Controls.Add(Tools)
        End Sub

        ''' <summary>Small drawn pictures of the three buttons: an open folder, a page, a cross.</summary>
        Private Shared Function Glyph(ByVal Kind As Integer) As Bitmap
            Dim b As New Bitmap(16, 16)
            Using g = Graphics.FromImage(b)
                Select Case Kind
                    Case 0
                        g.FillRectangle(Brushes.Goldenrod, 1, 4, 14, 10)
                        g.FillRectangle(Brushes.Goldenrod, 1, 2, 6, 3)
                    Case 1
                        g.FillRectangle(Brushes.White, 3, 1, 10, 14)
                        g.DrawRectangle(Pens.DimGray, 3, 1, 10, 14)
                        g.DrawLine(Pens.SteelBlue, 1, 8, 15, 8)
                    Case Else
                        Using p As New Pen(Color.Firebrick, 3)
                            g.DrawLine(p, 3, 3, 13, 13)
                            g.DrawLine(p, 13, 3, 3, 13)
                        End Using
                End Select
            End Using
            Return b
        End Function

        Public Property Image As Image
            Get
                Return Pic.Image
            End Get
            Set(ByVal v As Image)
                Pic.Image = v
            End Set
        End Property

        Public Property DisplayStyle As ToolStripItemDisplayStyle
            Get
                Return Cmd_Open.DisplayStyle
            End Get
            Set(ByVal v As ToolStripItemDisplayStyle)
                For Each b As ToolStripItem In Tools.Items
                    b.DisplayStyle = v
                Next
            End Set
        End Property

        Public Property Scan_Visible As Boolean
            Get
                Return _Scan_Visible
            End Get
            Set(ByVal v As Boolean)
                _Scan_Visible = v
                Cmd_Scan.Visible = v
            End Set
        End Property

        ''' <summary>A copy of the picture in the file, so the file is not kept open (read through a stream, so a Windows-style path works as the program's files do).</summary>
        Friend Shared Function Load_File(ByVal Path As String) As Image
            Using S As New IO.MemoryStream(IO.File.ReadAllBytes(Path)), Img = Drawing.Image.FromStream(S)
                Return New Bitmap(Img)
            End Using
        End Function

        ''' <summary>Runs the program's scan form (class frm_Scan, New(ByRef path)); the path of the saved page, or Nothing.</summary>
        Friend Shared Function Scan_File(ByVal Host As System.Windows.Forms.Form) As String
            If Host Is Nothing Then Return Nothing
            Dim T = Host.GetType.Assembly.GetTypes.FirstOrDefault(Function(x) x.Name.Equals("frm_Scan", StringComparison.OrdinalIgnoreCase))
            Dim Ctor = T?.GetConstructor({GetType(String).MakeByRefType})
            If Ctor Is Nothing Then
                Message("فرم اسکن در این برنامه وجود ندارد")
                Return Nothing
            End If
            Dim Args() As Object = {Nothing}
            Ctor.Invoke(Args)
            Return CStr(Args(0))
        End Function

        Private Sub Cmd_Open_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Open.Click
            Using Dlg As New OpenFileDialog
                Dlg.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.JPEG;*.GIF;*.PNG|All files (*.*)|*.*"
                Dlg.Title = "تصاویر"
                If Dlg.ShowDialog() <> DialogResult.OK Then Return
                Try
                    Image = Load_File(Dlg.FileName)
                Catch ex As Exception
                    Show_Error(ex)
                End Try
            End Using
        End Sub

        Private Sub Cmd_Scan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Scan.Click
            Dim Path = Scan_File(FindForm())
            If Path <> "" Then Image = Load_File(Path)
        End Sub

        Private Sub Cmd_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Delete.Click
            Image = Nothing
        End Sub
    End Class

End Namespace
