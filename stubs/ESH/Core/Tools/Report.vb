' Stands in for the report and chart engine of the maker's ESH library: a print preview of the report's
' tables under the company header, and a window with a drawn bar chart.
Imports System.Drawing.Printing

Namespace ESH.Tools

    Public Class Report
        ' Every report's DataSet holds the header row (company, date, caption, filter, logo) and the user
        ' list for the report layouts; the other tables are the report's own.
        Private Const Head_Table As String = "تنظيمات", Users_Table As String = "كاربران"

        ' Dir_Report is the folder of the maker's report layouts; this stand-in prints without them.
        Public Sub New(ByVal Dir_Report As String)
        End Sub

        ' The text cells of the header row (user key, print date, company name, ...): from the company name
        ' on, then the print date; and its logo.
        Private Shared Function Header(ByVal Dt As DataTable, ByRef Logo As Image) As List(Of String)
            Dim L As New List(Of String)
            If Dt Is Nothing OrElse Dt.Rows.Count = 0 OrElse Dt.Columns.Count < 2 Then Return L
            For Each i As Integer In Enumerable.Range(2, Dt.Columns.Count - 2).Concat({1})
                Dim V As Object = Dt.Rows(0)(i)
                If TypeOf V Is Byte() Then
                    Try
                        Logo = Image.FromStream(New IO.MemoryStream(CType(V, Byte())))
                    Catch
                    End Try
                ElseIf Not IsDBNull(V) AndAlso CStr(V).Trim <> "" Then
                    L.Add(CStr(V))
                End If
            Next
            Return L
        End Function

        ' One printed line: its cells (right to left) and whether it is bold.
        Private Shared Sub Table_Lines(ByVal Dt As DataTable, ByVal Lines As List(Of Tuple(Of String(), Boolean)))
            Dim Cols = Dt.Columns.Cast(Of DataColumn).Where(Function(C) C.DataType IsNot GetType(Byte())).ToList
            Lines.Add(Tuple.Create({Dt.TableName}, True))
            If Cols.Count <= 8 Then
                Lines.Add(Tuple.Create(Cols.Select(Function(C) C.ColumnName).ToArray, True))
                For Each R As DataRow In Dt.Rows
                    Lines.Add(Tuple.Create(Cols.Select(Function(C) R(C).ToString).ToArray, False))
                Next
            Else
                ' Wide tables print each row as "column: value" cells, three to a line.
                For Each R As DataRow In Dt.Rows
                    Dim Cells = Cols.Select(Function(C) C.ColumnName & ": " & R(C).ToString).ToArray
                    For i As Integer = 0 To Cells.Length - 1 Step 3
                        Lines.Add(Tuple.Create(Cells.Skip(i).Take(3).ToArray, False))
                    Next
                    Lines.Add(Tuple.Create({""}, False))
                Next
            End If
            Lines.Add(Tuple.Create({""}, False))
        End Sub

        ''' <summary>Shows the print preview of the report Rpt_Name (the DataSet's tables under the header).</summary>
        Public Function Reprot_Load(ByVal MeForm As System.Windows.Forms.Form, ByVal Ds As DataSet, ByVal Rpt_Name As String, _
                                    ByVal Report_Caption As String, ByVal Print_Filter_String As String) As Object
            Dim Logo As Image = Nothing
            Dim Head As List(Of String) = Header(Ds.Tables(Head_Table), Logo)
            If Head.Count = 0 Then Head.AddRange({Report_Caption, Print_Filter_String}.Where(Function(S) S <> ""))
            Dim Lines As New List(Of Tuple(Of String(), Boolean))
            For Each Dt As DataTable In Ds.Tables
                If Dt.TableName <> Head_Table AndAlso Dt.TableName <> Users_Table Then Table_Lines(Dt, Lines)
            Next
            Dim Doc As New PrintDocument With {.DocumentName = Rpt_Name}
            Dim Index, Page As Integer
            AddHandler Doc.BeginPrint, Sub()
                                           Index = 0
                                           Page = 0
                                       End Sub
            AddHandler Doc.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    Page += 1
                    Dim B As Rectangle = e.MarginBounds
                    Using F As New Font("Tahoma", 8), FB As New Font("Tahoma", 9, FontStyle.Bold), FH As New Font("Tahoma", 12, FontStyle.Bold), _
                          SF As New StringFormat(StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.NoWrap) With {.Trimming = StringTrimming.EllipsisCharacter}
                        Dim Y As Single = B.Top
                        If Logo IsNot Nothing Then e.Graphics.DrawImage(Logo, B.Left, B.Top, 60, 60)
                        For i As Integer = 0 To Head.Count - 1
                            Dim HF As Font = If(i = 0, FH, F)
                            e.Graphics.DrawString(Head(i), HF, Brushes.Black, New RectangleF(B.Left + 70, Y, B.Width - 140, HF.Height + 2), SF)
                            Y += HF.Height + 2
                        Next
                        Y = Math.Max(Y, B.Top + 64)
                        e.Graphics.DrawLine(Pens.Black, B.Left, Y, B.Right, Y)
                        Y += 6
                        Do While Index < Lines.Count AndAlso Y + FB.Height < B.Bottom
                            Dim Cells() As String = Lines(Index).Item1
                            Dim W As Single = CSng(B.Width / Cells.Length)
                            For j As Integer = 0 To Cells.Length - 1
                                e.Graphics.DrawString(Cells(j), If(Lines(Index).Item2, FB, F), Brushes.Black, New RectangleF(B.Right - (j + 1) * W, Y, W - 4, FB.Height + 2), SF)
                            Next
                            Y += FB.Height + 4
                            Index += 1
                        Loop
                        e.Graphics.DrawString("صفحه " & Page, F, Brushes.Black, B.Left, B.Bottom + 10)
                    End Using
                    e.HasMorePages = Index < Lines.Count
                End Sub
            Preview(MeForm, Doc, If(Report_Caption = "", Rpt_Name, Report_Caption))
            Return True
        End Function

        ' The preview: the document's pages drawn on A4 pictures one under the other, with a print button
        ' for the installed printer (Mono's own preview needs one even to show the pages).
        Private Shared Sub Preview(ByVal MeForm As System.Windows.Forms.Form, ByVal Doc As PrintDocument, ByVal Caption As String)
            Dim Frm As New System.Windows.Forms.Form With {.Text = Caption, .Size = New Size(880, 700), .StartPosition = FormStartPosition.CenterParent}
            Dim Pnl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
            Dim Bounds As New Rectangle(0, 0, 827, 1169)
            Do
                Dim Bmp As New Bitmap(Bounds.Width, Bounds.Height)
                Dim E As PrintPageEventArgs
                Using G As Graphics = Graphics.FromImage(Bmp)
                    G.Clear(Color.White)
                    E = New PrintPageEventArgs(G, New Rectangle(60, 60, 707, 1029), Bounds, Nothing)
                    Doc.GetType.GetMethod("OnPrintPage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Doc, {E})
                End Using
                Pnl.Controls.Add(New PictureBox With {.Image = Bmp, .Size = Bmp.Size, .Name = "Page" & Pnl.Controls.Count + 1})
                If Not E.HasMorePages Then Exit Do
            Loop
            Dim Cmd As New Button With {.Text = "چاپ", .Dock = DockStyle.Top}
            AddHandler Cmd.Click, Sub()
                                      Try
                                          If PrinterSettings.InstalledPrinters.Count = 0 Then Throw New InvalidPrinterException(Doc.PrinterSettings)
                                          Doc.Print()
                                      Catch ex As Exception
                                          Set_New.xError.Error_Box(ex, Frm)
                                      End Try
                                  End Sub
            Frm.Controls.Add(Pnl)
            Frm.Controls.Add(Cmd)
            Frm.ShowDialog(MeForm)
            Frm.Dispose()
        End Sub

        ''' <summary>
        ''' Shows a bar chart of the view Chart_View (columns Price, Date_Chart, then grouping columns): per
        ''' month or per value of a chosen column, the sum of Price (Is_Price) or the number of rows.
        ''' </summary>
        Public Sub Chart_Load(ByVal MeForm As Form, ByVal Chart_View As String, ByVal Head_Data As DataTable, ByVal Is_Price As Boolean, _
                              ByVal Unit As String, ByVal Title As String)
            Dim Dt As New DataTable
            If Not Set_New.xData.Open_Data(MeForm, Dt, "Select * From " & Chart_View, True) Then Exit Sub
            Dim Logo As Image = Nothing
            Dim Frm As New System.Windows.Forms.Form With {.Text = Title, .Size = New Size(800, 560), .RightToLeft = RightToLeft.Yes, .StartPosition = FormStartPosition.CenterParent}
            Dim Lbl As New Label With {.Dock = DockStyle.Top, .Height = 60, .TextAlign = ContentAlignment.MiddleCenter, _
                                       .Text = String.Join(vbNewLine, Header(Head_Data, Logo)) & vbNewLine & "بر حسب " & Unit}
            Dim Cmb As New System.Windows.Forms.ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
            Cmb.Items.Add("ماه")
            For i As Integer = 2 To Dt.Columns.Count - 1
                Cmb.Items.Add(Dt.Columns(i).ColumnName)
            Next
            Dim Pic As New PictureBox With {.Dock = DockStyle.Fill, .BackColor = Color.White}
            AddHandler Cmb.SelectedIndexChanged, Sub() Pic.Invalidate()
            AddHandler Pic.Paint,
                Sub(sender As Object, e As PaintEventArgs)
                    Dim G As New SortedDictionary(Of String, Decimal)
                    For Each R As DataRow In Dt.Rows
                        Dim K As String = If(Cmb.SelectedIndex <= 0, Strings.Left(R("Date_Chart").ToString, 7), R(Cmb.SelectedIndex + 1).ToString)
                        If Not G.ContainsKey(K) Then G(K) = 0
                        G(K) += If(Is_Price, If(IsDBNull(R("Price")), 0D, CDec(R("Price"))), 1D)
                    Next
                    If G.Count = 0 Then Exit Sub
                    Dim Max As Decimal = Math.Max(1D, G.Values.Max)
                    Dim Area As New Rectangle(20, 30, Pic.Width - 40, Pic.Height - 80)
                    Dim W As Single = CSng(Area.Width / G.Count)
                    Dim X As Single = Area.Left
                    Using F As New Font("Tahoma", 8), SF As New StringFormat With {.Alignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                        e.Graphics.DrawLine(Pens.Black, Area.Left, Area.Bottom, Area.Right, Area.Bottom)
                        For Each P In G
                            Dim H As Single = CSng(P.Value / Max * Area.Height)
                            e.Graphics.FillRectangle(Brushes.SteelBlue, X + W * 0.15F, Area.Bottom - H, W * 0.7F, H)
                            e.Graphics.DrawString(P.Value.ToString("#,0"), F, Brushes.Black, New RectangleF(X, Area.Bottom - H - 16, W, 16), SF)
                            e.Graphics.DrawString(P.Key, F, Brushes.Black, New RectangleF(X, Area.Bottom + 4, W, 40), SF)
                            X += W
                        Next
                    End Using
                End Sub
            Frm.Controls.Add(Pic)
            Frm.Controls.Add(Cmb)
            Frm.Controls.Add(Lbl)
            Cmb.SelectedIndex = 0
            Frm.ShowDialog(MeForm)
            Frm.Dispose()
        End Sub

    End Class

End Namespace
