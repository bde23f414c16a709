<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteMessage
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelYes = New System.Windows.Forms.Label()
        Me.PictureBoxYes = New System.Windows.Forms.PictureBox()
        Me.LabelNo = New System.Windows.Forms.Label()
        Me.PictureBoxNo = New System.Windows.Forms.PictureBox()
        Me.PanelBackMessage = New System.Windows.Forms.Panel()
        Me.LabelMessage = New System.Windows.Forms.Label()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.LabelAppTitle = New System.Windows.Forms.Label()
        Me.ButtonDummy = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxYes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBackMessage.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LabelYes)
        Me.Panel1.Controls.Add(Me.PictureBoxYes)
        Me.Panel1.Controls.Add(Me.LabelNo)
        Me.Panel1.Controls.Add(Me.PictureBoxNo)
        Me.Panel1.Controls.Add(Me.PanelBackMessage)
        Me.Panel1.Controls.Add(Me.PanelTop)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(272, 148)
        Me.Panel1.TabIndex = 1
        '
        'LabelYes
        '
        Me.LabelYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelYes.BackColor = System.Drawing.Color.White
        Me.LabelYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelYes.Location = New System.Drawing.Point(111, 114)
        Me.LabelYes.Name = "LabelYes"
        Me.LabelYes.Size = New System.Drawing.Size(40, 24)
        Me.LabelYes.TabIndex = 31
        Me.LabelYes.Text = "Yes"
        Me.LabelYes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxYes
        '
        Me.PictureBoxYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxYes.Image = Global.EasySet_Xpress.My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxYes.Location = New System.Drawing.Point(96, 102)
        Me.PictureBoxYes.Name = "PictureBoxYes"
        Me.PictureBoxYes.Size = New System.Drawing.Size(80, 41)
        Me.PictureBoxYes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxYes.TabIndex = 30
        Me.PictureBoxYes.TabStop = False
        '
        'LabelNo
        '
        Me.LabelNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo.BackColor = System.Drawing.Color.White
        Me.LabelNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelNo.Location = New System.Drawing.Point(196, 114)
        Me.LabelNo.Name = "LabelNo"
        Me.LabelNo.Size = New System.Drawing.Size(40, 24)
        Me.LabelNo.TabIndex = 29
        Me.LabelNo.Text = "No"
        Me.LabelNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxNo
        '
        Me.PictureBoxNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxNo.Image = Global.EasySet_Xpress.My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxNo.Location = New System.Drawing.Point(182, 102)
        Me.PictureBoxNo.Name = "PictureBoxNo"
        Me.PictureBoxNo.Size = New System.Drawing.Size(80, 43)
        Me.PictureBoxNo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxNo.TabIndex = 28
        Me.PictureBoxNo.TabStop = False
        '
        'PanelBackMessage
        '
        Me.PanelBackMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBackMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelBackMessage.Controls.Add(Me.LabelMessage)
        Me.PanelBackMessage.Location = New System.Drawing.Point(5, 40)
        Me.PanelBackMessage.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelBackMessage.Name = "PanelBackMessage"
        Me.PanelBackMessage.Size = New System.Drawing.Size(262, 59)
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
        Me.LabelMessage.Name = "LabelMessage"
        Me.LabelMessage.Size = New System.Drawing.Size(262, 59)
        Me.LabelMessage.TabIndex = 4
        Me.LabelMessage.Text = "0 devices connected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to refresh"
        Me.LabelMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.Button1)
        Me.PanelTop.Controls.Add(Me.LabelAppTitle)
        Me.PanelTop.Controls.Add(Me.ButtonDummy)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(272, 34)
        Me.PanelTop.TabIndex = 2
        '
        'LabelAppTitle
        '
        Me.LabelAppTitle.AutoEllipsis = True
        Me.LabelAppTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelAppTitle.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAppTitle.ForeColor = System.Drawing.Color.White
        Me.LabelAppTitle.Location = New System.Drawing.Point(0, 0)
        Me.LabelAppTitle.Name = "LabelAppTitle"
        Me.LabelAppTitle.Size = New System.Drawing.Size(234, 34)
        Me.LabelAppTitle.TabIndex = 4
        Me.LabelAppTitle.Text = "REMOVE"
        Me.LabelAppTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonDummy
        '
        Me.ButtonDummy.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonDummy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDummy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonDummy.Location = New System.Drawing.Point(-117, -115)
        Me.ButtonDummy.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonDummy.Name = "ButtonDummy"
        Me.ButtonDummy.Size = New System.Drawing.Size(28, 28)
        Me.ButtonDummy.TabIndex = 3
        Me.ButtonDummy.Text = "_"
        Me.ButtonDummy.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(238, 3)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 28)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmDeleteMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(272, 148)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmDeleteMessage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmDeleteMessage"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBoxYes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBackMessage.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelBackMessage As System.Windows.Forms.Panel
    Friend WithEvents LabelMessage As System.Windows.Forms.Label
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LabelAppTitle As System.Windows.Forms.Label
    Friend WithEvents ButtonDummy As Button

    Friend WithEvents LabelNo As Label
    Friend WithEvents PictureBoxNo As PictureBox
    Friend WithEvents LabelYes As Label
    Friend WithEvents PictureBoxYes As PictureBox
    Friend WithEvents Button1 As Button
End Class
