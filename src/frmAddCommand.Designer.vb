<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddCommand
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelBack = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelButtonAdd = New System.Windows.Forms.Label()
        Me.PictureBoxAdd = New System.Windows.Forms.PictureBox()
        Me.LabelSelection = New System.Windows.Forms.Label()
        Me.PanelMiddleBack = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DataGridViewSettings = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelOuterTop = New System.Windows.Forms.Panel()
        Me.PanelInner = New System.Windows.Forms.Panel()
        Me.TextBoxFilter = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.LabelAppTitle = New System.Windows.Forms.Label()
        Me.ButtonDummy = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.PanelBack.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBoxAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMiddleBack.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridViewSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOuterTop.SuspendLayout()
        Me.PanelInner.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBack
        '
        Me.PanelBack.BackColor = System.Drawing.Color.White
        Me.PanelBack.Controls.Add(Me.Panel1)
        Me.PanelBack.Controls.Add(Me.PanelMiddleBack)
        Me.PanelBack.Controls.Add(Me.PanelOuterTop)
        Me.PanelBack.Controls.Add(Me.PanelTop)
        Me.PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBack.Location = New System.Drawing.Point(0, 0)
        Me.PanelBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(684, 508)
        Me.PanelBack.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(11, 423)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(665, 66)
        Me.Panel1.TabIndex = 12
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.LabelButtonAdd)
        Me.Panel3.Controls.Add(Me.PictureBoxAdd)
        Me.Panel3.Controls.Add(Me.LabelSelection)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(665, 66)
        Me.Panel3.TabIndex = 0
        '
        'LabelButtonAdd
        '
        Me.LabelButtonAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelButtonAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelButtonAdd.Location = New System.Drawing.Point(580, 16)
        Me.LabelButtonAdd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelButtonAdd.Name = "LabelButtonAdd"
        Me.LabelButtonAdd.Size = New System.Drawing.Size(53, 40)
        Me.LabelButtonAdd.TabIndex = 19
        Me.LabelButtonAdd.Text = "Add"
        Me.LabelButtonAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxAdd
        '
        Me.PictureBoxAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxAdd.Image = My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxAdd.Location = New System.Drawing.Point(559, 11)
        Me.PictureBoxAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBoxAdd.Name = "PictureBoxAdd"
        Me.PictureBoxAdd.Size = New System.Drawing.Size(96, 48)
        Me.PictureBoxAdd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxAdd.TabIndex = 18
        Me.PictureBoxAdd.TabStop = False
        '
        'LabelSelection
        '
        Me.LabelSelection.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSelection.AutoEllipsis = True
        Me.LabelSelection.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelSelection.Location = New System.Drawing.Point(4, 20)
        Me.LabelSelection.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSelection.Name = "LabelSelection"
        Me.LabelSelection.Size = New System.Drawing.Size(252, 29)
        Me.LabelSelection.TabIndex = 14
        Me.LabelSelection.Text = "0 commands selected"
        Me.LabelSelection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMiddleBack
        '
        Me.PanelMiddleBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.PanelMiddleBack.Controls.Add(Me.Panel2)
        Me.PanelMiddleBack.Location = New System.Drawing.Point(8, 141)
        Me.PanelMiddleBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelMiddleBack.Name = "PanelMiddleBack"
        Me.PanelMiddleBack.Size = New System.Drawing.Size(665, 274)
        Me.PanelMiddleBack.TabIndex = 11
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel2.Controls.Add(Me.DataGridViewSettings)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(665, 274)
        Me.Panel2.TabIndex = 0
        '
        'DataGridViewSettings
        '
        Me.DataGridViewSettings.AllowUserToAddRows = False
        Me.DataGridViewSettings.AllowUserToDeleteRows = False
        Me.DataGridViewSettings.AllowUserToResizeColumns = False
        Me.DataGridViewSettings.AllowUserToResizeRows = False
        Me.DataGridViewSettings.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewSettings.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridViewSettings.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewSettings.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewSettings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSettings.ColumnHeadersVisible = False
        Me.DataGridViewSettings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(106, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(106, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewSettings.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewSettings.Location = New System.Drawing.Point(0, 0)
        Me.DataGridViewSettings.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridViewSettings.MultiSelect = False
        Me.DataGridViewSettings.Name = "DataGridViewSettings"
        Me.DataGridViewSettings.RowHeadersVisible = False
        Me.DataGridViewSettings.RowHeadersWidth = 49
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewSettings.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewSettings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewSettings.Size = New System.Drawing.Size(665, 274)
        Me.DataGridViewSettings.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column1.HeaderText = "Column1"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 6
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column2.HeaderText = "Value"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 6
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column3.HeaderText = "Description"
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Type"
        Me.Column4.MinimumWidth = 6
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        Me.Column4.Width = 6
        '
        'PanelOuterTop
        '
        Me.PanelOuterTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.PanelOuterTop.Controls.Add(Me.PanelInner)
        Me.PanelOuterTop.Location = New System.Drawing.Point(8, 68)
        Me.PanelOuterTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelOuterTop.Name = "PanelOuterTop"
        Me.PanelOuterTop.Size = New System.Drawing.Size(665, 66)
        Me.PanelOuterTop.TabIndex = 10
        '
        'PanelInner
        '
        Me.PanelInner.BackColor = System.Drawing.Color.White
        Me.PanelInner.Controls.Add(Me.TextBoxFilter)
        Me.PanelInner.Controls.Add(Me.Label3)
        Me.PanelInner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInner.Location = New System.Drawing.Point(0, 0)
        Me.PanelInner.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelInner.Name = "PanelInner"
        Me.PanelInner.Size = New System.Drawing.Size(665, 66)
        Me.PanelInner.TabIndex = 0
        '
        'TextBoxFilter
        '
        Me.TextBoxFilter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.TextBoxFilter.Location = New System.Drawing.Point(78, 16)
        Me.TextBoxFilter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxFilter.Name = "TextBoxFilter"
        Me.TextBoxFilter.Size = New System.Drawing.Size(162, 27)
        Me.TextBoxFilter.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 13)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 29)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Filter :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.PanelTop.Size = New System.Drawing.Size(684, 55)
        Me.PanelTop.TabIndex = 2
        '
        'LabelAppTitle
        '
        Me.LabelAppTitle.AutoEllipsis = True
        Me.LabelAppTitle.AutoSize = True
        Me.LabelAppTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAppTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelAppTitle.Location = New System.Drawing.Point(5, 13)
        Me.LabelAppTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAppTitle.Name = "LabelAppTitle"
        Me.LabelAppTitle.Size = New System.Drawing.Size(167, 31)
        Me.LabelAppTitle.TabIndex = 4
        Me.LabelAppTitle.Text = "Add command"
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
        Me.ButtonClose.Location = New System.Drawing.Point(634, 11)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(34, 34)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "X"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'frmAddCommand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(115.0!, 115.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(684, 508)
        Me.Controls.Add(Me.PanelBack)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmAddCommand"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ".01958.0"
        Me.PanelBack.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBoxAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMiddleBack.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridViewSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOuterTop.ResumeLayout(False)
        Me.PanelInner.ResumeLayout(False)
        Me.PanelInner.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelBack As Panel
    Friend WithEvents PanelTop As Panel
    Friend WithEvents LabelAppTitle As Label
    Friend WithEvents ButtonDummy As Button
    Friend WithEvents ButtonClose As Button
    Friend WithEvents PanelOuterTop As Panel
    Friend WithEvents PanelInner As Panel
    Friend WithEvents TextBoxFilter As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LabelSelection As Label
    Friend WithEvents PanelMiddleBack As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DataGridViewSettings As DataGridView
    Friend WithEvents Column1 As DataGridViewCheckBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents LabelButtonAdd As Label
    Friend WithEvents PictureBoxAdd As PictureBox
End Class
