''' <summary>The dialogs, as frmMain opens them.</summary>
Public Class DialogTests
    ''' <summary>
    ''' The answer is scripted before ShowDialog because ShowDialog blocks until the dialog closes;
    ''' DeleteCommand is the shared flag that LabelRemove_Click in frmMain reads afterwards.
    ''' </summary>
    <Fact>
    Public Sub DeleteMessageYesSetsTheFlag()
        WhenShown(Of frmDeleteMessage)(Sub(f) Click(f.LabelYes))
        Using frm As New frmDeleteMessage("Remove", "Remove BEEPVL?")
            frm.ShowDialog()
        End Using
        Assert.True(DeleteCommand)
    End Sub

    <Fact>
    Public Sub DeleteMessageNoAndCloseLeaveTheFlagFalse()
        ' Both answers are found by name through Controls.Find with nested controls searched. The
        ' flag is set True first, so each pass proves that the dialog clears it, rather than
        ' relying on a False left by an earlier test.
        For Each answer As String In {"LabelNo", "Button1"}
            DeleteCommand = True
            WhenShown(Of frmDeleteMessage)(Sub(f) Click(f.Controls.Find(answer, True)(0)))
            Using frm As New frmDeleteMessage("Remove", "Remove BEEPVL?")
                frm.ShowDialog()
            End Using
            Assert.False(DeleteCommand)
        Next
    End Sub

    <Fact>
    Public Sub EditCommandListEditorHandsBackTheCodeOfTheChosenLabel()
        WhenShown(Of frmEditCommand)(Sub(f)
                                         f.ComboBoxNewValue.SelectedItem = "German"
                                         Click(f.LabelUpdate)
                                     End Sub)
        ' The range lines read code:label, split by vbCr as frmMain builds them from the
        ' database's | separators, so choosing the label German must hand back its code, 2, not
        ' the label.
        Using frm As New frmEditCommand(Command("KBDLAY", "COMBOBOXCUSTOM", "0:US" & vbCr & "1:UK" & vbCr & "2:German", "0"))
            frm.ShowDialog()
        End Using
        Assert.Equal("2", oEditReturnCommand)
    End Sub

    <Fact>
    Public Sub EditCommandTextEditorHandsBackTheText()
        WhenShown(Of frmEditCommand)(Sub(f)
                                         f.TextBoxNewValue.Text = "0D0A"
                                         Click(f.LabelUpdate)
                                     End Sub)
        ' A HEXEDIT command's new text comes back exactly as typed, so 0D0A is expected rather
        ' than a code looked up in range details.
        Using frm As New frmEditCommand(Command("SUFFIX", "HEXEDIT", "", "0D"))
            frm.ShowDialog()
        End Using
        Assert.Equal("0D0A", oEditReturnCommand)
    End Sub

    <Fact>
    Public Sub AddCommandFiltersByEveryWordHidesFixedCodesAndCollectsTicks()
        Dim all As String = "", beep As String = "", beeperVolume As String = "", enabled As Boolean
        WhenShown(Of frmAddCommand)(Sub(f)
                                        all = Rows(f.DataGridViewSettings, 1)
                                        Tick(f, "BEEPVL")
                                        ' The filter matches words against the rows: beep keeps
                                        ' both beeper commands and hides the others.
                                        f.TextBoxFilter.Text = "beep"
                                        beep = Rows(f.DataGridViewSettings, 1)
                                        ' Adding the word vol narrows the rows to BEEPVL, so every
                                        ' filter word must match, not just any one of them.
                                        f.TextBoxFilter.Text = "beeper vol"
                                        beeperVolume = Rows(f.DataGridViewSettings, 1)
                                        enabled = f.LabelButtonAdd.Enabled
                                        Click(f.LabelButtonAdd)
                                    End Sub)
        Using frm As New frmAddCommand(True)
            frm.ShowDialog()
        End Using

        Assert.Contains("RDTIME", all)
        ' The database line of PREFIX ends after its type, with no range details.
        Assert.Contains("PREFIX", all)
        Assert.DoesNotContain("SETUPE", all)
        Assert.DoesNotContain("BEEPON", all)
        Assert.DoesNotContain("ALLENA", all)
        Assert.Equal("BEEPVL,BEEPTN", beep)
        Assert.Equal("BEEPVL", beeperVolume)
        Assert.True(enabled)
        ' BEEPVL was ticked before any filter was typed, so the tick survives its row being
        ' filtered out and back, and it alone reaches oAddCommandLst.
        Assert.Equal({"BEEPVL"}, oAddCommandLst.Select(Function(c) c.CommandValue))
    End Sub
End Class
