Imports System.Drawing.Printing

''' <summary>Printing and previewing the barcodes, through the real zint and the cmd.exe stand-in.</summary>
Public Class PrintingTests
    Private Shared Function TwoCommands() As List(Of clsBarcodeList)
        Dim list As New List(Of clsBarcodeList)
        For Each code As String In {"BEEPVL2", "BEEPTN1"}
            Dim barcode As New clsBarcodeList
            barcode.Setvalues("Title " & code, 0, Nothing, "", 0, 0, code)
            list.Add(barcode)
        Next
        Return list
    End Function

    <Fact>
    Public Sub PrintingTwoCommandsWritesPagesWithTheirBarcodes()
        SettingsFile.WriteInteger("UseFul", "BarcodeType", 0)
        SettingsFile.WriteString("UseFul", "IncludeFacdef", "Yes")
        SettingsFile.WriteString("UseFul", "PrintListOnLastpage", "Yes")
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        IO.Directory.CreateDirectory(folder)
        Dim before() As String = IO.Directory.GetFiles(folder)

        WhenShown(Of frmPrinting)(Sub(f)
                                      Assert.Equal("PDF", f.ComboBoxPrinters.Text)
                                      Click(f.LabelPrint)
                                  End Sub)
        Using frm As New frmPrinting(TwoCommands(), "UseFul")
            frm.ShowDialog()
        End Using

        ' CUPS writes the printed sheets into ~/PDF; its images are the background and the barcodes.
        Dim pdf As String = Nothing, info As String = ""
        For i As Integer = 1 To 300
            pdf = IO.Directory.GetFiles(folder).Except(before).FirstOrDefault
            If pdf IsNot Nothing Then info = Run("pdfinfo", """" & pdf & """")
            If info.Contains("Pages:") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim imagesPerPage = Run("pdfimages", "-list """ & pdf & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Skip(2) _
            .GroupBy(Function(line) line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)(0)).Select(Function(g) g.Count)
        ' Page 1: Enter setup, Factory default, Enter setup, BEEPVL2; page 2: BEEPTN1, Exit setup;
        ' page 3: the command list, with the background alone.
        Assert.Contains("Pages:           3", info)
        Assert.Equal({5, 3, 1}, imagesPerPage)
    End Sub

    <Theory>
    <InlineData(0, True, "1D@SETUPE1 1D@FACDEF 1D@SETUPE1 1D@BEEPVL2 1D@BEEPTN1 1D@SETUPE0", "@SETUPE1 @FACDEF @SETUPE1 @BEEPVL2 @BEEPTN1 @SETUPE0")>
    <InlineData(0, False, "1D@SETUPE1 1D@BEEPVL2 1D@BEEPTN1 1D@SETUPE0", "@SETUPE1 @BEEPVL2 @BEEPTN1 @SETUPE0")>
    <InlineData(1, True, "1D@SETUPE1 1D@FACDEF 1D@SETUPE1 1D@BATCHS 2D@BEEPVL2;BEEPTN1;", "@SETUPE1 @FACDEF @SETUPE1 @BATCHS BEEPVL2 BEEPTN1")>
    <InlineData(1, False, "1D@SETUPE1 1D@BATCHS 2D@BEEPVL2;BEEPTN1;", "@SETUPE1 @BATCHS BEEPVL2 BEEPTN1")>
    <InlineData(2, True, "2D@FACDEF 2D@BEEPVL2;BEEPTN1;", "@FACDEF BEEPVL2 BEEPTN1")>
    <InlineData(2, False, "2D@BEEPVL2;BEEPTN1;", "BEEPVL2 BEEPTN1")>
    Public Sub EachBarcodeTypeMakesItsBarcodesInOrder(BarcodeType As Integer, IncludeFacdef As Boolean, Barcodes As String, Texts As String)
        Using frm As New frmPrinting(TwoCommands(), "BasicSetup")
            frm.Show()
            frm.ComboBoxBarcodeType.SelectedIndex = BarcodeType
            frm.CheckBoxIncludeFacdef.Checked = IncludeFacdef
            frm.FillBarcodeList()

            Dim made = Field(Of List(Of clsBarcodeList))(frm, "ActlstBarcodes")
            Assert.Equal(Barcodes, String.Join(" ", made.Select(Function(b) b.BarcodeType & b.Command)))
            Assert.Equal(Texts, String.Join(" ", Field(Of List(Of clsBarcodeList))(frm, "ActlstTexts").Select(Function(b) b.Command)))
            For Each barcode In made
                Assert.NotNull(barcode.Barcode)
                Assert.Equal(If(barcode.BarcodeType = "1D", Get1DWidth(barcode.Command), Get2DWidth(barcode.Command)), barcode.BarcodeWidth)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CommandListFollowsOnItsOwnPageOnlyWhenTicked()
        Dim pages As New List(Of Integer)
        For Each listOnLastPage As Boolean In {False, True}
            Using frm As New frmPrinting(TwoCommands(), "BasicSetup")
                frm.Show()
                frm.ComboBoxBarcodeType.SelectedIndex = 2
                frm.CheckBoxIncludeFacdef.Checked = True
                frm.CheckBoxPrintListOnLastpage.Checked = listOnLastPage
                WhenShown(Of PrintPreviewDialog)(Sub(p)
                                                     p.PrintPreviewControl.Refresh()
                                                     pages.Add(Field(Of PreviewPageInfo())(p.PrintPreviewControl, "page_infos").Length)
                                                     p.Close()
                                                 End Sub)
                Click(frm.LabelPreview)
            End Using
        Next
        Assert.Equal({1, 2}, pages)
    End Sub

    <Fact>
    Public Sub OneDWidthGrowsElevenModulesACharacter()
        Const x As Double = 0.0423333
        Assert.Equal(66 * x, Get1DWidth(""), 6)
        Assert.Equal((66 + 11 * 8) * x, Get1DWidth("@SETUPE1"), 6)
        Assert.Equal(Get1DWidth("@AB"), Get1DWidth("@12"), 6)
    End Sub

    <Fact>
    Public Sub TwoDWidthStepsToTheNextSquareWhenTheCodewordsOutgrowIt()
        Const m As Double = 0.0846667
        Assert.Equal(12 * m, Get2DWidth("@"), 6)
        Assert.Equal(12 * m, Get2DWidth("@12"), 6)
        Assert.Equal(14 * m, Get2DWidth("@AB"), 6)
        Assert.Equal(14 * m, Get2DWidth("@123"), 6)
        Assert.Equal(14 * m, Get2DWidth("@ABC"), 6)
        Assert.Equal(16 * m, Get2DWidth("@ABCD"), 6)
        Assert.Equal(16 * m, Get2DWidth("@1A2B3"), 6)
        Assert.Equal(146 * m, Get2DWidth(New String("A"c, 2000)), 6)
    End Sub

    <Fact>
    Public Sub CmIsHundredthsOfAnInchOnThePage()
        Using bmp As New Bitmap(10, 10), g As Graphics = Graphics.FromImage(bmp)
            Dim e As New PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, New PageSettings)
            Assert.Equal(100, cm(2.54, e, "X"), 6)
            Assert.Equal(50, cm(1.27, e, "Y"), 6)
        End Using
    End Sub

    <Fact>
    Public Sub SafeImageFromFileLeavesTheFileFree()
        Dim png As String = TempPng(30, 20)
        Using img As Image = SafeImageFromFile(png)
            ' No handle of this process still points at the file.
            Assert.DoesNotContain(png, IO.Directory.GetFiles("/proc/self/fd").Select(Function(fd) Run("readlink", fd).Trim))
            IO.File.Delete(png)
            Assert.Equal(New Size(30, 20), img.Size)
        End Using
    End Sub
End Class
