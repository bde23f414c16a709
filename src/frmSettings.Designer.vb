<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PanelOuterTop = New System.Windows.Forms.Panel()
        Me.PanelInner = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBoxAutoUSBdetect = New System.Windows.Forms.CheckBox()
        Me.PanelPictureOuter = New System.Windows.Forms.Panel()
        Me.PictureBoxBackGround = New System.Windows.Forms.PictureBox()
        Me.PanelPrintColorOuter = New System.Windows.Forms.Panel()
        Me.PanelPrintColorInner = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTipSettings = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelMain.SuspendLayout()
        Me.PanelOuterTop.SuspendLayout()
        Me.PanelInner.SuspendLayout()
        Me.PanelPictureOuter.SuspendLayout()
        CType(Me.PictureBoxBackGround, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrintColorOuter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelMain.Controls.Add(Me.PanelOuterTop)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PanelMain.Size = New System.Drawing.Size(679, 367)
        Me.PanelMain.TabIndex = 0
        '
        'PanelOuterTop
        '
        Me.PanelOuterTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelOuterTop.Controls.Add(Me.PanelInner)
        Me.PanelOuterTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOuterTop.Location = New System.Drawing.Point(6, 6)
        Me.PanelOuterTop.Name = "PanelOuterTop"
        Me.PanelOuterTop.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelOuterTop.Size = New System.Drawing.Size(667, 355)
        Me.PanelOuterTop.TabIndex = 2
        '
        'PanelInner
        '
        Me.PanelInner.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelInner.Controls.Add(Me.Label3)
        Me.PanelInner.Controls.Add(Me.CheckBoxAutoUSBdetect)
        Me.PanelInner.Controls.Add(Me.PanelPictureOuter)
        Me.PanelInner.Controls.Add(Me.PanelPrintColorOuter)
        Me.PanelInner.Controls.Add(Me.Label2)
        Me.PanelInner.Controls.Add(Me.Label1)
        Me.PanelInner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInner.Location = New System.Drawing.Point(1, 1)
        Me.PanelInner.Name = "PanelInner"
        Me.PanelInner.Size = New System.Drawing.Size(665, 353)
        Me.PanelInner.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(370, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1, 355)
        Me.Label3.TabIndex = 20
        Me.Label3.Visible = False
        '
        'CheckBoxAutoUSBdetect
        '
        Me.CheckBoxAutoUSBdetect.AutoSize = True
        Me.CheckBoxAutoUSBdetect.ForeColor = System.Drawing.Color.White
        Me.CheckBoxAutoUSBdetect.Location = New System.Drawing.Point(383, 74)
        Me.CheckBoxAutoUSBdetect.Name = "CheckBoxAutoUSBdetect"
        Me.CheckBoxAutoUSBdetect.Size = New System.Drawing.Size(253, 19)
        Me.CheckBoxAutoUSBdetect.TabIndex = 9
        Me.CheckBoxAutoUSBdetect.Text = "Auto detect USB devices (need app. restart)"
        Me.CheckBoxAutoUSBdetect.UseVisualStyleBackColor = True
        '
        'PanelPictureOuter
        '
        Me.PanelPictureOuter.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.PanelPictureOuter.Controls.Add(Me.PictureBoxBackGround)
        Me.PanelPictureOuter.Location = New System.Drawing.Point(139, 20)
        Me.PanelPictureOuter.Name = "PanelPictureOuter"
        Me.PanelPictureOuter.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelPictureOuter.Size = New System.Drawing.Size(211, 297)
        Me.PanelPictureOuter.TabIndex = 8
        '
        'PictureBoxBackGround
        '
        Me.PictureBoxBackGround.BackColor = System.Drawing.Color.White
        Me.PictureBoxBackGround.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxBackGround.Image = My.Resources.Resources.DocumentBackGround
        Me.PictureBoxBackGround.Location = New System.Drawing.Point(1, 1)
        Me.PictureBoxBackGround.Name = "PictureBoxBackGround"
        Me.PictureBoxBackGround.Size = New System.Drawing.Size(209, 295)
        Me.PictureBoxBackGround.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxBackGround.TabIndex = 0
        Me.PictureBoxBackGround.TabStop = False
        Me.ToolTipSettings.SetToolTip(Me.PictureBoxBackGround, "Click the image to select a different logo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press CTRL-key + mouseclick to restore the Contoso l" &
        "ogo.")
        '
        'PanelPrintColorOuter
        '
        Me.PanelPrintColorOuter.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.PanelPrintColorOuter.Controls.Add(Me.PanelPrintColorInner)
        Me.PanelPrintColorOuter.Location = New System.Drawing.Point(489, 16)
        Me.PanelPrintColorOuter.Name = "PanelPrintColorOuter"
        Me.PanelPrintColorOuter.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelPrintColorOuter.Size = New System.Drawing.Size(32, 32)
        Me.PanelPrintColorOuter.TabIndex = 7
        '
        'PanelPrintColorInner
        '
        Me.PanelPrintColorInner.BackColor = System.Drawing.Color.Yellow
        Me.PanelPrintColorInner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPrintColorInner.Location = New System.Drawing.Point(2, 2)
        Me.PanelPrintColorInner.Name = "PanelPrintColorInner"
        Me.PanelPrintColorInner.Size = New System.Drawing.Size(28, 28)
        Me.PanelPrintColorInner.TabIndex = 0
        Me.ToolTipSettings.SetToolTip(Me.PanelPrintColorInner, "Click the panel to select a different text color." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press CTRL-key + mouseclick to restore the de" &
        "fault color.")
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(380, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Print text color : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(15, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 77)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Print background : " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ratio : 3500 x 2476" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolTipSettings
        '
        Me.ToolTipSettings.BackColor = System.Drawing.Color.White
        Me.ToolTipSettings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.ToolTipSettings.OwnerDraw = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(679, 367)
        Me.Controls.Add(Me.PanelMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmSettings"
        Me.Text = "frmSettings"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelOuterTop.ResumeLayout(False)
        Me.PanelInner.ResumeLayout(False)
        Me.PanelInner.PerformLayout()
        Me.PanelPictureOuter.ResumeLayout(False)
        CType(Me.PictureBoxBackGround, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrintColorOuter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelMain As Panel
    Friend WithEvents PanelOuterTop As Panel
    Friend WithEvents PanelInner As Panel
    Friend WithEvents PanelPrintColorOuter As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PanelPrintColorInner As Panel
    Friend WithEvents PanelPictureOuter As Panel
    Friend WithEvents PictureBoxBackGround As PictureBox
    Friend WithEvents ToolTipSettings As ToolTip
    Friend WithEvents CheckBoxAutoUSBdetect As CheckBox
    Friend WithEvents Label3 As Label
End Class
