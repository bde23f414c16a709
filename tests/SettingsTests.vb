''' <summary>The settings file and the Settings page.</summary>
Public Class SettingsTests
    ''' <summary>
    ''' Each test instance gets a new random folder, which is not created here, so each test starts
    ''' from a missing file and the first write has to create it.
    ''' </summary>
    Private ReadOnly IniPath As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName(), "Settings.ini")
    Private ReadOnly Ini As New ClsIniFile(IniPath)

    <Fact>
    Public Sub MissingFileSectionOrKeyGivesTheDefault()
        Assert.Equal("dflt", Ini.GetString("Printing", "LogoPath", "dflt"))
        Ini.WriteString("Printing", "LogoPath", "a.png")
        ' Section and key must both match, and the lowercase lookup below shows that the match
        ' ignores case.
        Assert.Equal("dflt", Ini.GetString("Settings", "LogoPath", "dflt"))
        Assert.Equal(7, Ini.GetInteger("Printing", "TextColor", 7))
        Assert.Equal("a.png", Ini.GetString("printing", "logopath", "dflt"))
    End Sub

    <Fact>
    Public Sub NonNumberGivesTheIntegerDefault()
        ' A stored value that does not parse as a number gives the default, while a stored zero
        ' comes back as zero and is not taken for missing.
        Ini.WriteString("UseFul", "BarcodeType", "two")
        Assert.Equal(2, Ini.GetInteger("UseFul", "BarcodeType", 2))
        Ini.WriteInteger("UseFul", "BarcodeType", 0)
        Assert.Equal(0, Ini.GetInteger("UseFul", "BarcodeType", 2))
    End Sub

    <Fact>
    Public Sub SectionsKeepTheirOwnValuesAndWritingKeepsTheRest()
        Ini.WriteString("UseFul", "PrintTitleText", "Useful")
        Ini.WriteString("BasicSetup", "PrintTitleText", "Basic")
        Ini.WriteString("UseFul", "Printer", "PDF")
        ' Rewriting an existing key replaces it in place: the file below keeps PrintTitleText
        ' ahead of Printer, and the value with its "=" and spaces comes back whole.
        Ini.WriteString("UseFul", "PrintTitleText", "Useful = codes")

        Assert.Equal("Useful = codes", Ini.GetString("UseFul", "PrintTitleText", ""))
        Assert.Equal("Basic", Ini.GetString("BasicSetup", "PrintTitleText", ""))
        Assert.Equal("PDF", Ini.GetString("UseFul", "Printer", ""))
        Assert.Equal("", Ini.GetString("BasicSetup", "Printer", ""))
        ' Sections appear in the order they were first written, with no blank lines between them.
        Assert.Equal({"[UseFul]", "PrintTitleText=Useful = codes", "Printer=PDF", "[BasicSetup]", "PrintTitleText=Basic"}, IO.File.ReadAllLines(IniPath))
    End Sub

    <Fact>
    Public Sub AutoDetectIsKeptForTheNextPage()
        SettingsFile.WriteString("Settings", "AutoUSB", "Yes")
        Using frm As New frmSettings
            frm.Show()
            Assert.True(frm.CheckBoxAutoUSBdetect.Checked)
            ' Leaving the Using disposes the form, and by then the unchecked box must already be
            ' stored as "No".
            frm.CheckBoxAutoUSBdetect.Checked = False
        End Using
        Assert.Equal("No", SettingsFile.GetString("Settings", "AutoUSB", ""))
        Using frm As New frmSettings
            frm.Show()
            Assert.False(frm.CheckBoxAutoUSBdetect.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ChosenBackgroundIsKeptAndCtrlClickResetsIt()
        ' An odd size, so the chosen picture can be told apart from the reset one checked below.
        Dim png As String = TempPng(70, 99)
        SettingsFile.WriteString("Printing", "LogoPath", "")

        Using frm As New frmSettings
            frm.Show()
            ' The file dialog is answered as a user would: its file name typed, then Open.
            WhenShown(Of Form)(Sub(dlg)
                                   ' The dialog's fields sit inside nested containers, so the
                                   ' whole control tree is searched.
                                   Dim controls = AllControls(dlg)
                                   controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = png
                                   controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                               End Sub, "DialogForm")
            Click(frm.PictureBoxBackGround)
            Assert.Equal(New Size(70, 99), frm.PictureBoxBackGround.Image.Size)
        End Using
        Assert.Equal(png, SettingsFile.GetString("Printing", "LogoPath", ""))

        Using frm As New frmSettings
            frm.Show()
            Assert.Equal(New Size(70, 99), frm.PictureBoxBackGround.Image.Size)
            ' The Ctrl key goes to the window under the pointer.
            Cursor.Position = frm.PictureBoxBackGround.PointToScreen(New Point(10, 10))
            ' xdotool presses Ctrl through the X server so the key is really held while the click
            ' is handled, and the pumps let the key events arrive.
            Run("xdotool", "keydown ctrl")
            Pump(0.3)
            Click(frm.PictureBoxBackGround)
            Run("xdotool", "keyup ctrl")
            Pump(0.3)
            Assert.Equal(New Size(2476, 3500), frm.PictureBoxBackGround.Image.Size)
        End Using
        ' The default "x" shows that the key was written empty and not removed.
        Assert.Equal("", SettingsFile.GetString("Printing", "LogoPath", "x"))
    End Sub

    ''' <summary>
    ''' Builds a depth-first list of every descendant control, each parent before its children.
    ''' </summary>
    Private Function AllControls(parent As Control) As List(Of Control)
        Dim list As New List(Of Control)
        For Each c As Control In parent.Controls
            list.Add(c)
            list.AddRange(AllControls(c))
        Next
        Return list
    End Function
End Class
