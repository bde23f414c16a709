<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmToast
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelClose = New System.Windows.Forms.Label()
        Me.PanelBackMessage = New System.Windows.Forms.Panel()
        Me.LabelMessage = New System.Windows.Forms.Label()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.LabelAppTitle = New System.Windows.Forms.Label()
        Me.ButtonDummy = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.PictureBoxClose = New System.Windows.Forms.PictureBox()
        Me.TimerClose = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.PanelBackMessage.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LabelClose)
        Me.Panel1.Controls.Add(Me.PanelBackMessage)
        Me.Panel1.Controls.Add(Me.PanelTop)
        Me.Panel1.Controls.Add(Me.PictureBoxClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(324, 175)
        Me.Panel1.TabIndex = 0
        '
        'LabelClose
        '
        Me.LabelClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelClose.BackColor = System.Drawing.Color.White
        Me.LabelClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelClose.Location = New System.Drawing.Point(229, 129)
        Me.LabelClose.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelClose.Name = "LabelClose"
        Me.LabelClose.Size = New System.Drawing.Size(72, 29)
        Me.LabelClose.TabIndex = 33
        Me.LabelClose.Text = "Close"
        Me.LabelClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelBackMessage
        '
        Me.PanelBackMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBackMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelBackMessage.Controls.Add(Me.LabelMessage)
        Me.PanelBackMessage.Location = New System.Drawing.Point(6, 48)
        Me.PanelBackMessage.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PanelBackMessage.Name = "PanelBackMessage"
        Me.PanelBackMessage.Size = New System.Drawing.Size(311, 68)
        Me.PanelBackMessage.TabIndex = 6
        '
        'LabelMessage
        '
        Me.LabelMessage.AutoEllipsis = True
        Me.LabelMessage.BackColor = System.Drawing.Color.White
        Me.LabelMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelMessage.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelMessage.Location = New System.Drawing.Point(0, 0)
        Me.LabelMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMessage.Name = "LabelMessage"
        Me.LabelMessage.Size = New System.Drawing.Size(311, 68)
        Me.LabelMessage.TabIndex = 4
        Me.LabelMessage.Text = "0 devices connected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to refresh"
        Me.LabelMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.LabelAppTitle)
        Me.PanelTop.Controls.Add(Me.ButtonDummy)
        Me.PanelTop.Controls.Add(Me.ButtonClose)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(324, 41)
        Me.PanelTop.TabIndex = 2
        '
        'LabelAppTitle
        '
        Me.LabelAppTitle.AutoEllipsis = True
        Me.LabelAppTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelAppTitle.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAppTitle.ForeColor = System.Drawing.Color.White
        Me.LabelAppTitle.Location = New System.Drawing.Point(0, 0)
        Me.LabelAppTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAppTitle.Name = "LabelAppTitle"
        Me.LabelAppTitle.Size = New System.Drawing.Size(280, 41)
        Me.LabelAppTitle.TabIndex = 4
        Me.LabelAppTitle.Text = "Print"
        Me.LabelAppTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonDummy
        '
        Me.ButtonDummy.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonDummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDummy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonDummy.Location = New System.Drawing.Point(-140, -138)
        Me.ButtonDummy.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonDummy.Name = "ButtonDummy"
        Me.ButtonDummy.Size = New System.Drawing.Size(34, 34)
        Me.ButtonDummy.TabIndex = 3
        Me.ButtonDummy.Text = "_"
        Me.ButtonDummy.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonClose.Location = New System.Drawing.Point(283, 4)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(34, 34)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "X"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'PictureBoxClose
        '
        Me.PictureBoxClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxClose.Image = My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxClose.Location = New System.Drawing.Point(209, 120)
        Me.PictureBoxClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBoxClose.Name = "PictureBoxClose"
        Me.PictureBoxClose.Size = New System.Drawing.Size(108, 48)
        Me.PictureBoxClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxClose.TabIndex = 34
        Me.PictureBoxClose.TabStop = False
        '
        'TimerClose
        '
        Me.TimerClose.Interval = 1000
        '
        'frmToast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(115.0!, 115.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(326, 177)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmToast"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmToast"
        Me.Panel1.ResumeLayout(False)
        Me.PanelBackMessage.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PictureBoxClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents PanelTop As Panel
    Friend WithEvents LabelAppTitle As Label
    Friend WithEvents ButtonDummy As Button
    Friend WithEvents ButtonClose As Button
    Friend WithEvents PanelBackMessage As Panel
    Friend WithEvents LabelMessage As Label
    Friend WithEvents TimerClose As Timer
    Friend WithEvents LabelClose As Label
    Friend WithEvents PictureBoxClose As PictureBox
End Class
