''' <summary>
''' A dialog that lets the user tick commands from a list parsed out of an embedded resource and
''' keeps the ticked ones in oAddCommandLst. On Shown, the resource text is split into records to
''' rebuild oEasySetLst, the selection is cleared, and FillList draws the grid. FillList, which the
''' filter box also calls, redraws rows from oEasySetLst and ticks those already in oAddCommandLst,
''' while CellValueChanged syncs that list with each row's tick. The isLoaded flag stops grid events
''' from syncing before loading finishes or while FillList is adding rows. Every button here only
''' closes the form, so the selection is left in oAddCommandLst.
''' </summary>
Public Class frmAddCommand
    Dim isLoaded As Boolean = False
    ''' <summary>
    ''' When True, FillList skips the device authorization check, so every command not excluded by
    ''' name or filter can be listed.
    ''' </summary>
    Dim isFromusefull As Boolean = False


    Public Sub New(_isFromusefull As Boolean)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isFromusefull = _isFromusefull
    End Sub
    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub frmAddCommand_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillList()
        ' The add controls stay disabled until CellValueChanged counts at least one selected
        ' command.
        LabelButtonAdd.Enabled = False
        PictureBoxAdd.Enabled = False

        SetLabelLocationAndSize(LabelButtonAdd, PictureBoxAdd)

        isLoaded = True
    End Sub

    Private Sub DataGridViewSettings_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewSettings.CellContentClick

    End Sub

    Private Sub DataGridViewSettings_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewSettings.CellMouseUp
        ' Ending the edit on mouse-up commits the checkbox at once, so CellValueChanged runs on
        ' the click instead of when focus leaves the cell.
        If e.ColumnIndex = 0 And e.RowIndex <> -1 Then
            DataGridViewSettings.EndEdit()
        End If

    End Sub

    Private Sub DataGridViewSettings_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewSettings.CellValueChanged
        Dim count As Integer

        If isLoaded Then
            If e.ColumnIndex = 0 And e.RowIndex <> -1 Then
                ' Every visible row is reconciled, not just the changed one: ticked rows are added
                ' if absent, unticked rows removed if present. Rows hidden by the filter are not
                ' in the grid, so their selections stay in the list and still count.
                For Each row As DataGridViewRow In DataGridViewSettings.Rows
                    Dim obj As ClsCommands = oAddCommandLst.Find(Function(wo) wo.CommandValue = row.Cells(1).Value.ToString)

                    ' The tick is compared by its string form, so a cell holding True matches
                    ' "True".
                    If row.Cells(0).Value.ToString = True.ToString Then
                        If obj Is Nothing Then
                            Dim _obj As New ClsCommands
                            _obj.CommandValue = row.Cells(1).Value.ToString
                            _obj.Description = row.Cells(2).Value.ToString
                            _obj.CommandType = row.Cells(3).Value.ToString
                            oAddCommandLst.Add(_obj)
                        End If
                    Else
                        If Not obj Is Nothing Then
                            oAddCommandLst.Remove(obj)
                        End If
                    End If
                Next

                count = oAddCommandLst.Count

                ' A count of 1 gives "1 command selected."; 0 or 3 use the plural wording.
                LabelSelection.Text = If(count = 1, count & " command selected.", count & " commands selected.")
                LabelButtonAdd.Enabled = (count <> 0)
                PictureBoxAdd.Enabled = (count <> 0)
            End If
        End If
    End Sub

    Private Sub TextBoxFilter_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFilter.TextChanged
        If isLoaded Then
            FillList()
        End If
    End Sub

    Private Sub frmAddCommand_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Records are split on carriage returns and fields on tabs; a record needs at least five
        ' fields, and fields 1 and 3 are not read.
        Dim lines() As String = My.Resources.EasySetDB.ToString.Split(New String() {vbCr}, StringSplitOptions.None)
        Dim arrayCmds() As String

        oEasySetLst.Clear()

        For Each item As String In lines
            arrayCmds = item.Split(New String() {vbTab}, StringSplitOptions.None)
            If arrayCmds.Length > 4 Then
                Dim obj As New ClsCommands
                obj.CommandValue = arrayCmds(0).Trim
                obj.Description = arrayCmds(2).Trim
                obj.CommandType = arrayCmds(4).Trim
                ' A line that ends after the type has no range details.
                obj.RangeDetails = If(arrayCmds.Length > 5, arrayCmds(5).Trim, "")
                oEasySetLst.Add(obj)

            End If
        Next
        ' The selection starts empty each time the form is shown.
        oAddCommandLst.Clear()

        Application.DoEvents()
        FillList()

        TextBoxFilter.Focus()
    End Sub

    Sub FillList()
        Dim _isValid As Boolean

        ' Mono raises CellValueChanged for each cell that Rows.Add fills; the ticks set here are
        ' no user's, so the selection sync waits until the list is whole.
        isLoaded = False
        Me.Cursor = Cursors.WaitCursor
        DataGridViewSettings.Rows.Clear()
        DataGridViewSettings.SuspendLayout()

        For Each obj In oEasySetLst
            ' This is a substring test, so any command value found anywhere in this fixed string
            ' is never listed, not only whole names.
            If Not (ChrW(2) & ChrW(1) & "0000|SETUPE|IMGGET|IMGBGT|BEEPON|LUAADD|SCNTRG|ALLENA|ALL1DC|ALL2DC|DFMCLR").Contains(obj.CommandValue.Trim) Then

                _isValid = True
                If TextBoxFilter.Text.Trim <> "" Then
                    ' Each space-separated word must appear, ignoring case, in the joined value,
                    ' description and RangeValue; a filter of two words keeps a row only if both
                    ' are found. Empty words from double spaces always match.
                    For Each Str As String In TextBoxFilter.Text.Split(New String() {" "}, StringSplitOptions.None)
                        If Not (obj.CommandValue & obj.Description & obj.RangeValue).ToUpper.Contains(Str.Trim.ToUpper) Then
                            _isValid = False
                        End If
                    Next

                End If

                ' Filter if command is authorized or not
                If Not isFromusefull Then
                    ' A command is authorized when some entry in the current device's aActFlds has
                    ' it as its first six characters; ActualDeviceIdx is used as a 1-based index.
                    If DeviceList(ActualDeviceIdx - 1).aActFlds.FindIndex(Function(s) Strings.Left(s, 6) = obj.CommandValue) < 0 Then
                        _isValid = False
                    End If
                End If


                If _isValid Then
                    ' Rows for commands already selected come back ticked, so refiltering keeps
                    ' earlier choices visible.
                    Dim obj2 As ClsCommands = oAddCommandLst.Find(Function(wo) wo.CommandValue = obj.CommandValue)

                    DataGridViewSettings.Rows.Add(
                        obj2 IsNot Nothing,
                        obj.CommandValue,
                        obj.Description,
                        obj.CommandType
                       )
                End If
            End If
        Next

        DataGridViewSettings.ResumeLayout()

        Me.Cursor = Cursors.Default
        ' Syncing resumes only after every row, with its preset tick, has been added.
        isLoaded = True
    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub ButtonAddSetting_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub LabelButtonAdd_Click(sender As Object, e As EventArgs) Handles LabelButtonAdd.Click, PictureBoxAdd.Click
        Me.Close()
    End Sub

    Private Sub LabelButton_MouseHover(sender As Object, e As EventArgs) Handles LabelButtonAdd.MouseHover
        Dim _label As Label = sender
        ' Hovering makes the label bold and leaving restores regular, keeping the same font size.
        _label.Font = New Font(_label.Font.Name, LabelButtonAdd.Font.Size, FontStyle.Bold)
    End Sub

    Private Sub LabelButton_MouseLeave(sender As Object, e As EventArgs) Handles LabelButtonAdd.MouseLeave
        Dim _label As Label = sender
        _label.Font = New Font(_label.Font.Name, LabelButtonAdd.Font.Size, FontStyle.Regular)
    End Sub

    Sub SetLabelLocationAndSize(lbl As Label, pic As PictureBox)
        Dim left As Integer = 24
        lbl.Height = pic.Height - 6
        ' Centres the label on the picture: a picture 40 high gives a label 34 high and top 3, and
        ' the width leaves 24 pixels on each side.
        Dim top As Integer = (pic.Height / 2) - (lbl.Height / 2)
        lbl.Width = pic.Width - (left * 2)
        lbl.Location = New Point(pic.Location.X + left, pic.Location.Y + top)

    End Sub

End Class
