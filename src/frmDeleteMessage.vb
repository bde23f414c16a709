''' <summary>
''' A yes/no confirmation dialog that shows the caller's title and message and records the answer in
''' DeleteCommand before closing. Loading resets DeleteCommand to False, so closing through Button1
''' or any other path with no Yes click leaves the answer as No. Each Yes or No label sits over a
''' matching picture, and clicking either the label or the picture gives the same answer.
''' </summary>
Public Class frmDeleteMessage

    Public Sub New(ByVal cTitle As String, ByVal cMessage As String)
        ' This call is required by the designer.
        InitializeComponent()

        LabelAppTitle.Text = cTitle
        LabelMessage.Text = cMessage
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub frmDeleteMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DeleteCommand = False

        ' Lays the clickable labels over their pictures.
        SetLabelLocationAndSize(LabelYes, PictureBoxYes)
        SetLabelLocationAndSize(LabelNo, PictureBoxNo)
        ' Focus starts on No, so the safer choice is the default.
        LabelNo.Focus()
    End Sub

    Private Sub ButtonYes_Click(sender As Object, e As EventArgs)
        DeleteCommand = True
        Me.Close()
    End Sub

    Private Sub ButtonNo_Click(sender As Object, e As EventArgs)
        DeleteCommand = False
        Me.Close()
    End Sub

    Private Sub LabelNo_Click(sender As Object, e As EventArgs) Handles LabelNo.Click, PictureBoxNo.Click
        DeleteCommand = False
        Me.Close()
    End Sub

    Private Sub LabelYes_Click(sender As Object, e As EventArgs) Handles LabelYes.Click, PictureBoxYes.Click
        DeleteCommand = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a new bold Font from the current name and size, and MouseLeave restores Regular the
    ''' same way.
    ''' </summary>
    Private Sub LabelButton_MouseHover(sender As Object, e As EventArgs) Handles LabelYes.MouseHover, LabelNo.MouseHover
        Dim Label As Label = DirectCast(sender, Label)
        Label.Font = New Font(Label.Font.Name, Label.Font.Size, FontStyle.Bold)
    End Sub

    Private Sub LabelButton_MouseLeave(sender As Object, e As EventArgs) Handles LabelYes.MouseLeave, LabelNo.MouseLeave
        Dim Label As Label = DirectCast(sender, Label)
        Label.Font = New Font(Label.Font.Name, Label.Font.Size, FontStyle.Regular)
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
    End Sub

    ''' <summary>
    ''' A 100x40 picture gives a label 34 high and 100-32=68 wide, placed at pic.X+16 and
    ''' pic.Y+CInt(20-17)=pic.Y+3.
    ''' </summary>
    Public Sub SetLabelLocationAndSize(ByVal lbl As Label, ByVal pic As PictureBox)
        Dim PictureMargin As Integer = 16
        lbl.Height = pic.Height - 6
        Dim LabelTopMargin As Integer = CInt(pic.Height / 2 - lbl.Height / 2)
        lbl.Width = pic.Width - PictureMargin * 2
        lbl.Location = New Point(pic.Location.X + PictureMargin, pic.Location.Y + LabelTopMargin)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
