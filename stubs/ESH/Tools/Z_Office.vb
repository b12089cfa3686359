' Stand-in for ESH.Tools.Z_Office, the library's Word document box inside a letter: here a rich-text
' editor (bold, italic, underline). Save_Byte gives the document's bytes (RTF) to store and
' Load_From_Byte shows stored bytes again; the document's read and write passwords are kept with it.
Imports System.Text

Namespace ESH.Tools

    Public Class Z_Office
        Inherits UserControl

        ''' <summary>The open document: IsOpened once a document was loaded or anything was written.</summary>
        Public Class Office_Document
            Private ReadOnly Owner As Z_Office
            Friend Loaded As Boolean
            Friend Sub New(ByVal Owner As Z_Office)
                Me.Owner = Owner
            End Sub
            Public ReadOnly Property IsOpened As Boolean
                Get
                    Return Loaded OrElse Owner.Editor.TextLength > 0
                End Get
            End Property
        End Class

        Private ReadOnly Editor As New RichTextBox
        Private ReadOnly Tools As New ToolStrip
        Private ReadOnly _xOffice As Office_Document

        Public Property Read_Pass As String
        Public Property Write_Pass As String

        Public Sub New()
            _xOffice = New Office_Document(Me)
            Editor.Dock = DockStyle.Fill
            Tools.Dock = DockStyle.Top
            Tools.GripStyle = ToolStripGripStyle.Hidden
            For Each s In {FontStyle.Bold, FontStyle.Italic, FontStyle.Underline}
                Dim Style = s
                Dim b As New ToolStripButton(Style.ToString()(0)) With {.ToolTipText = Style.ToString}
                b.Font = New Font(Tools.Font, Style)
                AddHandler b.Click, Sub()
                                        Dim f = If(Editor.SelectionFont, Editor.Font)
                                        Editor.SelectionFont = New Font(f, f.Style Xor Style)
                                    End Sub
                Tools.Items.Add(b)
            Next
            Controls.Add(Editor)
            Controls.Add(Tools)
        End Sub

        Public ReadOnly Property xOffice As Office_Document
            Get
                Return _xOffice
            End Get
        End Property

        Public ReadOnly Property Save_Byte As Byte()
            Get
                Return Encoding.UTF8.GetBytes(Editor.Rtf)
            End Get
        End Property

        Public Sub Load_From_Byte(ByVal Data As Object)
            Dim Text = Encoding.UTF8.GetString(CType(Data, Byte()))
            If Text.StartsWith("{\rtf") Then Editor.Rtf = Text Else Editor.Text = Text
            ' Mono's RTF writer ends the document with one paragraph mark more than its text has; drop it again.
            If Text.StartsWith("{\rtf") AndAlso Editor.Text.EndsWith(vbLf) Then Editor.Select(Editor.TextLength - 1, 1) : Editor.SelectedText = ""
            _xOffice.Loaded = True
        End Sub
    End Class

End Namespace
