''' <summary>The main window, through its buttons and the dialogs they open.</summary>
Public Class MainTests
    <Fact>
    Public Sub StartShowsTheSettingsPageInsideTheWindow()
        ' The Load handler embeds frmSettings in PanelSettings as a child form and ends on
        ' ShowPage(3), which hides PanelCommands; the Shown handler copies the location into
        ' FormPointStartup.
        Using frm As frmMain = OpenMain(Nothing)
            Dim settings As frmSettings = frm.PanelSettings.Controls.OfType(Of frmSettings).Single
            Assert.False(settings.TopLevel)
            Assert.True(settings.Visible)
            Assert.False(frm.PanelCommands.Visible)
            Assert.Equal(frm.Location, FormPointStartup)
        End Using
    End Sub

    <Fact>
    Public Sub AddOnTheUsefulPageKeepsRangeDetailsAsLinesAndSkipsDuplicates()
        Using frm As frmMain = OpenMain(Nothing)
            ' Page 2's origin is UseFul, so LabelAdd_Click skips the scanner check and opens
            ' frmAddCommand even with no scanner selected.
            frm.ShowPage(2)
            ' The two rounds are identical. In the second, Exists finds both codes already in
            ' PageLists(2) and nothing is added, so the list stays at two.
            For i As Integer = 1 To 2
                WhenShown(Of frmAddCommand)(Sub(f)
                                                Tick(f, "BEEPVL", "RDTIME")
                                                Click(f.LabelButtonAdd)
                                            End Sub)
                Click(frm.LabelAdd)
            Next

            Dim added = frm.PageLists(2)
            Assert.Equal({"BEEPVL", "RDTIME"}, added.Select(Function(c) c.CommandValue))
            ' The database's | separators come back as vbCr. ActualValue is empty because, with
            ' ActualDeviceIdx 0, DeviceField returns an empty string for every field.
            Assert.Equal("0:Off" & vbCr & "1:Low" & vbCr & "2:Medium" & vbCr & "3:High", added(0).RangeDetails)
            Assert.Equal("Beeper volume", added(0).Description)
            Assert.Equal("COMBOBOX", added(0).CommandType)
            Assert.Equal("", added(0).ActualValue)
            Assert.Equal("BEEPVL,RDTIME", Rows(frm.DataGridViewCommands, 0))
        End Using
    End Sub

    <Fact>
    Public Sub AddOnAScannerPageTakesTheSelectedScannersValues()
        Using frm As frmMain = OpenMain(ExampleScanners)
            ' SelectedIndex 1 sets ActualDeviceIdx to 2, the second scanner in DeviceList, whose
            ' field entries supply the values below.
            frm.ComboBoxDevices.SelectedIndex = 1
            frm.ShowPage(0)
            WhenShown(Of frmAddCommand)(Sub(f)
                                            Tick(f, "RDTIME")
                                            Click(f.LabelButtonAdd)
                                        End Sub)
            Click(frm.LabelAdd)

            Dim rdtime As ClsCommands = frm.PageLists(0).Single
            ' DeviceField keeps what follows an entry's six-character code (Mid from position 7),
            ' so an entry RDTIME2000 yields 2000.
            Assert.Equal("2000", rdtime.ActualValue)
            Assert.Equal("5000", rdtime.DefaultValue)
            Assert.Equal("0-9999", rdtime.RangeValue)
            Assert.Equal("2000", rdtime.DeviceValue)
            Assert.Equal("RANGEEDIT", rdtime.CommandType)
            ' Each page owns its list, so adding on page 0 leaves page 1 empty.
            Assert.Empty(frm.PageLists(1))
        End Using
    End Sub

    <Fact>
    Public Sub AddOnAScannerPageWithoutScannerShowsAToastInstead()
        Using frm As frmMain = OpenMain(Nothing)
            frm.ShowPage(1)
            Dim opened As Boolean = False
            Dim waiting As EventHandler = WhenShown(Of frmAddCommand)(Sub(f)
                                                                          opened = True
                                                                          f.Close()
                                                                      End Sub)
            ' Page 1 is a scanner page and ActualDeviceIdx is 0, so LabelAdd_Click shows the toast
            ' and returns before creating frmAddCommand.
            Click(frm.LabelAdd)
            Pump(0.3)
            ' The handler never ran, so it is taken off Application.Idle here rather than left to
            ' act on a dialog opened later.
            RemoveHandler Application.Idle, waiting
            Assert.False(opened)
            Assert.Contains(Application.OpenForms.OfType(Of frmToast), Function(t) t.LabelMessage.Text = "0 devices connected")
        End Using
    End Sub

    <Fact>
    Public Sub EditTakesTheChosenValueAndCloseLeavesIt()
        Using frm As frmMain = OpenMain(Nothing)
            frm.PageLists(1).Add(Command("BEEPVL", "COMBOBOX", "0:Off" & vbCr & "1:Low" & vbCr & "2:Medium", "1"))
            frm.ShowPage(1)

            WhenShown(Of frmEditCommand)(Sub(f)
                                             f.ComboBoxNewValue.SelectedIndex = 2
                                             Click(f.LabelUpdate)
                                         End Sub)
            ' A non-empty oEditReturnCommand is copied into ActualValue and the grid is refilled,
            ' so column 2 shows the new value.
            Click(frm.LabelEdit)
            Assert.Equal("2", frm.PageLists(1)(0).ActualValue)
            Assert.Equal("2", Rows(frm.DataGridViewCommands, 2))

            WhenShown(Of frmEditCommand)(Sub(f)
                                             f.ComboBoxNewValue.SelectedIndex = 0
                                             Click(f.ButtonClose)
                                         End Sub)
            ' LabelEdit_Click copies only a non-empty oEditReturnCommand, and closing with
            ' ButtonClose is expected to leave it empty. The earlier 2 therefore stays, even
            ' though index 0 was chosen.
            Click(frm.LabelEdit)
            Assert.Equal("2", frm.PageLists(1)(0).ActualValue)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveOnlyWhenConfirmed()
        Using frm As frmMain = OpenMain(Nothing)
            frm.PageLists(2).Add(Command("BEEPVL", "COMBOBOX", "0:Off", "0"))
            frm.ShowPage(2)

            WhenShown(Of frmDeleteMessage)(Sub(f) Click(f.LabelNo))
            ' Answering No leaves DeleteCommand False, so the command stays; Yes removes it, and
            ' FillGrid leaves the grid with no rows.
            Click(frm.LabelRemove)
            Assert.Single(frm.PageLists(2))

            WhenShown(Of frmDeleteMessage)(Sub(f) Click(f.LabelYes))
            Click(frm.LabelRemove)
            Assert.Empty(frm.PageLists(2))
            Assert.Equal(0, frm.DataGridViewCommands.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PrintHandsThePagesListAndOriginToFrmPrinting()
        Using frm As frmMain = OpenMain(Nothing)
            frm.PageLists(0).Add(Command("BEEPVL", "COMBOBOX", "0:Off", "3"))
            frm.PageLists(1).Add(Command("RDTIME", "RANGEEDIT", "", "2000"))
            frm.PageLists(1).Add(Command("SUFFIX", "HEXEDIT", "", "0D"))
            Dim origins As New List(Of String), lists As New List(Of List(Of clsBarcodeList))
            For Each page As Integer In {0, 1}
                ' ShowPage refills the grid from that page's list, which the row count check
                ' confirms before printing.
                frm.ShowPage(page)
                Assert.Equal(frm.PageLists(page).Count, frm.DataGridViewCommands.Rows.Count)
                WhenShown(Of frmPrinting)(Sub(f)
                                              origins.Add(Field(Of String)(f, "Origin"))
                                              lists.Add(Field(Of List(Of clsBarcodeList))(f, "OrilstBarcodes"))
                                              f.Close()
                                          End Sub)
                Click(frm.LabelPrint)
            Next

            Assert.Equal({"ConnectedDevice", "BasicSetup"}, origins)
            ' LabelPrint_Click encodes each barcode as CommandValue followed by ActualValue, so
            ' BEEPVL and 3 give BEEPVL3, and it titles the barcode with the description.
            Assert.Equal({"BEEPVL3"}, lists(0).Select(Function(b) b.Command))
            Assert.Equal({"RDTIME2000", "SUFFIX0D"}, lists(1).Select(Function(b) b.Command))
            Assert.Equal({"Test RDTIME", "Test SUFFIX"}, lists(1).Select(Function(b) b.Title))
        End Using
    End Sub

    <Fact>
    Public Sub DeviceComboDrawsItsBorderAndDivider()
        Using frm As frmMain = OpenMain(ExampleScanners)
            Dim combo As CustomCombobox = frm.ComboBoxDevices
            ' CopyFromScreen reads what is really on screen, so the combo is repainted and
            ' messages are pumped first.
            combo.Refresh()
            Pump(0.3)
            Using shot As New Bitmap(combo.Width, combo.Height)
                Using g As Graphics = Graphics.FromImage(shot)
                    g.CopyFromScreen(combo.PointToScreen(Point.Empty), Point.Empty, combo.Size)
                End Using
                Dim border As Integer = Color.FromArgb(28, 43, 78).ToArgb
                Dim middle As Integer = combo.Height \ 2
                Assert.Equal(border, shot.GetPixel(0, middle).ToArgb)
                Assert.Equal(border, shot.GetPixel(combo.Width - 1, middle).ToArgb)
                ' The pixel one drop-button width in from the right edge is the divider. The top
                ' row at mid-width must differ, so the border colour is not simply a fill.
                Assert.Equal(border, shot.GetPixel(combo.Width - SystemInformation.HorizontalScrollBarArrowWidth, middle).ToArgb)
                Assert.NotEqual(border, shot.GetPixel(combo.Width \ 2, 1).ToArgb)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ToastSitsInThePointersQuarterAndClosesAfterItsCount()
        Dim main As New frmMain
        ' FormPointStartup is set directly, and main is never displayed; only its size is used, to
        ' place the cursor 5 pixels inside a corner.
        FormPointStartup = New Point(100, 50)
        For Each corner As Point In {New Point(0, 0), New Point(1, 1)}
            Cursor.Position = New Point(100 + 5 + corner.X * (main.Width - 10), 50 + 5 + corner.Y * (main.Height - 10))
            Pump(0.2)
            Using toast As New frmToast("USB devices", "2 devices connected", 1)
                toast.Show()
                ' In the top-left quarter the toast sits 10 pixels in from the main window's
                ' corner, at (110, 60); in the bottom-right quarter it sits 10 pixels in from the
                ' far corner, less its own size.
                Dim expected As New Point(If(corner.X = 0, 110, 100 + main.Width - toast.Width - 10), If(corner.Y = 0, 60, 50 + main.Height - toast.Height - 10))
                Assert.Equal(expected, toast.Location)
                ' The count given here is 1, against 3 in frmMain, so Pump(2.5) is expected to
                ' outlast it.
                Pump(2.5)
                Assert.True(toast.IsDisposed OrElse Not toast.Visible)
            End Using
        Next
    End Sub
End Class
