''' <summary>
''' One shift cell of the calendar day (Z_Taghvim): the shift's name and how many appointments it
''' holds. A click anywhere on it is the control's Click.
''' </summary>
Public Class Z_T_Shift
    Inherits UserControl
    Friend WithEvents lblShift As New Label
    Private xCaption As String
    Private xNum As Integer
    Public Property Shift_ID As Integer

    Public Sub New()
        lblShift.Dock = DockStyle.Fill
        lblShift.TextAlign = ContentAlignment.MiddleCenter
        lblShift.BackColor = Color.Transparent
        Controls.Add(lblShift)
    End Sub

    Public Property Caption As String
        Get
            Return xCaption
        End Get
        Set(ByVal value As String)
            xCaption = value
            lblShift.Text = xCaption & " " & xNum
        End Set
    End Property

    Public Property Num_Rezerv As Integer
        Get
            Return xNum
        End Get
        Set(ByVal value As Integer)
            xNum = value
            lblShift.Text = xCaption & " " & xNum
        End Set
    End Property

    Private Sub lblShift_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblShift.Click
        OnClick(e)
    End Sub
End Class
