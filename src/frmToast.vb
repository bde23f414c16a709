''' <summary>
''' A pop-up notice window shows a title and a message, opens in the corner of the main window
''' nearest the mouse cursor, and closes on a click or after a countdown. On load, it works out its
''' position from FormPointStartup and the size of frmMain, then fits the close label inside its
''' picture box. If a nonzero close time was given, it starts the timer and runs one tick at once so
''' the count shows immediately.
''' </summary>
Public Class frmToast
    ''' <summary>
    ''' Remaining countdown in timer ticks. Zero means no timer, so the form stays open until
    ''' clicked.
    ''' </summary>
    Private CloseTime As Integer

    Public Sub New(ByVal cTitle As String, ByVal cMessage As String, ByVal _CloseTime As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CloseTime = _CloseTime
        LabelAppTitle.Text = cTitle
        LabelMessage.Text = cMessage

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub TimerClose_Tick(sender As Object, e As EventArgs) Handles TimerClose.Tick
        LabelClose.Text = "Close" & vbCrLf & "(" & CloseTime & ")"
        ' The check comes before the decrement. With CloseTime 3 the label shows 3, 2, 1 and 0,
        ' and the form closes on the tick that shows 0, counting the direct call from Load as the
        ' first.
        If CloseTime < 1 Then
            TimerClose.Stop()
            Me.Close()
        End If
        CloseTime -= 1
    End Sub

    Private Sub frmToast_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ptStart As Point = FormPointStartup
        Dim cursorPos As Point = Cursor.Position

        Dim startPoint As Point

        ' The cursor is compared with the centre of the main window. For example, with ptStart
        ' (0,0), an 800x600 window and the cursor at (500,100), the form goes to the top-right
        ' corner.
        If cursorPos.X > ptStart.X + frmMain.Width / 2 Then
            If cursorPos.Y > ptStart.Y + frmMain.Height / 2 Then
                startPoint = New Point(ptStart.X + frmMain.Width - Me.Width - 10, ptStart.Y + frmMain.Height - Me.Height - 10)
            Else
                startPoint = New Point(ptStart.X + frmMain.Width - Me.Width - 10, ptStart.Y + 10)
            End If
        Else
            If cursorPos.Y > ptStart.Y + frmMain.Height / 2 Then
                startPoint = New Point(ptStart.X + 10, ptStart.Y + frmMain.Height - Me.Height - 10)
            Else
                startPoint = New Point(ptStart.X + 10, ptStart.Y + 10)
            End If
        End If

        Me.Location = startPoint

        SetLabelLocationAndSize(LabelClose, PictureBoxClose)

        If CloseTime <> 0 Then
            TimerClose.Start()
            ' Passing Nothing is harmless because the tick handler ignores its event arguments.
            TimerClose_Tick(Me, Nothing)
        End If

    End Sub

    Private Sub LabelButton_MouseHover(sender As Object, e As EventArgs) Handles LabelClose.MouseHover
        Dim x As Label = DirectCast(sender, Label)
        ' DirectCast means these handlers must only be wired to Label controls.
        x.Font = New Font(x.Font.Name, x.Font.Size, FontStyle.Bold)
    End Sub

    Private Sub LabelButton_MouseLeave(sender As Object, e As EventArgs) Handles LabelClose.MouseLeave
        Dim x As Label = DirectCast(sender, Label)
        x.Font = New Font(x.Font.Name, x.Font.Size, FontStyle.Regular)
    End Sub

    Private Sub LabelClose_Click(sender As Object, e As EventArgs) Handles LabelClose.Click
        Me.Close()
    End Sub

    Public Sub SetLabelLocationAndSize(ByVal lbl As Label, ByVal pic As PictureBox)
        Dim marginX As Integer = 24
        lbl.Height = pic.Height - 6
        ' Because the label is 6 pixels shorter than the picture box, this always gives 3,
        ' centring the label vertically.
        Dim marginY As Integer = pic.Height / 2 - lbl.Height / 2
        lbl.Width = pic.Width - marginX * 2
        lbl.Location = New Point(pic.Location.X + marginX, pic.Location.Y + marginY)
    End Sub

End Class
