''' <summary>
''' A pop-up notice form that shows a caption, text and date from public fields the caller must set
''' before it loads, and colors its title strip by xFori. A timer slides it upward until it reaches
''' the shared Event_Top_Form line, which it then moves to its own top. Disposal moves that line
''' back to the form's bottom edge, or resets it to 0. Dragging the title label moves the form by
''' hand.
''' </summary>
Public Class frm_Event

    Public xCaption As String
    Public xText As String
    Public xNoe As Int64
    Public xCode As Int64
    Public xDate As String
    Public xFori As Integer
    Private xNoe_Event As Zen_Noe_Event
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        PictureBox1.Image = My.Resources._3
        Me.Dispose()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources._2
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources._1
    End Sub

    Private Sub frm_Event_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' If this form is at or above the shared stop line, the line drops to this form's bottom
        ' edge.
        If Me.Top > Event_Top_Form Then
        Else
            Event_Top_Form = Me.Top + Me.Height
        End If
        '<<< dar hale disposed shodane laste akhari
        If Me.Top = Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 2 Then
            Event_Top_Form = 0
        End If
        '>>>
    End Sub

    Private Sub frm_Event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        xNoe_Event = xNoe
        AddHandler Me.KeyDown, AddressOf MouseKeybord.MDL_Hot_key
        Label1.Text = xCaption
        Label2.Text = xText
        lblDate.Text = xDate
        ' With 10-pixel steps, rising 200 pixels takes 20 ticks, about 300 ms.
        Timer1.Interval = 15
        Timer1.Enabled = True
        ' Values outside 0 to 3 keep Label1's designer color.
        Select Case xFori
            Case 0
                Label1.BackColor = Color_Fori_0
            Case 1
                Label1.BackColor = Color_Fori_1
            Case 2
                Label1.BackColor = Color_Fori_2
            Case 3
                Label1.BackColor = Color_Fori_3
        End Select


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMore.Click
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Steps can overshoot by up to 9 pixels. With a line of 400 and Top at 405, the next tick
        ' gives 395, so the form stops there and the line becomes 395.
        Me.Top = Me.Top - 10
        If Me.Top > Event_Top_Form Then
        Else
            Event_Top_Form = Me.Top
            Timer1.Enabled = False
        End If

    End Sub

    Public Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Dim Dragging As Boolean
    Dim Grab_X, Grab_Y

    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        ' Dragging stays true until Label1 gets a MouseUp, and moves apply only while the left
        ' button is down.
        Dragging = True
        Grab_X = e.X
        Grab_Y = e.Y
    End Sub

    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If Dragging = True And e.Button = Windows.Forms.MouseButtons.Left Then
            ' Grab_X and Grab_Y hold the press point within the title, so the form keeps that offset under
            ' the cursor.
            Me.Left = Me.Left + e.X - Grab_X
            Me.Top = Me.Top + e.Y - Grab_Y
        End If
    End Sub

    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        Dragging = False
    End Sub
End Class
