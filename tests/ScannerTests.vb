''' <summary>Detecting the connected scanners, through the scanner hub library.</summary>
Public Class ScannerTests
    <Fact>
    Public Sub DetectionFillsDeviceListAndAddOffersTheSelectedScannersCommands()
        ' Points detection at the example scanners file with auto-detection on, then shows the
        ' main window and pumps messages, so detection has already run when the asserts start.
        Using frm As frmMain = OpenMain(ExampleScanners)
            Assert.Equal(2, DeviceList.Count)
            Assert.Equal(1, ActualDeviceIdx)
            Assert.Equal("HS-1D Handheld", DeviceList(0).Model)
            Assert.Equal("IM2D-003921", DeviceList(1).Serial)
            Assert.Contains("RDTIME3000", DeviceList(0).aActFlds)
            Assert.Contains("RDTIME5000", DeviceList(0).aFacFlds)
            ' Array equality checks both the three range entries and their order, each a command
            ' code followed by its span.
            Assert.Equal({"RDTIME0-9999", "SAMEDL0-5000", "PWRSAV0-3600"}, DeviceList(1).aRngFlds)
            Assert.Contains("SUFFIX0D0A", DeviceList(1).aDevFlds)
            Assert.Equal(2, frm.ComboBoxDevices.Items.Count)
            Assert.StartsWith("2 devices connected", frm.LabelDevices.Text)

            frm.ShowPage(0)
            Dim offered As New List(Of String)
            For Each scanner As Integer In {0, 1}
                frm.ComboBoxDevices.SelectedIndex = scanner
                ' The handler is queued before the click because the Add dialog is modal: Click
                ' does not return until the handler has read column 1 of the grid and closed the
                ' dialog.
                WhenShown(Of frmAddCommand)(Sub(f)
                                                offered.Add(Rows(f.DataGridViewSettings, 1))
                                                f.Close()
                                            End Sub)
                Click(frm.LabelAdd)
            Next
            ' Comparing the joined string checks both which commands each scanner is offered and
            ' the order of the rows.
            Assert.Equal("BEEPVL,BEEPTN,TRGMOD,ILLUMN,RDTIME,PREFIX,SUFFIX,KBDLAY,INTERF,BAUDRT,C128EN,EAN13E", offered(0))
            Assert.Equal("BEEPVL,AIMERM,RDTIME,SAMEDL,PWRSAV,SUFFIX,DFMADD,KBDLAY,C128EN,QRCENA,DMXENA", offered(1))
        End Using
    End Sub

    <Fact>
    Public Sub NoScannersFileMeansNoScanner()
        ' A path to a file that does not exist and, below, an unset variable must both give zero
        ' devices.
        Environment.SetEnvironmentVariable("SCANHUB_DEVICES", IO.Path.Combine(IO.Path.GetTempPath(), "no-such-file.txt"))
        Assert.Equal(0, DetectDevices())
        Assert.Equal(0, ActualDeviceIdx)
        Environment.SetEnvironmentVariable("SCANHUB_DEVICES", Nothing)
        Assert.Equal(0, DetectDevices())
    End Sub

    <Fact>
    Public Sub AutoDetectOffMeansNoDetectionUntilTheLabelIsClicked()
        ' With AutoUSB set to "No", opening the window must not detect anything, and clicking the
        ' devices label runs detection by hand.
        Using frm As frmMain = OpenMain(ExampleScanners, "No")
            Assert.Empty(DeviceList)
            Assert.StartsWith("0 devices connected", frm.LabelDevices.Text)
            Click(frm.LabelDevices)
            Assert.Equal(2, DeviceList.Count)
            Assert.StartsWith("2 devices connected", frm.LabelDevices.Text)
        End Using
    End Sub
End Class
