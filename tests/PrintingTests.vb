Imports System.Drawing.Printing

''' <summary>Printing and previewing the barcodes, through the real zint and the cmd.exe stand-in.</summary>
Public Class PrintingTests
    ''' <summary>
    ''' This builds two commands titled Title BEEPVL2 and Title BEEPTN1, the list that most tests
    ''' below hand to frmPrinting.
    ''' </summary>
    Private Shared Function TwoCommands() As List(Of clsBarcodeList)
        Dim list As New List(Of clsBarcodeList)
        For Each code As String In {"BEEPVL2", "BEEPTN1"}
            Dim barcode As New clsBarcodeList
            barcode.Setvalues("Title " & code, 0, Nothing, "", 0, 0, code)
            list.Add(barcode)
        Next
        Return list
    End Function

    ''' <summary>
    ''' Runs Print and gives back the PDF file that CUPS writes into ~/PDF for it, once it is whole.
    ''' </summary>
    Private Shared Function Printed(Print As Action) As String
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        IO.Directory.CreateDirectory(folder)
        ' The files already in the folder are listed first, so only a PDF that is new to this
        ' print is picked up.
        Dim before() As String = IO.Directory.GetFiles(folder)
        Print()
        ' This polls up to 300 times at 100 ms, about 30 seconds. A PDF counts as finished once
        ' pdfinfo can read its page count, and Nothing comes back on timeout.
        For i As Integer = 1 To 300
            Dim pdf As String = IO.Directory.GetFiles(folder).Except(before).FirstOrDefault
            If pdf IsNot Nothing AndAlso Run("pdfinfo", """" & pdf & """").Contains("Pages:") Then Return pdf
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    Private Shared Sub PrintUsefulAsOneDCodesWithTheListLast()
        ' The options go under the UseFul section because frmPrinting is opened with that origin.
        ' Each write rewrites the settings file, so the dialog opened afterwards reads them.
        SettingsFile.WriteInteger("UseFul", "BarcodeType", 0)
        SettingsFile.WriteString("UseFul", "IncludeFacdef", "Yes")
        SettingsFile.WriteString("UseFul", "PrintListOnLastpage", "Yes")
    End Sub

    <Fact>
    Public Sub PrintingTwoCommandsWritesPagesWithTheirBarcodes()
        PrintUsefulAsOneDCodesWithTheListLast()
        Dim pdf As String = Printed(Sub()
                                        WhenShown(Of frmPrinting)(Sub(f)
                                                                      ' The printer combo must already name the PDF queue,
                                                                      ' so clicking Print sends the pages there.
                                                                      Assert.Equal("PDF", f.ComboBoxPrinters.Text)
                                                                      Click(f.LabelPrint)
                                                                  End Sub)
                                        Using frm As New frmPrinting(TwoCommands(), "UseFul")
                                            frm.ShowDialog()
                                        End Using
                                    End Sub)

        ' The PDF's images are the background and the barcodes.
        Dim info As String = Run("pdfinfo", """" & pdf & """")
        ' The output of pdfimages -list starts with two header lines, and each later line begins
        ' with its page number, so grouping by the first column counts the images on each page.
        Dim imagesPerPage = Run("pdfimages", "-list """ & pdf & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Skip(2) _
            .GroupBy(Function(line) line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)(0)).Select(Function(g) g.Count)
        ' Page 1: Enter setup, Factory default, Enter setup (BEEPVL2 and the gap below it would
        ' pass the bottom margin); page 2: BEEPVL2, BEEPTN1, Exit setup; page 3: the command list,
        ' with the background alone.
        Assert.Contains("Pages:           3", info)
        Assert.Equal({4, 4, 1}, imagesPerPage)
    End Sub

    <Fact>
    Public Sub PrintButtonOfThePreviewPrintsThePreviewedPages()
        PrintUsefulAsOneDCodesWithTheListLast()
        Dim previewed As Integer
        Dim pdf As String = Printed(Sub()
                                        WhenShown(Of PrintPreviewDialog)(Sub(p)
                                                                             p.PrintPreviewControl.Refresh()
                                                                             ' Refresh makes the control lay out its pages, which
                                                                             ' are then counted from its page_infos field.
                                                                             previewed = Field(Of PreviewPageInfo())(p.PrintPreviewControl, "page_infos").Length
                                                                             ' What the preview window's print button does.
                                                                             p.Document.PrintController = New StandardPrintController
                                                                             p.Document.Print()
                                                                             p.Close()
                                                                         End Sub)
                                        Using frm As New frmPrinting(TwoCommands(), "UseFul")
                                            frm.Show()
                                            Click(frm.LabelPreview)
                                        End Using
                                    End Sub)
        ' The three previewed pages must match the three printed, so preview and print lay out the
        ' same pages.
        Assert.Equal(3, previewed)
        Assert.Contains("Pages:           3", Run("pdfinfo", """" & pdf & """"))
    End Sub

    ''' <summary>Lays out the first page of FillBarcodeList's barcodes on an A4 sheet.</summary>
    Private Shared Sub PrintFirstPage(frm As frmPrinting)
        ' 827 by 1169 hundredths of an inch is 8.27 by 11.69 inches, an A4 sheet. FillBarcodeList
        ' builds the lists before PrintPageHandler draws one page onto the bitmap.
        Using sheet As New Bitmap(827, 1169), g As Graphics = Graphics.FromImage(sheet)
            frm.FillBarcodeList()
            frm.PrintPageHandler(frm, New PrintPageEventArgs(g, New Rectangle(0, 0, 827, 1169), New Rectangle(0, 0, 827, 1169), New PageSettings))
        End Using
    End Sub

    <Fact>
    Public Sub ABarcodeThatWouldPassTheBottomMarginStartsTheNextPage()
        Dim settings As New List(Of clsBarcodeList)
        ' 55 rounds of two give 110 settings. Type 2 joins them into one 2D code: an @ plus 110
        ' eight-character entries with no adjacent digits, so 882 codewords. That exceeds 816 but
        ' fits 1050, giving a 120-module square, and with the quiet zone 122 × 0.0846667 ≈ 10.33
        ' cm.
        For i As Integer = 1 To 55
            settings.AddRange(TwoCommands())
        Next
        Using frm As New frmPrinting(settings, "ConnectedDevice")
            frm.Show()
            frm.ComboBoxBarcodeType.SelectedIndex = 2
            frm.CheckBoxIncludeFacdef.Checked = True
            frm.ComboBoxGap.SelectedIndex = 2
            PrintFirstPage(frm)
            ' Factory default fits below the title; the 10 cm code of the 110 settings does not.
            Assert.Single(Field(Of List(Of clsBarcodeList))(frm, "ActlstBarcodes"))
            ' One entry remains in ActlstBarcodes for the next page. The print position, less the
            ' last gap, has not passed the bottom margin.
            Assert.InRange(Field(Of Double)(frm, "currentPrintPosition") - Field(Of Double)(frm, "SpaceBetweenCodes"), 0, Field(Of Rectangle)(frm, "MarginsRectangle").Bottom)
        End Using
    End Sub

    <Fact>
    Public Sub ABarcodeThatZintCannotMakeKeepsItsCaptionAndThePageGoesOn()
        Dim settings As New List(Of clsBarcodeList)
        Dim barcode As New clsBarcodeList
        ' CODE128 holds no euro sign.
        barcode.Setvalues("Data format", 0, Nothing, "", 0, 0, "DFMADDPRICE " & ChrW(&H20AC))
        settings.Add(barcode)
        Using frm As New frmPrinting(settings, "ConnectedDevice")
            frm.Show()
            frm.ComboBoxBarcodeType.SelectedIndex = 0
            frm.CheckBoxIncludeFacdef.Checked = False
            PrintFirstPage(frm)
            ' Enter setup, the data format's caption alone and Exit setup, all on page 1.
            Assert.Empty(Field(Of List(Of clsBarcodeList))(frm, "ActlstBarcodes"))
            ' ActlstBarcodes is empty, so the page went on through Exit setup despite the failed
            ' data-format code; the counter ActualBarcode ends at 4.
            Assert.Equal(4, Field(Of Integer)(frm, "ActualBarcode"))
        End Using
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
            ' Type 0 makes every code 1D. Type 1 makes the setup codes and BATCHS 1D, with the
            ' commands joined by semicolons in one 2D code. Type 2 makes everything 2D with no
            ' setup codes. FACDEF appears only when ticked, and in types 0 and 1 it is followed by
            ' a second Enter setup.
            Assert.Equal(Barcodes, String.Join(" ", made.Select(Function(b) b.BarcodeType & b.Command)))
            ' In the expected texts, the setup and factory-default entries carry an @, while the
            ' joined 2D commands are listed one by one without it.
            Assert.Equal(Texts, String.Join(" ", Field(Of List(Of clsBarcodeList))(frm, "ActlstTexts").Select(Function(b) b.Command)))
            For Each barcode In made
                Assert.NotNull(barcode.Barcode)
                ' Each made barcode must have an image and a width from Get1DWidth or Get2DWidth,
                ' according to its type.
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
        ' With type 2 and factory default, the barcodes fit on one page; ticking the list option
        ' adds exactly one page for the command list.
        Assert.Equal({1, 2}, pages)
    End Sub

    <Fact>
    Public Sub OneDWidthGrowsElevenModulesACharacter()
        Const x As Double = 0.0423333
        ' Every symbol has 66 fixed modules: start 11, the reader character 11, check 11, stop 13
        ' and quiet zones 20. @SETUPE1 adds 8 × 11 = 88, giving 154 × 0.0423333 ≈ 6.52 cm.
        Assert.Equal(66 * x, Get1DWidth(""), 6)
        Assert.Equal((66 + 11 * 8) * x, Get1DWidth("@SETUPE1"), 6)
        ' Digits cost the same 11 modules as letters in this count, so @AB and @12 give the same
        ' width.
        Assert.Equal(Get1DWidth("@AB"), Get1DWidth("@12"), 6)
    End Sub

    <Fact>
    Public Sub TwoDWidthStepsToTheNextSquareWhenTheCodewordsOutgrowIt()
        Const m As Double = 0.0846667
        ' The count starts at 1 for reader programming, so @ gives 2 codewords and fits the 3 of
        ' size 10; with a one-module quiet zone on each side, that is 12 modules.
        Assert.Equal(12 * m, Get2DWidth("@"), 6)
        ' @12 is 3 codewords because the digit pair counts once, so it stays at size 10; @AB needs
        ' 4, so it moves to size 12, 14 modules.
        Assert.Equal(12 * m, Get2DWidth("@12"), 6)
        Assert.Equal(14 * m, Get2DWidth("@AB"), 6)
        Assert.Equal(14 * m, Get2DWidth("@123"), 6)
        Assert.Equal(14 * m, Get2DWidth("@ABC"), 6)
        Assert.Equal(16 * m, Get2DWidth("@ABCD"), 6)
        ' In @1A2B3 no two digits are adjacent, so its 7 codewords exceed 5 and take size 14.
        Assert.Equal(16 * m, Get2DWidth("@1A2B3"), 6)
        ' 2001 codewords pass the largest capacity, 1558, so the search stops at the last size,
        ' 144, giving 146 modules.
        Assert.Equal(146 * m, Get2DWidth(New String("A"c, 2000)), 6)
    End Sub

    <Fact>
    Public Sub CmIsHundredthsOfAnInchOnThePage()
        Using bmp As New Bitmap(10, 10), g As Graphics = Graphics.FromImage(bmp)
            Dim e As New PrintPageEventArgs(g, Rectangle.Empty, Rectangle.Empty, New PageSettings)
            ' Both axes use the same scale: 2.54 cm becomes 100 units and 1.27 cm becomes 50.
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
            ' Deleting the file and then reading the size shows that the bitmap holds its own copy
            ' of the pixels.
            IO.File.Delete(png)
            Assert.Equal(New Size(30, 20), img.Size)
        End Using
    End Sub
End Class
