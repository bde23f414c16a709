''' <summary>
''' The main window: three command pages, each with its own list of commands, and the Settings
''' page. The top panel lists the connected scanners.
''' </summary>
Public Class frmMain
    ' Each command page's origin, the settings-file section frmPrinting keeps its options under.
    Private ReadOnly PageOrigins() As String = {"ConnectedDevice", "BasicSetup", "UseFul"}
    Friend ReadOnly PageLists() As List(Of ClsCommands) = {New List(Of ClsCommands), New List(Of ClsCommands), New List(Of ClsCommands)}
    ' 0 to 2 are the command pages, 3 is the Settings page.
    Private ActualPage As Integer = 3
    Private PageLabels() As Label

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PageLabels = {LabelPageConnected, LabelPageBasic, LabelPageUseful, LabelPageSettings}

        Dim settings As New frmSettings
        settings.TopLevel = False
        settings.Dock = DockStyle.Fill
        PanelSettings.Controls.Add(settings)
        settings.Show()
        ShowPage(3)
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        FormPointStartup = Me.Location
        If SettingsFile.GetString("Settings", "AutoUSB", "Yes") = "Yes" Then RefreshDevices()
    End Sub

    Private Sub frmMain_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        FormPointStartup = Me.Location
    End Sub

    ''' <summary>
    ''' Detects the scanners again, lists them in the combo with the first one selected, and says
    ''' how many there are.
    ''' </summary>
    Sub RefreshDevices()
        DetectDevices()
        ComboBoxDevices.Items.Clear()
        For Each device In DeviceList
            ComboBoxDevices.Items.Add(device.Model & " - " & device.Serial)
        Next
        If ComboBoxDevices.Items.Count > 0 Then ComboBoxDevices.SelectedIndex = 0
        LabelDevices.Text = DeviceList.Count & " devices connected" & vbCrLf & "Click to refresh"
        ShowToast(DeviceList.Count & " devices connected")
    End Sub

    Private Sub ShowToast(Message As String)
        Dim toast As New frmToast("USB devices", Message, 3)
        toast.Show(Me)
    End Sub

    Private Sub LabelDevices_Click(sender As Object, e As EventArgs) Handles LabelDevices.Click
        RefreshDevices()
    End Sub

    Private Sub ComboBoxDevices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDevices.SelectedIndexChanged
        ActualDeviceIdx = ComboBoxDevices.SelectedIndex + 1
    End Sub

    Private Sub LabelPage_Click(sender As Object, e As EventArgs) Handles LabelPageConnected.Click, LabelPageBasic.Click, LabelPageUseful.Click, LabelPageSettings.Click
        ShowPage(Array.IndexOf(PageLabels, sender))
    End Sub

    Sub ShowPage(Page As Integer)
        ActualPage = Page
        For i As Integer = 0 To PageLabels.Length - 1
            PageLabels(i).ForeColor = If(i = Page, Color.FromArgb(245, 156, 0), Color.White)
        Next
        PanelSettings.Visible = (Page = 3)
        PanelCommands.Visible = (Page <> 3)
        If Page <> 3 Then FillGrid()
    End Sub

    Private Sub FillGrid()
        DataGridViewCommands.Rows.Clear()
        For Each item As ClsCommands In PageLists(ActualPage)
            DataGridViewCommands.Rows.Add(item.CommandValue, item.Description, item.ActualValue)
        Next
    End Sub

    Private Function SelectedCommand() As ClsCommands
        If DataGridViewCommands.CurrentRow Is Nothing Then Return Nothing
        Return PageLists(ActualPage)(DataGridViewCommands.CurrentRow.Index)
    End Function

    ''' <summary>
    ''' The value the selected scanner holds for Command in one of its field lists (entry = the
    ''' 6-character command + value), or "" when no scanner is selected or it has no such entry.
    ''' </summary>
    Private Function DeviceField(Fields As Func(Of ClsDevices, List(Of String)), Command As String) As String
        If ActualDeviceIdx = 0 Then Return ""
        Dim entry As String = Fields(DeviceList(ActualDeviceIdx - 1)).Find(Function(s) Strings.Left(s, 6) = Command)
        Return If(entry Is Nothing, "", Mid(entry, 7))
    End Function

    ''' <summary>
    ''' The scanner pages offer only the selected scanner's commands, the useful page all of them.
    ''' Each chosen command not yet on the page is added with the scanner's values.
    ''' </summary>
    Private Sub LabelAdd_Click(sender As Object, e As EventArgs) Handles LabelAdd.Click, PictureBoxAdd.Click
        Dim isUseful As Boolean = (PageOrigins(ActualPage) = "UseFul")
        If Not isUseful AndAlso ActualDeviceIdx = 0 Then
            ShowToast("0 devices connected")
            Return
        End If

        Dim frm As New frmAddCommand(isUseful)
        frm.ShowDialog(Me)

        For Each selected In oAddCommandLst
            If PageLists(ActualPage).Exists(Function(c) c.CommandValue = selected.CommandValue) Then Continue For
            Dim record As ClsCommands = oEasySetLst.Find(Function(c) c.CommandValue = selected.CommandValue)
            Dim command As New ClsCommands
            command.setvalues(selected.CommandValue, selected.Description, selected.CommandType,
                              DeviceField(Function(d) d.aRngFlds, selected.CommandValue),
                              DeviceField(Function(d) d.aFacFlds, selected.CommandValue),
                              DeviceField(Function(d) d.aActFlds, selected.CommandValue),
                              record.RangeDetails.Replace("|", vbCr),
                              DeviceField(Function(d) d.aDevFlds, selected.CommandValue))
            PageLists(ActualPage).Add(command)
        Next
        FillGrid()
    End Sub

    Private Sub LabelEdit_Click(sender As Object, e As EventArgs) Handles LabelEdit.Click, PictureBoxEdit.Click
        Dim command As ClsCommands = SelectedCommand()
        If command Is Nothing Then Return

        Dim frm As New frmEditCommand(command)
        frm.ShowDialog(Me)
        If oEditReturnCommand <> "" Then
            command.ActualValue = oEditReturnCommand
            FillGrid()
        End If
    End Sub

    Private Sub DataGridViewCommands_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewCommands.CellDoubleClick
        If e.RowIndex >= 0 Then LabelEdit_Click(sender, e)
    End Sub

    Private Sub LabelRemove_Click(sender As Object, e As EventArgs) Handles LabelRemove.Click, PictureBoxRemove.Click
        Dim command As ClsCommands = SelectedCommand()
        If command Is Nothing Then Return

        Dim frm As New frmDeleteMessage("Remove command", "Remove " & command.CommandValue & "?" & vbCrLf & command.Description)
        frm.ShowDialog(Me)
        If DeleteCommand Then
            PageLists(ActualPage).Remove(command)
            FillGrid()
        End If
    End Sub

    ''' <summary>
    ''' Prints the page's commands, each titled with its description and encoded as the command
    ''' followed by its value.
    ''' </summary>
    Private Sub LabelPrint_Click(sender As Object, e As EventArgs) Handles LabelPrint.Click, PictureBoxPrint.Click
        Dim barcodes As New List(Of clsBarcodeList)
        For Each item As ClsCommands In PageLists(ActualPage)
            Dim barcode As New clsBarcodeList
            barcode.Setvalues(item.Description, 0, Nothing, "", 0, 0, item.CommandValue & item.ActualValue)
            barcodes.Add(barcode)
        Next

        Dim frm As New frmPrinting(barcodes, PageOrigins(ActualPage))
        frm.ShowDialog(Me)
    End Sub

    Private Sub LabelButton_MouseHover(sender As Object, e As EventArgs) Handles LabelAdd.MouseHover, LabelEdit.MouseHover, LabelRemove.MouseHover, LabelPrint.MouseHover
        Dim lbl As Label = DirectCast(sender, Label)
        lbl.Font = New Font(lbl.Font.Name, lbl.Font.Size, FontStyle.Bold)
    End Sub

    Private Sub LabelButton_MouseLeave(sender As Object, e As EventArgs) Handles LabelAdd.MouseLeave, LabelEdit.MouseLeave, LabelRemove.MouseLeave, LabelPrint.MouseLeave
        Dim lbl As Label = DirectCast(sender, Label)
        lbl.Font = New Font(lbl.Font.Name, lbl.Font.Size, FontStyle.Regular)
    End Sub
End Class
