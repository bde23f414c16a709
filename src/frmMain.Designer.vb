<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.PanelBack = New System.Windows.Forms.Panel()
        Me.PanelPage = New System.Windows.Forms.Panel()
        Me.PanelCommands = New System.Windows.Forms.Panel()
        Me.DataGridViewCommands = New System.Windows.Forms.DataGridView()
        Me.ColumnCommand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelButtons = New System.Windows.Forms.Panel()
        Me.LabelAdd = New System.Windows.Forms.Label()
        Me.PictureBoxAdd = New System.Windows.Forms.PictureBox()
        Me.LabelEdit = New System.Windows.Forms.Label()
        Me.PictureBoxEdit = New System.Windows.Forms.PictureBox()
        Me.LabelRemove = New System.Windows.Forms.Label()
        Me.PictureBoxRemove = New System.Windows.Forms.PictureBox()
        Me.LabelPrint = New System.Windows.Forms.Label()
        Me.PictureBoxPrint = New System.Windows.Forms.PictureBox()
        Me.PanelSettings = New System.Windows.Forms.Panel()
        Me.PanelMenu = New System.Windows.Forms.Panel()
        Me.LabelPageConnected = New System.Windows.Forms.Label()
        Me.LabelPageBasic = New System.Windows.Forms.Label()
        Me.LabelPageUseful = New System.Windows.Forms.Label()
        Me.LabelPageSettings = New System.Windows.Forms.Label()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.LabelAppTitle = New System.Windows.Forms.Label()
        Me.LabelDevices = New System.Windows.Forms.Label()
        Me.ComboBoxDevices = New Global.EasySet_Xpress.CustomCombobox()
        Me.PanelBack.SuspendLayout()
        Me.PanelPage.SuspendLayout()
        Me.PanelCommands.SuspendLayout()
        Me.PanelButtons.SuspendLayout()
        Me.PanelMenu.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.DataGridViewCommands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBack
        '
        Me.PanelBack.BackColor = System.Drawing.Color.White
        Me.PanelBack.Controls.Add(Me.PanelPage)
        Me.PanelBack.Controls.Add(Me.PanelMenu)
        Me.PanelBack.Controls.Add(Me.PanelTop)
        Me.PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBack.Location = New System.Drawing.Point(0, 0)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(904, 561)
        Me.PanelBack.TabIndex = 0
        '
        'PanelPage
        '
        Me.PanelPage.BackColor = System.Drawing.Color.White
        Me.PanelPage.Controls.Add(Me.PanelCommands)
        Me.PanelPage.Controls.Add(Me.PanelSettings)
        Me.PanelPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPage.Location = New System.Drawing.Point(180, 55)
        Me.PanelPage.Name = "PanelPage"
        Me.PanelPage.Padding = New System.Windows.Forms.Padding(8)
        Me.PanelPage.Size = New System.Drawing.Size(724, 506)
        Me.PanelPage.TabIndex = 2
        '
        'PanelCommands
        '
        Me.PanelCommands.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.PanelCommands.Controls.Add(Me.DataGridViewCommands)
        Me.PanelCommands.Controls.Add(Me.PanelButtons)
        Me.PanelCommands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCommands.Location = New System.Drawing.Point(8, 8)
        Me.PanelCommands.Name = "PanelCommands"
        Me.PanelCommands.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelCommands.Size = New System.Drawing.Size(708, 490)
        Me.PanelCommands.TabIndex = 0
        Me.PanelCommands.Visible = False
        '
        'DataGridViewCommands
        '
        Me.DataGridViewCommands.AllowUserToAddRows = False
        Me.DataGridViewCommands.AllowUserToDeleteRows = False
        Me.DataGridViewCommands.AllowUserToResizeRows = False
        Me.DataGridViewCommands.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridViewCommands.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewCommands.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewCommands.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCommands.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnCommand, Me.ColumnDescription, Me.ColumnValue})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(106, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(106, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCommands.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewCommands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewCommands.Location = New System.Drawing.Point(1, 1)
        Me.DataGridViewCommands.MultiSelect = False
        Me.DataGridViewCommands.Name = "DataGridViewCommands"
        Me.DataGridViewCommands.ReadOnly = True
        Me.DataGridViewCommands.RowHeadersVisible = False
        Me.DataGridViewCommands.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewCommands.Size = New System.Drawing.Size(706, 422)
        Me.DataGridViewCommands.TabIndex = 0
        '
        'ColumnCommand
        '
        Me.ColumnCommand.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnCommand.HeaderText = "Command"
        Me.ColumnCommand.Name = "ColumnCommand"
        Me.ColumnCommand.ReadOnly = True
        '
        'ColumnDescription
        '
        Me.ColumnDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnDescription.HeaderText = "Description"
        Me.ColumnDescription.Name = "ColumnDescription"
        Me.ColumnDescription.ReadOnly = True
        '
        'ColumnValue
        '
        Me.ColumnValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnValue.HeaderText = "Value"
        Me.ColumnValue.Name = "ColumnValue"
        Me.ColumnValue.ReadOnly = True
        '
        'PanelButtons
        '
        Me.PanelButtons.BackColor = System.Drawing.Color.White
        Me.PanelButtons.Controls.Add(Me.LabelAdd)
        Me.PanelButtons.Controls.Add(Me.PictureBoxAdd)
        Me.PanelButtons.Controls.Add(Me.LabelEdit)
        Me.PanelButtons.Controls.Add(Me.PictureBoxEdit)
        Me.PanelButtons.Controls.Add(Me.LabelRemove)
        Me.PanelButtons.Controls.Add(Me.PictureBoxRemove)
        Me.PanelButtons.Controls.Add(Me.LabelPrint)
        Me.PanelButtons.Controls.Add(Me.PictureBoxPrint)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Location = New System.Drawing.Point(1, 423)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(706, 66)
        Me.PanelButtons.TabIndex = 1
        '
        'LabelAdd
        '
        Me.LabelAdd.BackColor = System.Drawing.Color.White
        Me.LabelAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelAdd.Location = New System.Drawing.Point(24, 12)
        Me.LabelAdd.Name = "LabelAdd"
        Me.LabelAdd.Size = New System.Drawing.Size(64, 42)
        Me.LabelAdd.TabIndex = 1
        Me.LabelAdd.Text = "Add"
        Me.LabelAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxAdd
        '
        Me.PictureBoxAdd.Image = Global.EasySet_Xpress.My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxAdd.Location = New System.Drawing.Point(8, 9)
        Me.PictureBoxAdd.Name = "PictureBoxAdd"
        Me.PictureBoxAdd.Size = New System.Drawing.Size(96, 48)
        Me.PictureBoxAdd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAdd.TabIndex = 0
        Me.PictureBoxAdd.TabStop = False
        '
        'LabelEdit
        '
        Me.LabelEdit.BackColor = System.Drawing.Color.White
        Me.LabelEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelEdit.Location = New System.Drawing.Point(128, 12)
        Me.LabelEdit.Name = "LabelEdit"
        Me.LabelEdit.Size = New System.Drawing.Size(64, 42)
        Me.LabelEdit.TabIndex = 3
        Me.LabelEdit.Text = "Edit"
        Me.LabelEdit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxEdit
        '
        Me.PictureBoxEdit.Image = Global.EasySet_Xpress.My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxEdit.Location = New System.Drawing.Point(112, 9)
        Me.PictureBoxEdit.Name = "PictureBoxEdit"
        Me.PictureBoxEdit.Size = New System.Drawing.Size(96, 48)
        Me.PictureBoxEdit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxEdit.TabIndex = 2
        Me.PictureBoxEdit.TabStop = False
        '
        'LabelRemove
        '
        Me.LabelRemove.BackColor = System.Drawing.Color.White
        Me.LabelRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelRemove.Location = New System.Drawing.Point(232, 12)
        Me.LabelRemove.Name = "LabelRemove"
        Me.LabelRemove.Size = New System.Drawing.Size(64, 42)
        Me.LabelRemove.TabIndex = 5
        Me.LabelRemove.Text = "Remove"
        Me.LabelRemove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxRemove
        '
        Me.PictureBoxRemove.Image = Global.EasySet_Xpress.My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxRemove.Location = New System.Drawing.Point(216, 9)
        Me.PictureBoxRemove.Name = "PictureBoxRemove"
        Me.PictureBoxRemove.Size = New System.Drawing.Size(96, 48)
        Me.PictureBoxRemove.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxRemove.TabIndex = 4
        Me.PictureBoxRemove.TabStop = False
        '
        'LabelPrint
        '
        Me.LabelPrint.BackColor = System.Drawing.Color.White
        Me.LabelPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPrint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelPrint.Location = New System.Drawing.Point(336, 12)
        Me.LabelPrint.Name = "LabelPrint"
        Me.LabelPrint.Size = New System.Drawing.Size(64, 42)
        Me.LabelPrint.TabIndex = 7
        Me.LabelPrint.Text = "Print"
        Me.LabelPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxPrint
        '
        Me.PictureBoxPrint.Image = Global.EasySet_Xpress.My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxPrint.Location = New System.Drawing.Point(320, 9)
        Me.PictureBoxPrint.Name = "PictureBoxPrint"
        Me.PictureBoxPrint.Size = New System.Drawing.Size(96, 48)
        Me.PictureBoxPrint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPrint.TabIndex = 6
        Me.PictureBoxPrint.TabStop = False
        '
        'PanelSettings
        '
        Me.PanelSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSettings.Location = New System.Drawing.Point(8, 8)
        Me.PanelSettings.Name = "PanelSettings"
        Me.PanelSettings.Size = New System.Drawing.Size(708, 490)
        Me.PanelSettings.TabIndex = 1
        '
        'PanelMenu
        '
        Me.PanelMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelMenu.Controls.Add(Me.LabelPageSettings)
        Me.PanelMenu.Controls.Add(Me.LabelPageUseful)
        Me.PanelMenu.Controls.Add(Me.LabelPageBasic)
        Me.PanelMenu.Controls.Add(Me.LabelPageConnected)
        Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelMenu.Location = New System.Drawing.Point(0, 55)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(180, 506)
        Me.PanelMenu.TabIndex = 1
        '
        'LabelPageConnected
        '
        Me.LabelPageConnected.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPageConnected.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPageConnected.ForeColor = System.Drawing.Color.White
        Me.LabelPageConnected.Location = New System.Drawing.Point(0, 16)
        Me.LabelPageConnected.Name = "LabelPageConnected"
        Me.LabelPageConnected.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LabelPageConnected.Size = New System.Drawing.Size(180, 40)
        Me.LabelPageConnected.TabIndex = 0
        Me.LabelPageConnected.Text = "Connected device"
        Me.LabelPageConnected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPageBasic
        '
        Me.LabelPageBasic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPageBasic.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPageBasic.ForeColor = System.Drawing.Color.White
        Me.LabelPageBasic.Location = New System.Drawing.Point(0, 56)
        Me.LabelPageBasic.Name = "LabelPageBasic"
        Me.LabelPageBasic.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LabelPageBasic.Size = New System.Drawing.Size(180, 40)
        Me.LabelPageBasic.TabIndex = 1
        Me.LabelPageBasic.Text = "Basic setup"
        Me.LabelPageBasic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPageUseful
        '
        Me.LabelPageUseful.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPageUseful.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPageUseful.ForeColor = System.Drawing.Color.White
        Me.LabelPageUseful.Location = New System.Drawing.Point(0, 96)
        Me.LabelPageUseful.Name = "LabelPageUseful"
        Me.LabelPageUseful.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LabelPageUseful.Size = New System.Drawing.Size(180, 40)
        Me.LabelPageUseful.TabIndex = 2
        Me.LabelPageUseful.Text = "Useful barcodes"
        Me.LabelPageUseful.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPageSettings
        '
        Me.LabelPageSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPageSettings.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPageSettings.ForeColor = System.Drawing.Color.White
        Me.LabelPageSettings.Location = New System.Drawing.Point(0, 136)
        Me.LabelPageSettings.Name = "LabelPageSettings"
        Me.LabelPageSettings.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LabelPageSettings.Size = New System.Drawing.Size(180, 40)
        Me.LabelPageSettings.TabIndex = 3
        Me.LabelPageSettings.Text = "Settings"
        Me.LabelPageSettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.ComboBoxDevices)
        Me.PanelTop.Controls.Add(Me.LabelDevices)
        Me.PanelTop.Controls.Add(Me.LabelAppTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(904, 55)
        Me.PanelTop.TabIndex = 0
        '
        'LabelAppTitle
        '
        Me.LabelAppTitle.AutoSize = True
        Me.LabelAppTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAppTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelAppTitle.Location = New System.Drawing.Point(5, 13)
        Me.LabelAppTitle.Name = "LabelAppTitle"
        Me.LabelAppTitle.Size = New System.Drawing.Size(150, 31)
        Me.LabelAppTitle.TabIndex = 0
        Me.LabelAppTitle.Text = "EasySet Xpress"
        '
        'ComboBoxDevices
        '
        Me.ComboBoxDevices.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDevices.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxDevices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ComboBoxDevices.Location = New System.Drawing.Point(424, 15)
        Me.ComboBoxDevices.Name = "ComboBoxDevices"
        Me.ComboBoxDevices.Size = New System.Drawing.Size(280, 23)
        Me.ComboBoxDevices.TabIndex = 1
        '
        'LabelDevices
        '
        Me.LabelDevices.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDevices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelDevices.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDevices.ForeColor = System.Drawing.Color.White
        Me.LabelDevices.Location = New System.Drawing.Point(716, 5)
        Me.LabelDevices.Name = "LabelDevices"
        Me.LabelDevices.Size = New System.Drawing.Size(180, 45)
        Me.LabelDevices.TabIndex = 2
        Me.LabelDevices.Text = "0 devices connected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to refresh"
        Me.LabelDevices.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(904, 561)
        Me.Controls.Add(Me.PanelBack)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(920, 600)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EasySet Xpress"
        Me.PanelBack.ResumeLayout(False)
        Me.PanelPage.ResumeLayout(False)
        Me.PanelCommands.ResumeLayout(False)
        CType(Me.DataGridViewCommands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        CType(Me.PictureBoxAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMenu.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelBack As Panel
    Friend WithEvents PanelPage As Panel
    Friend WithEvents PanelCommands As Panel
    Friend WithEvents DataGridViewCommands As DataGridView
    Friend WithEvents ColumnCommand As DataGridViewTextBoxColumn
    Friend WithEvents ColumnDescription As DataGridViewTextBoxColumn
    Friend WithEvents ColumnValue As DataGridViewTextBoxColumn
    Friend WithEvents PanelButtons As Panel
    Friend WithEvents LabelAdd As Label
    Friend WithEvents PictureBoxAdd As PictureBox
    Friend WithEvents LabelEdit As Label
    Friend WithEvents PictureBoxEdit As PictureBox
    Friend WithEvents LabelRemove As Label
    Friend WithEvents PictureBoxRemove As PictureBox
    Friend WithEvents LabelPrint As Label
    Friend WithEvents PictureBoxPrint As PictureBox
    Friend WithEvents PanelSettings As Panel
    Friend WithEvents PanelMenu As Panel
    Friend WithEvents LabelPageConnected As Label
    Friend WithEvents LabelPageBasic As Label
    Friend WithEvents LabelPageUseful As Label
    Friend WithEvents LabelPageSettings As Label
    Friend WithEvents PanelTop As Panel
    Friend WithEvents LabelAppTitle As Label
    Friend WithEvents LabelDevices As Label
    Friend WithEvents ComboBoxDevices As CustomCombobox
End Class
