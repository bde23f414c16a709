' A ComboBox that lets normal painting run, then draws a one-pixel dark-blue frame and a vertical
' line at the drop-down button's left edge, except in Simple style.
Imports System.Drawing
Imports System.Windows.Forms

Public Class CustomCombobox
    Inherits ComboBox

    Private Const WM_PAINT As Integer = &HF
    Private buttonWidth As Integer = SystemInformation.HorizontalScrollBarArrowWidth
    Private borderColor As Color = Color.FromArgb(28, 43, 78)

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Base painting must run first so that the border is drawn on top of it.
        MyBase.WndProc(m)

        If m.Msg = WM_PAINT AndAlso Not DropDownStyle = ComboBoxStyle.Simple Then
            Using g As Graphics = Graphics.FromHwnd(Handle)
                Using borderPen As New Pen(borderColor)
                    g.DrawRectangle(borderPen, 0, 0, Width - 1, Height - 1)
                    ' In Popup style, the separator line moves one pixel further left.
                    Dim i As Integer = If(Me.FlatStyle = FlatStyle.Popup, 1, 0)
                    g.DrawLine(borderPen, Width - buttonWidth - i, 0, Width - buttonWidth - i, Height)
                End Using
            End Using
        End If

    End Sub

End Class
