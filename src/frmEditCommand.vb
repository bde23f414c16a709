''' <summary>
''' A modal editor for one command record: the constructor fills read-only labels from the record
''' and, depending on CommandType, offers either a drop-down of "code:text" choices or a free text
''' box for the new value. Two parallel combo boxes hold the codes and the display texts at matching
''' indices, kept aligned by SelectedIndexChanged. Update, whether by clicking the label or picture
''' box or by pressing Enter in the text box, writes the chosen value into oEditReturnCommand and
''' closes the form. Closing any other way leaves oEditReturnCommand as the empty string set by the
''' constructor.
''' </summary>
Public Class frmEditCommand
    ''' <summary>
    ''' The record being edited; both the constructor and LabelUpdate_Click read its CommandType, so
    ''' they must pick the same input control.
    ''' </summary>
    Dim clsRec As ClsCommands
    Public Sub New(_clsRec As ClsCommands)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        clsRec = _clsRec
        LabelCommand.Text = clsRec.CommandValue
        LabelDescription.Text = clsRec.Description
        LabelDeviceValue.Text = clsRec.ActualValue
        LabelDefaultValue.Text = clsRec.DefaultValue
        LabelRange.Text = clsRec.RangeDetails
        LabelType.Text = clsRec.CommandType

        LabelDataformatSample.Visible = (LabelType.Text = "DATAFORMAT")
        ' The range label stays hidden for the list types, whose RangeDetails is turned into combo
        ' entries instead, and HEXEDIT also leaves it hidden; only RANGEEDIT and the Else case
        ' show it again, with RangeValue.
        LabelRange.Visible = False
        ComboBoxNewValueIDX.Items.Clear()
        ComboBoxNewValue.Items.Clear()
        Select Case clsRec.CommandType
            Case "COMBOBOX", "RADIO", "RADIOGROUP", "BUTTON"
                ' RangeDetails holds one "code:text" entry per carriage-return-separated line. For
                ' example, "0:Off" and "1:On" give codes 0 and 1 and texts Off and On; with
                ' ActualValue "1", the device label reads "1 : On" and index 1 is selected.
                Dim PossibleValues() = clsRec.RangeDetails.Split(vbCr)
                For Each item In PossibleValues
                    ' Both lists are filled in the same order, so an index in ComboBoxNewValue
                    ' names the same entry in ComboBoxNewValueIDX.
                    ComboBoxNewValueIDX.Items.Add(item.Split(":")(0))
                    ComboBoxNewValue.Items.Add(item.Split(":")(1))
                    If clsRec.ActualValue = item.Split(":")(0) Then
                        LabelDeviceValue.Text = item.Split(":")(0) & " : " & item.Split(":")(1)
                        ' Setting SelectedIndex raises SelectedIndexChanged, which selects the
                        ' matching code in the IDX list; the code was already added above, so that
                        ' index exists.
                        ComboBoxNewValue.SelectedIndex = ComboBoxNewValue.Items.Count - 1
                    End If
                    If clsRec.DefaultValue = item.Split(":")(0) Then
                        LabelDefaultValue.Text = item.Split(":")(0) & " : " & item.Split(":")(1)
                    End If
                Next
                ComboBoxNewValue.Visible = True
                TextBoxNewValue.Visible = False
            Case "COMBOBOXCUSTOM"
                Dim PossibleValues() = clsRec.RangeDetails.Split(vbCr)
                For Each item In PossibleValues
                    ComboBoxNewValueIDX.Items.Add(item.Split(":")(0))
                    ComboBoxNewValue.Items.Add(item.Split(":")(1))
                    If clsRec.ActualValue = item.Split(":")(0) Then
                        LabelDeviceValue.Text = item.Split(":")(0) & " : " & item.Split(":")(1)
                        ComboBoxNewValue.SelectedIndex = ComboBoxNewValue.Items.Count - 1
                    End If
                    ' Unlike the plain list types, the default is matched against the text part of
                    ' each entry, not the code.
                    If clsRec.DefaultValue = item.Split(":")(1) Then
                        LabelDefaultValue.Text = item.Split(":")(0) & " : " & item.Split(":")(1)
                    End If
                Next
                ComboBoxNewValue.Visible = True
                TextBoxNewValue.Visible = False
            Case "HEXEDIT"
                TextBoxNewValue.Text = clsRec.ActualValue
                ComboBoxNewValue.Visible = False
                TextBoxNewValue.Visible = True
            Case "RANGEEDIT"
                LabelRange.Text = clsRec.RangeValue
                LabelRange.Visible = True
                TextBoxNewValue.Text = clsRec.ActualValue
                ComboBoxNewValue.Visible = False
                TextBoxNewValue.Visible = True
            Case Else
                LabelRange.Text = clsRec.RangeValue
                LabelRange.Visible = True
                TextBoxNewValue.Text = clsRec.ActualValue
                ComboBoxNewValue.Visible = False
                TextBoxNewValue.Visible = True
        End Select
        ' Reset here so that closing through ButtonClose or the window frame returns an empty
        ' value.
        oEditReturnCommand = ""
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonAddSetting_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBoxNewValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxNewValue.SelectedIndexChanged
        ' LabelUpdate_Click reads the code from this hidden list, so its selection must follow the
        ' visible one.
        ComboBoxNewValueIDX.SelectedIndex = ComboBoxNewValue.SelectedIndex
    End Sub

    Private Sub ComboBoxNewValue_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBoxNewValue.DrawItem
        If e.Index >= 0 Then
            Dim combo = CType(sender, ComboBox)
            ' A new brush is made for each item drawn and disposed at the end; it fills the
            ' selected row's background and colours the text of the other rows.
            Dim brush = New SolidBrush(Color.FromArgb(32, 54, 100))

            ' Draw the background of the ComboBox control for each item.
            If (e.State And DrawItemState.Selected) <> 0 Then
                ' Draw the background of the current item.
                e.Graphics.FillRectangle(brush, e.Bounds)

                ' Draw the text of the current item.
                e.Graphics.DrawString(combo.Items(e.Index).ToString(), e.Font, Brushes.White, e.Bounds, StringFormat.GenericDefault)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds)

                ' Draw the text of the current item.
                e.Graphics.DrawString(combo.Items(e.Index).ToString(), e.Font, brush, e.Bounds, StringFormat.GenericDefault)
            End If
            brush.Dispose()
        End If
    End Sub
    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub
    Private Sub frmEditCommand_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only one of the two input controls is visible at a time, so both share one position.
        ComboBoxNewValue.Location = TextBoxNewValue.Location
        NewEditCommandValue = ""
        ' Fits the update label inside its picture box so that both look like a single button.
        SetLabelLocationAndSize(LabelUpdate, PictureBoxUpdate)
    End Sub

    Private Sub frmEditCommand_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Set focus on the active item
        If TextBoxNewValue.Visible = True Then
            TextBoxNewValue.Focus()
        Else
            ComboBoxNewValue.Focus()
        End If
    End Sub

    Private Sub TextBoxNewValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNewValue.TextChanged

    End Sub

    Private Sub TextBoxNewValue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxNewValue.KeyPress
        ' Escape clears the typed value; Enter acts like clicking Update.
        If e.KeyChar = ChrW(27) Then
            TextBoxNewValue.Text = ""
        End If
        If e.KeyChar = ControlChars.Cr Then
            LabelUpdate_Click(sender, e)
        End If
    End Sub

    Private Sub LabelDataformatSample_Click(sender As Object, e As EventArgs) Handles LabelDataformatSample.Click
        TextBoxNewValue.Text = "069999999999E4021D23F100"
    End Sub

    Private Sub LabelDefaultValue_Click(sender As Object, e As EventArgs) Handles LabelDefaultValue.Click

    End Sub

    ''' <summary>
    ''' For the list types the result is the trimmed code, not the display text. For every other
    ''' type it is the raw text-box contents, untrimmed.
    ''' </summary>
    Private Sub LabelUpdate_Click(sender As Object, e As EventArgs) Handles LabelUpdate.Click, PictureBoxUpdate.Click
        Select Case clsRec.CommandType
            Case "COMBOBOX", "RADIO", "RADIOGROUP", "BUTTON"
                oEditReturnCommand = ComboBoxNewValueIDX.Text.Trim
            Case "COMBOBOXCUSTOM"
                oEditReturnCommand = ComboBoxNewValueIDX.Text.Trim
            Case "HEXEDIT"
                oEditReturnCommand = TextBoxNewValue.Text
            Case "RANGEEDIT"
                oEditReturnCommand = TextBoxNewValue.Text
            Case Else
                oEditReturnCommand = TextBoxNewValue.Text
        End Select
        Me.Close()
    End Sub
    Private Sub LabelButton_MouseHover(sender As Object, e As EventArgs) Handles LabelUpdate.MouseHover
        Dim ctrl As Label = CType(sender, Label)
        Dim oldFont As Font = ctrl.Font
        ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size, FontStyle.Bold)
        ' The label starts with the form's font, which stays; the fonts made here are its own.
        If oldFont IsNot Me.Font Then oldFont.Dispose()
    End Sub

    Private Sub LabelButton_MouseLeave(sender As Object, e As EventArgs) Handles LabelUpdate.MouseLeave
        Dim ctrl As Label = CType(sender, Label)
        Dim oldFont As Font = ctrl.Font
        ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size, FontStyle.Regular)
        ' Dispose only the fonts this form created; the form's own font is still in use.
        If oldFont IsNot Me.Font Then oldFont.Dispose()
    End Sub

    Private Sub PanelTop_Paint(sender As Object, e As PaintEventArgs) Handles PanelTop.Paint

    End Sub
    Sub SetLabelLocationAndSize(lbl As Label, pic As PictureBox)
        Dim wLeftMargin As Integer = 16
        lbl.Height = pic.Height - 6
        ' Example: a picture box 40 high gives a label 34 high and a top margin of 20 - 17 = 3. A
        ' width of 200 gives a label 168 wide, starting 16 to the right of the box.
        Dim wTopMargin As Integer = (pic.Height / 2) - (lbl.Height / 2)
        lbl.Width = pic.Width - (wLeftMargin * 2)
        lbl.Location = New Point(pic.Location.X + wLeftMargin, pic.Location.Y + wTopMargin)
    End Sub
    Private Sub LabelDeviceValue_Click(sender As Object, e As EventArgs) Handles LabelDeviceValue.Click

    End Sub
End Class
