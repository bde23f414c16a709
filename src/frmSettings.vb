''' <summary>
''' Lets the user pick a print logo, a print text colour and whether USB detection runs
''' automatically, and stores each choice in SettingsFile under the "Printing" or "Settings"
''' section. Load copies the stored values into the controls and only then sets isLoaded, so the
''' checkbox handler does not write back the value Load itself assigns. Ctrl-clicking the logo or
''' the colour panel restores the default instead of opening a dialog.
''' </summary>
Public Class frmSettings

    Private Sub PictureBoxBackGround_Click(sender As Object, e As EventArgs) Handles PictureBoxBackGround.Click

        If My.Computer.Keyboard.CtrlKeyDown Then
            PictureBoxBackGround.Image = My.Resources.DocumentBackGround
            ' An empty LogoPath is what Load reads as "use the built-in image".
            SettingsFile.WriteString("Printing", "LogoPath", "")

        Else
            Dim openFileDialog As New OpenFileDialog

            openFileDialog.Filter = "Png|*.png|JPEG|*.jpg"
            openFileDialog.Title = "Select new logo"

            If openFileDialog.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
                Try
                    ' The Bitmap is built first, so an unreadable file throws before the current
                    ' image is disposed or the path is stored, and the old logo stays.
                    Dim bp As Bitmap = New Bitmap(openFileDialog.FileName)
                    If Not IsNothing(PictureBoxBackGround.Image) Then PictureBoxBackGround.Image.Dispose()
                    PictureBoxBackGround.Image = bp
                    SettingsFile.WriteString("Printing", "LogoPath", openFileDialog.FileName)

                Catch
                    MsgBox("Not a valid image file.")
                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Stays False while Load fills the controls, so setting the checkbox there does not rewrite
    ''' the setting.
    ''' </summary>
    Dim isLoaded As Boolean = False
    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim LogoPath As String = SettingsFile.GetString("Printing", "LogoPath", "")

        If LogoPath <> "" And IO.File.Exists(LogoPath) Then
            Try
                PictureBoxBackGround.Image = Bitmap.FromFile(LogoPath)
            Catch ' No longer a readable image: the built-in one, as printing then uses.
                PictureBoxBackGround.Image = My.Resources.DocumentBackGround
            End Try
        Else
            PictureBoxBackGround.Image = My.Resources.DocumentBackGround
        End If

        ' The colour is kept as a Win32 integer, so pure red is stored as 255. With no stored
        ' value, the default is PanelInner's colour, the same colour the Ctrl-click reset uses.
        PanelPrintColorInner.BackColor = ColorTranslator.FromWin32(SettingsFile.GetInteger("Settings", "TextColor", ColorTranslator.ToWin32(PanelInner.BackColor)))
        ' A missing key gives a checked box. Any stored text other than exactly "Yes" unchecks it.
        CheckBoxAutoUSBdetect.Checked = SettingsFile.GetString("Settings", "AutoUSB", "Yes") = "Yes"
        isLoaded = True

    End Sub

    Private Sub ToolTipSettings_Popup(sender As Object, e As PopupEventArgs) Handles ToolTipSettings.Popup
        Dim toolTipFont As New Font("Segoe UI", 9)
        ' The measuring font matches the one Draw uses, so the text fits the box. The extra 9
        ' pixels of height leave room for the text, which is drawn 2 pixels in.
        Dim toolTipSize As Size = TextRenderer.MeasureText(ToolTipSettings.GetToolTip(e.AssociatedControl), toolTipFont)
        toolTipFont.Dispose()
        toolTipSize.Height += 9
        e.ToolTipSize = toolTipSize
    End Sub

    Private Sub ToolTipSettings_Draw(sender As Object, e As DrawToolTipEventArgs) Handles ToolTipSettings.Draw
        Dim brush As New SolidBrush(Color.FromArgb(32, 54, 100))
        Dim pen As New Pen(Color.FromArgb(32, 54, 100))
        Dim toolTipFont As New Font("Segoe UI", 9)

        e.Graphics.FillRectangle(Brushes.White, e.Bounds)
        ' One pixel is taken off the width and height because DrawRectangle draws one pixel past
        ' the given size, and the border must stay inside the bounds.
        e.Graphics.DrawRectangle(pen, New Rectangle(e.Bounds.X,
                                                                    e.Bounds.Y,
                                                                      e.Bounds.Width - 1,
                                                                      e.Bounds.Height - 1))
        e.Graphics.DrawString(e.ToolTipText, toolTipFont, brush, e.Bounds.X + 2, e.Bounds.Y + 2)
        brush.Dispose()
        pen.Dispose()
        toolTipFont.Dispose()
    End Sub

    Private Sub PanelPrintColorInner_Paint(sender As Object, e As PaintEventArgs) Handles PanelPrintColorInner.Paint

    End Sub

    Private Sub PanelPrintColorInner_Click(sender As Object, e As EventArgs) Handles PanelPrintColorInner.Click
        If My.Computer.Keyboard.CtrlKeyDown Then
            PanelPrintColorInner.BackColor = PanelInner.BackColor
            SettingsFile.WriteInteger("Settings", "TextColor", ColorTranslator.ToWin32(PanelInner.BackColor))
        Else
            Dim DesiredColor As New ColorDialog

            ' Cancelling leaves both the panel and the stored colour unchanged.
            If DesiredColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PanelPrintColorInner.BackColor = DesiredColor.Color
                SettingsFile.WriteInteger("Settings", "TextColor", ColorTranslator.ToWin32(DesiredColor.Color))
            End If
        End If

    End Sub

    Private Sub CheckBoxAutoUSBdetect_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoUSBdetect.CheckedChanged
        ' Writes "Yes" or "No", the strings Load compares against.
        If isLoaded Then SettingsFile.WriteString("Settings", "AutoUSB", If(CheckBoxAutoUSBdetect.Checked, "Yes", "No"))
    End Sub

    Private Sub PanelInner_Paint(sender As Object, e As PaintEventArgs) Handles PanelInner.Paint

    End Sub

End Class
