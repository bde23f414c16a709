' Lets the user choose a printer, a barcode layout and page captions, then renders the caller's
' settings as barcode images and prints or previews them. Every choice is saved right away under a
' settings section named by Origin, and Load reads it back. A print or preview click calls
' FillBarcodeList, which fills ActlstBarcodes and ActlstTexts and renders each barcode through
' zint. PrintDocument then calls PrintPageHandler once per page. It draws a header with
' PrintHeaderAndFooter and takes items off the front of the lists with PrintBarcode or
' PrintSettingsText until the next item would not fit. The lists and the page and barcode counters
' must be refilled and reset before each run, because a run empties them.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO

Public Class frmPrinting
    ''' <summary>
    ''' Setting list from the caller, kept as the same reference. FillBarcodeList only reads it, so
    ''' every call rebuilds from the same input.
    ''' </summary>
    Private OrilstBarcodes As New List(Of clsBarcodeList)
    ''' <summary>
    ''' Items drawn as barcodes. PrintPageHandler removes them from the front, so a finished print
    ''' run leaves this list empty.
    ''' </summary>
    Private ActlstBarcodes As New List(Of clsBarcodeList)
    ''' <summary>
    ''' Rows for the settings list pages. In the 2D modes it holds one row per setting, while
    ''' ActlstBarcodes holds a single joined code. The click handlers clear it when the list option
    ''' is off.
    ''' </summary>
    Private ActlstTexts As New List(Of clsBarcodeList)
    ''' <summary>
    ''' Stays False until Load finishes, so the change handlers do not write values back to the
    ''' settings file while Load restores the controls.
    ''' </summary>
    Dim isLoaded As Boolean = False
    ''' <summary>
    ''' Copied from the checkbox at click time, and read by PrintPageHandler to decide whether the
    ''' text-list pages are printed.
    ''' </summary>
    Dim PrintListOnLastpage As Boolean = False
    ''' <summary>
    ''' Page number shown in the header, and the running number in barcode captions. Both are reset
    ''' to 1 before each print run.
    ''' </summary>
    Dim ActualPage As Integer = 1
    Dim ActualBarcode As Integer = 1
    ''' <summary>
    ''' Recomputed at the start of each page, and also used by PrintHeaderAndFooter to stretch the
    ''' background image.
    ''' </summary>
    Dim rtPrintableArea As New RectangleF
    ''' <summary>
    ''' Margins are in page drawing units, derived through cm() and shifted by the printable-area
    ''' offset on each page.
    ''' </summary>
    Dim TopMargin As Integer = 0
    Dim BottomMargin As Integer = 0
    Dim LeftMargin As Integer = 0
    Dim RightMargin As Integer = 0
    ''' <summary>
    ''' X coordinate that barcodes and captions are centred on.
    ''' </summary>
    Dim HorizontalCenterPosition As Double = 0
    Dim SpaceBetweenCodes As Double = 0

    Private MarginsRectangle As New Rectangle

    ''' <summary>
    ''' Vertical drawing cursor for the current page. PrintBarcode and PrintSettingsText advance it,
    ''' and the fit checks in PrintPageHandler compare it with the bottom margin.
    ''' </summary>
    Private currentPrintPosition As Double = 0
    ''' <summary>
    ''' Created anew for each page and disposed at the end of PrintPageHandler, so it is only valid
    ''' during a page callback.
    ''' </summary>
    Dim PrintTextColor As Brush = Nothing
    Dim TextHeight As Double = 0

    ''' <summary>
    ''' One dialog per form instance, reused by every preview.
    ''' </summary>
    Private previewDialog As New PrintPreviewDialog

    ''' <summary>
    ''' Name of the settings section for every saved option. Three known values also choose the form
    ''' title; any other value leaves the designer's title.
    ''' </summary>
    Dim Origin As String = ""

    Dim pageWidth As Integer
    ''' <summary>
    ''' Keeps the caller's list and origin. Nothing is rendered until a print or preview click.
    ''' </summary>
    Public Sub New(_lstBarcodes As List(Of clsBarcodeList), _Origin As String)

        ' This call is required by the designer.
        InitializeComponent()
        OrilstBarcodes = _lstBarcodes

        Origin = _Origin
        If Origin = "BasicSetup" Then
            Me.LabelAppTitle.Text = "PRINT BASIC SETTINGS"
        ElseIf Origin = "UseFul" Then
            Me.LabelAppTitle.Text = "PRINT USEFUL BARCODES"
        ElseIf Origin = "ConnectedDevice" Then
            Me.LabelAppTitle.Text = "PRINT CONNECTED DEVICE SETTINGS"
        End If

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the printer list, selects the saved or a default PDF printer, and restores the saved
    ''' options. It sets isLoaded only at the end.
    ''' </summary>
    Private Sub frmPrinting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ComboBoxPrinters.Items.Clear()
        Dim printerIndex = 0
        ' The Tag holds the index of the saved printer, with -1 meaning it was not found among the
        ' installed printers.
        Me.ComboBoxPrinters.Tag = -1
        Me.ComboBoxPrinters.Items.Clear()
        Dim DefaultPrinter As String = ""

        ' Find a PDF printer.
        For Each _printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            ' The loop keeps the last match, not the first. If two installed names both contain
            ' PDF and MICROSOFT, the one listed later becomes the default.
            If _printer.ToUpper().Contains("PDF") AndAlso _printer.ToUpper().Contains("MICROSOFT") Then
                DefaultPrinter = _printer
            End If
        Next
        ' Falls back to any name containing PDF. If no such printer exists, the default stays
        ' empty and is passed as the settings fallback.
        If DefaultPrinter = "" Then
            For Each _printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                If _printer.ToUpper().Contains("PDF") Then
                    DefaultPrinter = _printer
                End If
            Next
        End If

        ' A saved name that is no longer installed leaves the Tag at -1, so the first printer is
        ' selected instead.
        Dim savedPrinter As String = modDeclares.SettingsFile.GetString(Origin, "Printer", DefaultPrinter)
        For Each _printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            Me.ComboBoxPrinters.Items.Add(_printer)
            If savedPrinter = _printer Then
                Me.ComboBoxPrinters.Tag = printerIndex
            End If
            printerIndex = printerIndex + 1
        Next
        ' With no printers installed, nothing is selected and the combo text stays empty. The
        ' click handlers then leave the document's own printer setting alone.
        If Me.ComboBoxPrinters.Items.Count > 0 Then
            If CInt(Me.ComboBoxPrinters.Tag) <> -1 Then
                Me.ComboBoxPrinters.SelectedIndex = CInt(Me.ComboBoxPrinters.Tag)
            Else
                Me.ComboBoxPrinters.SelectedIndex = 0
            End If
        End If


        ' Index 0 gives one 1D code per setting with enter and exit codes. Index 1 adds batch mode
        ' and one joined 2D code. Any other index, including the default 2, gives just the joined
        ' 2D code.
        Me.ComboBoxBarcodeType.SelectedIndex = modDeclares.SettingsFile.GetInteger(Origin, "BarcodeType", 2)
        Me.ComboBoxGap.SelectedIndex = modDeclares.SettingsFile.GetInteger(Origin, "GapBetweenCodes", 0)
        ' Booleans are stored as "Yes"/"No". Any other stored text reads as unchecked.
        Me.CheckBoxIncludeFacdef.Checked = modDeclares.SettingsFile.GetString(Origin, "IncludeFacdef", "Yes") = "Yes"
        Me.CheckBoxPrintListOnLastpage.Checked = modDeclares.SettingsFile.GetString(Origin, "PrintListOnLastpage", "No") = "Yes"
        Me.CheckBoxShowText.Checked = modDeclares.SettingsFile.GetString(Origin, "ShowBarcodeText", "Yes") = "Yes"
        Me.TextBoxPrintTitle.Text = modDeclares.SettingsFile.GetString(Origin, "PrintTitleText", "")
        Me.TextBoxSubTitle.Text = modDeclares.SettingsFile.GetString(Origin, "PrintSubTitleText", "")


        ' Places each control inside the picture box drawn behind it.
        SetLabelLocationAndSize(LabelPreview, PictureBoxPreview)
        SetLabelLocationAndSize(LabelPrint, PictureBoxPrint)
        SetComboLocationAndSize(ComboBoxBarcodeType, PictureBoxBarcodeType)
        SetComboLocationAndSize(ComboBoxGap, PictureBoxGap)
        SetComboLocationAndSize(ComboBoxPrinters, PictureBoxPrinters)

        SetTextLocationAndSize(TextBoxPrintTitle, PictureBoxPrintTitle)
        SetTextLocationAndSize(TextBoxSubTitle, PictureBoxSubTitle)

        ' Set last, so the SelectedIndex and Text assignments above raise their change events
        ' while the guard still blocks writes.
        isLoaded = True

    End Sub


    ''' <summary>
    ''' Saves the barcode type as soon as it changes, so the next print reads it without any other
    ''' save step.
    ''' </summary>
    Private Sub ComboBoxBarcodeType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBarcodeType.SelectedIndexChanged
        If isLoaded = True Then
            modDeclares.SettingsFile.WriteInteger(Origin, "BarcodeType", Me.ComboBoxBarcodeType.SelectedIndex)
            Me.ButtonDummy.Focus()
        End If
    End Sub


    ''' <summary>
    ''' The saved index is read back by PrintPageHandler to choose the gap factor, not taken from
    ''' the combo.
    ''' </summary>
    Private Sub ComboBoxGap_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxGap.SelectedIndexChanged
        If isLoaded = True Then
            modDeclares.SettingsFile.WriteInteger(Origin, "GapBetweenCodes", Me.ComboBoxGap.SelectedIndex)
            Me.ButtonDummy.Focus()
        End If
    End Sub


    Private Sub CheckBoxIncludeFacdef_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIncludeFacdef.CheckedChanged

        If isLoaded = True Then
            modDeclares.SettingsFile.WriteString(Origin, "IncludeFacdef", If(Me.CheckBoxIncludeFacdef.Checked, "Yes", "No"))
        End If
    End Sub

    Private Sub CheckBoxPrintListOnLastpage_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPrintListOnLastpage.CheckedChanged

        If isLoaded = True Then
            modDeclares.SettingsFile.WriteString(Origin, "PrintListOnLastpage", If(Me.CheckBoxPrintListOnLastpage.Checked, "Yes", "No"))
        End If
    End Sub

    Private Sub CheckBoxShowText_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxShowText.CheckedChanged

        If isLoaded = True Then
            modDeclares.SettingsFile.WriteString(Origin, "ShowBarcodeText", If(Me.CheckBoxShowText.Checked, "Yes", "No"))
        End If
    End Sub

    ''' <summary>
    ''' Writes on every keystroke. PrintHeaderAndFooter reads the title back from the settings file,
    ''' not from the text box.
    ''' </summary>
    Private Sub TextBoxPrintTitle_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPrintTitle.TextChanged
        If isLoaded = True Then
            modDeclares.SettingsFile.WriteString(Origin, "PrintTitleText", Me.TextBoxPrintTitle.Text)
        End If
    End Sub

    Private Sub TextBoxSubTitle_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSubTitle.TextChanged
        If isLoaded = True Then
            modDeclares.SettingsFile.WriteString(Origin, "PrintSubTitleText", Me.TextBoxSubTitle.Text)
        End If
    End Sub


    ''' <summary>
    ''' Owner-draws the items of all three combos. A selected item gets a dark blue fill with white
    ''' text, and any other item a white fill with blue text. An index of -1 means there is no item
    ''' to draw and is skipped.
    ''' </summary>
    Private Sub ComboBoxBarcodeType_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBoxBarcodeType.DrawItem, ComboBoxPrinters.DrawItem, ComboBoxGap.DrawItem
        If e.Index >= 0 Then
            Dim combo As ComboBox = DirectCast(sender, ComboBox)
            Dim brsh As Brush = New SolidBrush(Color.FromArgb(32, 54, 100))

            ' Draw the background of the item.
            If (e.State And DrawItemState.Selected) <> 0 Then
                ' Item is selected
                e.Graphics.FillRectangle(brsh, e.Bounds)
                e.Graphics.DrawString(combo.Items(e.Index).ToString(), e.Font, Brushes.White, e.Bounds, StringFormat.GenericDefault)
            Else
                ' Not selected 
                e.Graphics.FillRectangle(Brushes.White, e.Bounds)
                e.Graphics.DrawString(combo.Items(e.Index).ToString(), e.Font, brsh, e.Bounds, StringFormat.GenericDefault)
            End If
            ' The brush is made per drawn item, so it is released here each time.
            brsh.Dispose()
        End If
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonPreview_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Prepares a value for a double-quoted batch argument. Each % is doubled so cmd does not treat
    ''' it as a variable, and each quote is doubled. For example A%B"C becomes A%%B""C. Nothing
    ''' comes back unchanged.
    ''' </summary>
    Private Shared Function EscapeBatchValue(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("%", "%%").Replace("""", """""")
    End Function

    ''' <summary>
    ''' Builds two lists: codes to render, and caption rows for the list page. It then renders each
    ''' code to an image with zint through a temporary batch file. Items added to both lists are the
    ''' same objects, so an image set here is visible through both.
    ''' </summary>
    Public Sub FillBarcodeList()
        Dim newlistBarcode As New List(Of clsBarcodeList)
        Dim newlistText As New List(Of clsBarcodeList)
        newlistBarcode.Clear()
        newlistText.Clear()
        ' Modes 0 and 1 start with the Enter Setup code. With the option checked, Enter Setup is
        ' added here and again below, so it both precedes and follows Factory default.
        If Me.ComboBoxBarcodeType.SelectedIndex = 0 Or Me.ComboBoxBarcodeType.SelectedIndex = 1 Then

            If Me.CheckBoxIncludeFacdef.Checked = True Then
                Dim BarcodeSetup As New clsBarcodeList

                BarcodeSetup.Command = "@SETUPE1"
                BarcodeSetup.Title = "Enter Setup"
                BarcodeSetup.BarcodeType = "1D"
                newlistBarcode.Add(BarcodeSetup)
                newlistText.Add(BarcodeSetup)

            End If

            ' Appends Factory default right after the Enter Setup added just above.
            If Me.CheckBoxIncludeFacdef.Checked = True Then
                Dim BarcodeFacdef As New clsBarcodeList

                BarcodeFacdef.Command = "@FACDEF"
                BarcodeFacdef.Title = "Factory default"
                BarcodeFacdef.BarcodeType = "1D"
                newlistBarcode.Add(BarcodeFacdef)
                newlistText.Add(BarcodeFacdef)
            End If
        Else
            ' In the 2D modes, Factory default is its own DataMatrix code and no Enter Setup is
            ' added.
            If Me.CheckBoxIncludeFacdef.Checked = True Then
                Dim BarcodeFacdef As New clsBarcodeList

                BarcodeFacdef.Command = "@FACDEF"
                BarcodeFacdef.Title = "Factory default"
                BarcodeFacdef.BarcodeType = "2D"
                newlistBarcode.Add(BarcodeFacdef)
                newlistText.Add(BarcodeFacdef)
            End If


        End If

        If Me.ComboBoxBarcodeType.SelectedIndex = 0 Or Me.ComboBoxBarcodeType.SelectedIndex = 1 Then
            Dim BarcodeSetup As New clsBarcodeList
            BarcodeSetup.Command = "@SETUPE1"
            BarcodeSetup.Title = "Enter Setup"
            BarcodeSetup.BarcodeType = "1D"
            newlistBarcode.Add(BarcodeSetup)
            newlistText.Add(BarcodeSetup)

        End If

        ' Batch programming is added only in mode 1, after Enter Setup.
        If Me.ComboBoxBarcodeType.SelectedIndex = 1 Then
            Dim BarcodeSetup As New clsBarcodeList
            BarcodeSetup.Command = "@BATCHS"
            BarcodeSetup.Title = "Batch programming"
            BarcodeSetup.BarcodeType = "1D"
            newlistBarcode.Add(BarcodeSetup)
            newlistText.Add(BarcodeSetup)

        End If


        ' Print Settings 1D
        If Me.ComboBoxBarcodeType.SelectedIndex = 0 Then

            ' One CODE128 per setting, with "@" placed before the trimmed command. For example "
            ' ABC1 " becomes "@ABC1".
            For Each lstsetting In OrilstBarcodes
                Dim idSetting As New clsBarcodeList
                idSetting.Command = "@" & lstsetting.Command.Trim()
                idSetting.Title = lstsetting.Title
                idSetting.BarcodeType = "1D"
                newlistBarcode.Add(idSetting)
                newlistText.Add(idSetting)

            Next
        Else
            ' All commands go into one string after a single "@", each followed by ";". For
            ' example A1 and B2 become "@A1;B2;". Commands are not trimmed here, and the text rows
            ' keep the bare commands.
            Dim joinedCommands As String = "@"
            For Each lstsetting In OrilstBarcodes
                Dim idSetting As New clsBarcodeList
                joinedCommands = joinedCommands & lstsetting.Command & ";"
                idSetting.Command = lstsetting.Command
                idSetting.Title = lstsetting.Title
                newlistText.Add(idSetting)

            Next
            ' The joined code goes only into the barcode list. The text list already holds one row
            ' per setting.
            Dim JoinedSetting As New clsBarcodeList
            JoinedSetting.Command = joinedCommands
            JoinedSetting.Title = "Setup barcode"
            JoinedSetting.BarcodeType = "2D"

            newlistBarcode.Add(JoinedSetting)


        End If


        ' Only mode 0 ends with the Exit Setup code.
        If Me.ComboBoxBarcodeType.SelectedIndex = 0 Then
            Dim BarcodeSetup As New clsBarcodeList
            BarcodeSetup.Command = "@SETUPE0"
            BarcodeSetup.Title = "Exit Setup"
            BarcodeSetup.BarcodeType = "1D"
            newlistBarcode.Add(BarcodeSetup)
            newlistText.Add(BarcodeSetup)
        End If

        For Each itmbarc In newlistBarcode

            ' Old files are deleted first, so the existence check below can only find this item's
            ' image. Without this, a failed zint run would reuse the previous barcode.
            If IO.File.Exists(modDeclares.BatchFileName) Then IO.File.Delete(modDeclares.BatchFileName)
            If IO.File.Exists(modDeclares.ImageFileName) Then IO.File.Delete(modDeclares.ImageFileName)

            Using Streamwriter As New StreamWriter(File.Open(modDeclares.BatchFileName, FileMode.Create))

                Streamwriter.WriteLine("@Echo off")
                ' Changes to the temp folder before zint runs.
                Streamwriter.WriteLine("cd """ & modDeclares.ApplicationTempPath & """")
                If itmbarc.BarcodeType = "1D" Then
                    ' CODE128 without human-readable text, with quiet zones, scaled to a 0.423333
                    ' mm module at 600 dpi. zint's console output goes to ErrorOutputFileName.
                    Streamwriter.WriteLine("zint -b CODE128 -d """ & EscapeBatchValue(itmbarc.Command) & """ -o """ & modDeclares.ImageFileName & """  --init --notext --quietzones --scalexdimdp=0.423333mm,600dpi -w 1  > """ & modDeclares.ErrorOutputFileName & """")
                Else
                    ' Square DataMatrix with quiet zones, scaled to a 0.846667 mm module at 600
                    ' dpi.
                    Streamwriter.WriteLine("zint -b DATAMATRIX -d""" & EscapeBatchValue(itmbarc.Command) & """ -o """ & modDeclares.ImageFileName & """ --init --quietzones --scalexdimdp=0.846667mm,600dpi --square > """ & modDeclares.ErrorOutputFileName & """")
                End If

                Streamwriter.Flush()
                Streamwriter.Close()
            End Using

            ' The existence check comes straight after this call, so an image is only used if it
            ' is on disk when ShellCommand returns.
            ShellCommand("/c """ & modDeclares.BatchFileName & """", False)

            If IO.File.Exists(modDeclares.ImageFileName) Then
                Dim w As Double = 0
                ' A 1D code gets a fixed height of 2 and a width from Get1DWidth. Both are later
                ' passed to cm() to get drawing sizes.
                If itmbarc.BarcodeType = "1D" Then
                    w = modDeclares.Get1DWidth(itmbarc.Command)
                    itmbarc.BarcodeHeight = 2

                    itmbarc.BarcodeWidth = w
                    itmbarc.Barcode = modDeclares.SafeImageFromFile(modDeclares.ImageFileName)
                Else
                    ' A DataMatrix is square, so its width from Get2DWidth is also used as its
                    ' height.
                    w = modDeclares.Get2DWidth(itmbarc.Command)
                    itmbarc.Barcode = modDeclares.SafeImageFromFile(modDeclares.ImageFileName)
                    itmbarc.BarcodeWidth = w
                    itmbarc.BarcodeHeight = w


                End If


            Else
                ' A code that failed to render keeps its place in the list with no image and zero
                ' height. PrintBarcode then prints only its caption.
                itmbarc.Barcode = Nothing
                itmbarc.BarcodeHeight = 0

            End If



        Next


        ActlstBarcodes = newlistBarcode.ToList()
        ActlstTexts = newlistText.ToList()

    End Sub
    ''' <summary>
    ''' Called once per page. It lays out margins, spacing and colour, draws the header, then
    ''' consumes items until the next one would cross the bottom margin. It sets HasMorePages while
    ''' any items remain.
    ''' </summary>
    Public Sub PrintPageHandler(sender As Object, e As PrintPageEventArgs)

        rtPrintableArea = e.PageSettings.PrintableArea
        If rtPrintableArea.IsEmpty Then rtPrintableArea = e.PageBounds ' Mono leaves PrintableArea empty (0,0,0,0); lay out on the whole page.
        Dim _leftPageMargin As Single = rtPrintableArea.Left
        Dim _topPageMargin As Single = rtPrintableArea.Top
        ' The title box sits just above TopMargin, so the top margin is larger than the bottom
        ' one. Both are shifted by the printable-area offset.
        TopMargin = CInt(cm(8, e, "Y") + _topPageMargin)
        BottomMargin = CInt(cm(4, e, "Y") - _topPageMargin)
        TextHeight = e.Graphics.MeasureString("This is a test", LabelPrint.Font).Height
        LeftMargin = CInt(cm(2, e, "X") + _leftPageMargin)
        RightMargin = CInt(cm(2, e, "X") - _leftPageMargin)

        ' The saved gap index sets the spacing: 0 gives 2, 1 gives 4, 2 gives 6. Any other value
        ' also gives 2.
        Dim GapFactor As Integer = 2
        If modDeclares.SettingsFile.GetInteger(Origin, "GapBetweenCodes", 0) = 1 Then
            GapFactor = 4
        ElseIf modDeclares.SettingsFile.GetInteger(Origin, "GapBetweenCodes", 0) = 2 Then
            GapFactor = 6
        End If
        SpaceBetweenCodes = cm(GapFactor, e, "Y")

        ' Create the margins rectangle.
        MarginsRectangle = New Rectangle(LeftMargin, TopMargin, rtPrintableArea.Width - RightMargin - LeftMargin, rtPrintableArea.Height - BottomMargin - TopMargin)

        ' Calculate the center horizontal position.
        HorizontalCenterPosition = (MarginsRectangle.Right - MarginsRectangle.Left) / 2 + LeftMargin

        ' The text colour is stored as a Win32 colour in the "Settings" section. When it is
        ' absent, the colour defaults to the form's background colour, the dark blue the Settings
        ' page shows and resets to.
        PrintTextColor = New SolidBrush(ColorTranslator.FromWin32((SettingsFile.GetInteger("Settings", "TextColor", ColorTranslator.ToWin32(Me.BackColor)))))

        ' Print the current page.

        Dim PrintNextCode As Boolean = True

        ' Waar begin je met printen
        currentPrintPosition = MarginsRectangle.Top + cm(1, e, "Y")

        ' The text-list pages come only after every barcode has been printed, and only with the
        ' option on. When the option is off, the click handlers have already cleared ActlstTexts.
        If ActlstBarcodes.Count = 0 And PrintListOnLastpage = True Then
            If ActlstTexts.Count > 0 Then
                ' False selects the fixed "Settings" title instead of the saved title and
                ' subtitle.
                PrintHeaderAndFooter(e, False)
                ActualPage += 1
            End If
            ' At least one row is printed on each page. The next row must fit its text height plus
            ' the gap, although each row takes up two text heights.
            While (ActlstTexts.Count > 0 And PrintNextCode = True)
                PrintSettingsText(e)
                ActlstTexts.RemoveAt(0)
                If ActlstTexts.Count > 0 Then
                    If currentPrintPosition + TextHeight + SpaceBetweenCodes > MarginsRectangle.Bottom Then
                        PrintNextCode = False
                    End If
                End If

            End While
        Else
            If ActlstBarcodes.Count > 0 Then
                PrintHeaderAndFooter(e, True)
                ActualPage += 1
            End If

            ' The first barcode on a page is always drawn, even if it is taller than the page. A
            ' following one must fit its height, the caption height and the gap, and the caption
            ' height counts even when captions are hidden.
            While (ActlstBarcodes.Count > 0 And PrintNextCode = True)
                Dim bc As clsBarcodeList
                PrintBarcode(e)
                ActlstBarcodes.RemoveAt(0)
                If ActlstBarcodes.Count > 0 Then
                    bc = ActlstBarcodes(0)
                    If currentPrintPosition + cm(bc.BarcodeHeight, e, "Y") + TextHeight + SpaceBetweenCodes > MarginsRectangle.Bottom Then
                        PrintNextCode = False
                    End If
                End If

            End While
        End If


        ' Check if we have more pages to print.
        If ActlstBarcodes.Count > 0 Or ActlstTexts.Count > 0 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        PrintTextColor.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the printable area with the logo or the built-in background, then draws a framed title
    ''' box holding the title, subtitle and page number.
    ''' </summary>
    Public Sub PrintHeaderAndFooter(e As PrintPageEventArgs, isBarcode As Boolean)


        ' The logo path is read from the "Printing" section and shared by all origins.
        Dim PrintLogoPath As String = modDeclares.SettingsFile.GetString("Printing", "LogoPath", "")

        If PrintLogoPath <> "" And File.Exists(PrintLogoPath) Then
            Try
                ' The loaded image is disposed once drawn, so the file is read again for each
                ' page.
                Using PrintLogo As Image = modDeclares.SafeImageFromFile(PrintLogoPath)
                    e.Graphics.DrawImage(PrintLogo, CInt(rtPrintableArea.Left), CInt(rtPrintableArea.Top), CInt(rtPrintableArea.Width), CInt(rtPrintableArea.Height))
                End Using
            Catch ' No longer a readable image: the built-in background, as the Settings page then shows.
                e.Graphics.DrawImage(My.Resources.DocumentBackGround, CInt(rtPrintableArea.Left), CInt(rtPrintableArea.Top), CInt(rtPrintableArea.Width), CInt(rtPrintableArea.Height))
            End Try
        Else
            e.Graphics.DrawImage(My.Resources.DocumentBackGround, CInt(rtPrintableArea.Left), CInt(rtPrintableArea.Top), CInt(rtPrintableArea.Width), CInt(rtPrintableArea.Height))

        End If


        ' The box starts 2 units above TopMargin and is 1.8 tall, so it ends 0.2 above the content
        ' area. It spans the full content width.
        Dim TitleAreaRectangle As New RectangleF(MarginsRectangle.Left, TopMargin - cm(2, e, "Y"), MarginsRectangle.Right - MarginsRectangle.Left, cm(1.8, e, "Y"))

        Dim stringFormat As New StringFormat()
        stringFormat.Alignment = StringAlignment.Center
        stringFormat.LineAlignment = StringAlignment.Center
        ' Right-aligned with trailing spaces measured, so the two spaces added to the subtitle
        ' keep it off the right border.
        Dim stringFormatRight As New StringFormat()
        stringFormatRight.Alignment = StringAlignment.Far
        stringFormatRight.LineAlignment = StringAlignment.Center
        stringFormatRight.FormatFlags = StringFormatFlags.MeasureTrailingSpaces

        Dim stringFormatLeft As New StringFormat()
        stringFormatLeft.Alignment = StringAlignment.Near
        stringFormatLeft.LineAlignment = StringAlignment.Center


        If isBarcode = True Then

            e.Graphics.DrawString(modDeclares.SettingsFile.GetString(Origin, "PrintTitleText", ""), LabelFontRef.Font, PrintTextColor, TitleAreaRectangle, stringFormat)

            e.Graphics.DrawString(modDeclares.SettingsFile.GetString(Origin, "PrintSubTitleText", "") & "  ", LabelPrint.Font, PrintTextColor, TitleAreaRectangle, stringFormatRight)
        Else

            e.Graphics.DrawString("Settings", LabelFontRef.Font, PrintTextColor, TitleAreaRectangle, stringFormat)

        End If


        ' The leading spaces keep the page label off the left border. ActualPage is incremented
        ' only after the header is drawn.
        e.Graphics.DrawString("  Page : " & ActualPage, LabelPrint.Font, PrintTextColor, TitleAreaRectangle, stringFormatLeft)

        Using TitlePen As New Pen(PrintTextColor)
            e.Graphics.DrawRectangle(TitlePen, Rectangle.Round(TitleAreaRectangle))
        End Using

    End Sub

    ''' <summary>
    ''' Draws ActlstBarcodes(0) at the cursor, centred horizontally, and moves the cursor down. The
    ''' caller removes the item afterwards.
    ''' </summary>
    Public Sub PrintBarcode(e As PrintPageEventArgs)

        Dim bc As clsBarcodeList = ActlstBarcodes(0)

        Dim BarWidth As Integer = cm(bc.BarcodeWidth, e, "X")
        Dim BarHeight As Integer = cm(bc.BarcodeHeight, e, "Y")
        ' For example, a centre of 400 and a width of 200 give a left edge of 300.
        Dim CenterBarcodePosX As Integer = CInt(HorizontalCenterPosition - (BarWidth / 2))
        Dim CenterBarcodePosY As Integer = currentPrintPosition
        Dim bcrect As New Rectangle(CenterBarcodePosX, CenterBarcodePosY, BarWidth, BarHeight)
        ' Draw the barcode. One that zint could not make has no image and no height; its caption
        ' still shows.

        If bc.Barcode IsNot Nothing Then e.Graphics.DrawImage(bc.Barcode, CenterBarcodePosX, CenterBarcodePosY, BarWidth, BarHeight)


        If Me.CheckBoxShowText.Checked = True Then
            ' The caption box is 20 units wide, centred on the barcode, directly below it, and one
            ' text line tall. The text is the running number, °, and the title, for example "3°
            ' Enter Setup".
            Dim _bcNameRectangle As New RectangleF(HorizontalCenterPosition - cm(10, e, "X"), CenterBarcodePosY + BarHeight, cm(20, e, "X"), CInt(TextHeight))
            Dim stringFormat As New StringFormat()
            stringFormat.Alignment = StringAlignment.Center
            stringFormat.LineAlignment = StringAlignment.Center
            e.Graphics.DrawString(ActualBarcode & "°" & " " & bc.Title, LabelPrint.Font, PrintTextColor, _bcNameRectangle, stringFormat)
            currentPrintPosition = currentPrintPosition + BarHeight + SpaceBetweenCodes + TextHeight
        Else
            currentPrintPosition = currentPrintPosition + BarHeight + SpaceBetweenCodes
        End If
        ' The number counts every barcode printed in the run across pages, including ones without
        ' an image.
        ActualBarcode += 1
    End Sub


    ''' <summary>
    ''' Draws ActlstTexts(0) as two columns at the cursor: the command from 1 unit in, 8 wide, and
    ''' the title from 9.5 units in, 17 wide. Each is two text lines tall.
    ''' </summary>
    Public Sub PrintSettingsText(e As PrintPageEventArgs)

        Dim bc As clsBarcodeList = ActlstTexts(0)
        Dim CenterBarcodePosY As Single = currentPrintPosition

        Dim CommandRectangle As New RectangleF(MarginsRectangle.Left + cm(1, e, "X"), CenterBarcodePosY, cm(8, e, "X"), TextHeight * 2)
        Dim TitleRectangle As New RectangleF(MarginsRectangle.Left + cm(9.5, e, "X"), CenterBarcodePosY, cm(17, e, "X"), TextHeight * 2)
        Dim stringFormat As New StringFormat()
        stringFormat.Alignment = StringAlignment.Near
        stringFormat.LineAlignment = StringAlignment.Center

        ' A leading "@" is dropped, so "@FACDEF" shows as "FACDEF : ". Rows from the 2D modes hold
        ' bare commands and show as they are.
        e.Graphics.DrawString(If(bc.Command.StartsWith("@"), Mid(bc.Command, 2), bc.Command) & " : ", LabelPrint.Font, PrintTextColor, CommandRectangle, stringFormat)
        e.Graphics.DrawString(bc.Title, LabelPrint.Font, PrintTextColor, TitleRectangle, stringFormat)


        ' Advances by two text lines to match the row height.
        currentPrintPosition = currentPrintPosition + TextHeight + TextHeight


    End Sub



    ''' <summary>
    ''' The printer is saved by name. Load matches it against the installed names.
    ''' </summary>
    Private Sub ComboBoxPrinters_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPrinters.SelectedIndexChanged
        If isLoaded = True Then
            modDeclares.SettingsFile.WriteString(Origin, "Printer", Me.ComboBoxPrinters.Text)
            Me.ButtonDummy.Focus()
        End If
    End Sub

    Private Sub PanelBack_Paint(sender As Object, e As PaintEventArgs) Handles PanelBack.Paint

    End Sub

    ''' <summary>
    ''' Makes the hovered label bold, building the new font from the current one to keep its name
    ''' and size.
    ''' </summary>
    Private Sub LabelButton_MouseHover(sender As Object, e As EventArgs) Handles LabelPrint.MouseHover, LabelPreview.MouseHover
        Dim lbl As Label = DirectCast(sender, Label)
        Dim oldFont As Font = lbl.Font
        lbl.Font = New Font(lbl.Font.Name, lbl.Font.Size, FontStyle.Bold) ' Keep the original font size
        ' The label starts with the form's font, which stays; the fonts made here are its own.
        If oldFont IsNot Me.Font Then oldFont.Dispose()
    End Sub

    ''' <summary>
    ''' Restores a regular font on leave, with the same font release as on hover.
    ''' </summary>
    Private Sub LabelButton_MouseLeave(sender As Object, e As EventArgs) Handles LabelPrint.MouseLeave, LabelPreview.MouseLeave
        Dim lbl As Label = DirectCast(sender, Label)
        Dim oldFont As Font = lbl.Font
        lbl.Font = New Font(lbl.Font.Name, lbl.Font.Size, FontStyle.Regular) ' Keep the original font size
        If oldFont IsNot Me.Font Then oldFont.Dispose()
    End Sub

    ''' <summary>
    ''' Prints straight to the selected printer. An unknown name leaves the document's default
    ''' printer. The lists and counters must be ready before Print, because the page handler
    ''' consumes them.
    ''' </summary>
    Private Sub LabelPrint_Click(sender As Object, e As EventArgs) Handles LabelPrint.Click, PictureBoxPrint.Click
        Dim SelectedPrinter As String = Me.ComboBoxPrinters.Text
        Dim PrntDoc As New System.Drawing.Printing.PrintDocument()
        If PrinterSettings.InstalledPrinters.Cast(Of String).Contains(SelectedPrinter) Then
            PrntDoc.PrinterSettings.PrinterName = SelectedPrinter
        End If

        AddHandler PrntDoc.PrintPage, AddressOf PrintPageHandler

        PrintListOnLastpage = Me.CheckBoxPrintListOnLastpage.Checked
        FillBarcodeList()
        If Not PrintListOnLastpage Then
            ' With the option off, the text list must be empty, or the handler would print the
            ' settings list and keep requesting pages.
            ActlstTexts.Clear()
        End If
        ActualPage = 1
        ActualBarcode = 1
        PrntDoc.Print()
        ' The form closes after Print returns.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Opens a maximised preview. Because the preview renders the document and its print button
    ''' renders it again, BeginPrint restores the lists before each run.
    ''' </summary>
    Private Sub LabelPreview_Click(sender As Object, e As EventArgs) Handles LabelPreview.Click, PictureBoxPreview.Click

        Dim SelectedPrinter As String = Me.ComboBoxPrinters.Text
        Dim PrntDoc As New System.Drawing.Printing.PrintDocument()
        If PrinterSettings.InstalledPrinters.Cast(Of String).Contains(SelectedPrinter) Then
            PrntDoc.PrinterSettings.PrinterName = SelectedPrinter
        End If

        PrintListOnLastpage = Me.CheckBoxPrintListOnLastpage.Checked
        AddHandler PrntDoc.PrintPage, AddressOf PrintPageHandler

        FillBarcodeList()


        previewDialog.Document = PrntDoc
        pageWidth = PrntDoc.DefaultPageSettings.PaperSize.Width

        previewDialog.WindowState = FormWindowState.Maximized
        ' Fixed 100% zoom. AutoZoom is turned off so the mouse-wheel handler controls zoom.
        previewDialog.PrintPreviewControl.Zoom = 1
        previewDialog.PrintPreviewControl.AutoZoom = False


        ' The dialog is reused, so removing the handler first stops repeated previews from
        ' stacking wheel handlers.
        RemoveHandler previewDialog.MouseWheel, AddressOf PrintPreviewControl_MouseWheel
        AddHandler previewDialog.MouseWheel, AddressOf PrintPreviewControl_MouseWheel

        If Not PrintListOnLastpage Then
            ActlstTexts.Clear()
        End If

        ' Each run of the document consumes the lists: the preview's rendering, then the print
        ' button of the preview window. Every run starts again from these.
        Dim PreviewBarcodes = ActlstBarcodes.ToList(), PreviewTexts = ActlstTexts.ToList()
        ' Each run gets fresh copies of the snapshots, so the snapshots themselves are never
        ' consumed. The copies still point to the same item objects.
        AddHandler PrntDoc.BeginPrint, Sub()
                                           ActlstBarcodes = PreviewBarcodes.ToList()
                                           ActlstTexts = PreviewTexts.ToList()
                                           ActualPage = 1
                                           ActualBarcode = 1
                                       End Sub

        ' Reset here too, before the dialog's first render.
        ActualPage = 1
        ActualBarcode = 1

        previewDialog.ShowDialog()

    End Sub


    ''' <summary>
    ''' Ctrl with the wheel zooms in steps of 0.25, and zoom out only happens above 1, so zoom stays
    ''' at 1 or more. Without Ctrl the wheel moves the start page, stopping at 0 going up.
    ''' </summary>
    Private Sub PrintPreviewControl_MouseWheel(sender As Object, e As MouseEventArgs)
        ' Needs exactly Ctrl; Ctrl with another modifier falls through to page scrolling.
        If Control.ModifierKeys = Keys.Control Then
            ' If Control is pressed, handle zoom functionality
            If e.Delta > 0 Then
                previewDialog.PrintPreviewControl.Zoom += 0.25
            ElseIf previewDialog.PrintPreviewControl.Zoom > 1 Then
                previewDialog.PrintPreviewControl.Zoom -= 0.25

            End If
        Else
            ' Handle scrolling through pages
            If e.Delta > 0 Then
                If previewDialog.PrintPreviewControl.StartPage > 0 Then
                    previewDialog.PrintPreviewControl.StartPage -= 1
                End If
            Else
                ' No upper limit is checked on the start page here.
                previewDialog.PrintPreviewControl.StartPage += 1
            End If
        End If

    End Sub

    Private Sub ButtonClose_Click_1(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fits the control inside its picture box: 6 px shorter, centred vertically, and inset 16 px
    ''' on each side. For example, a box at (10,20) sized 200×40 gives a 168×34 control at (26,23).
    ''' </summary>
    Public Sub SetLabelLocationAndSize(lbl As Label, pic As PictureBox)


        Dim PictureMargin As Integer = 16
        lbl.Height = pic.Height - 6
        Dim yPos = CInt(pic.Height / 2 - lbl.Height / 2)
        lbl.Width = pic.Width - (PictureMargin * 2)
        lbl.Location = New Point(pic.Location.X + PictureMargin, pic.Location.Y + yPos)

    End Sub

    ''' <summary>
    ''' Same placement as the label helper, for text boxes.
    ''' </summary>
    Public Sub SetTextLocationAndSize(txt As TextBox, pic As PictureBox)


        Dim PictureMargin As Integer = 16
        txt.Height = pic.Height - 6
        Dim yPos = CInt(pic.Height / 2 - txt.Height / 2)
        txt.Width = pic.Width - (PictureMargin * 2)
        txt.Location = New Point(pic.Location.X + PictureMargin, pic.Location.Y + yPos)


    End Sub

    ''' <summary>
    ''' Same placement for combos. The vertical offset uses the height the combo actually has after
    ''' the assignment.
    ''' </summary>
    Public Sub SetComboLocationAndSize(cmb As ComboBox, pic As PictureBox)


        Dim PictureMargin As Integer = 16
        cmb.Height = pic.Height - 6
        Dim yPos = CInt(pic.Height / 2 - cmb.Height / 2)
        cmb.Width = pic.Width - (PictureMargin * 2)
        cmb.Location = New Point(pic.Location.X + PictureMargin, pic.Location.Y + yPos)

    End Sub
End Class
