<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEditCommand
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PanelBack = New System.Windows.Forms.Panel()
        Me.PanelBottomBack = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelUpdate = New System.Windows.Forms.Label()
        Me.PictureBoxUpdate = New System.Windows.Forms.PictureBox()
        Me.LabelDataformatSample = New System.Windows.Forms.Label()
        Me.PanelMiddleBack = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBoxNewValueIDX = New System.Windows.Forms.ComboBox()
        Me.ComboBoxNewValue = New System.Windows.Forms.ComboBox()
        Me.TextBoxNewValue = New System.Windows.Forms.TextBox()
        Me.LabelDefaultValue = New System.Windows.Forms.Label()
        Me.LabelDeviceValue = New System.Windows.Forms.Label()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.LabelType = New System.Windows.Forms.Label()
        Me.LabelCommand = New System.Windows.Forms.Label()
        Me.LabelRange = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.LabelAppTitle = New System.Windows.Forms.Label()
        Me.ButtonDummy = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.PanelBack.SuspendLayout()
        Me.PanelBottomBack.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBoxUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMiddleBack.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBack
        '
        Me.PanelBack.BackColor = System.Drawing.Color.White
        Me.PanelBack.Controls.Add(Me.PanelBottomBack)
        Me.PanelBack.Controls.Add(Me.PanelMiddleBack)
        Me.PanelBack.Controls.Add(Me.PanelTop)
        Me.PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBack.Location = New System.Drawing.Point(1, 1)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(569, 359)
        Me.PanelBack.TabIndex = 0
        '
        'PanelBottomBack
        '
        Me.PanelBottomBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.PanelBottomBack.Controls.Add(Me.Panel3)
        Me.PanelBottomBack.Location = New System.Drawing.Point(7, 291)
        Me.PanelBottomBack.Name = "PanelBottomBack"
        Me.PanelBottomBack.Size = New System.Drawing.Size(555, 55)
        Me.PanelBottomBack.TabIndex = 13
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.LabelUpdate)
        Me.Panel3.Controls.Add(Me.PictureBoxUpdate)
        Me.Panel3.Controls.Add(Me.LabelDataformatSample)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(555, 55)
        Me.Panel3.TabIndex = 0
        '
        'LabelUpdate
        '
        Me.LabelUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelUpdate.Location = New System.Drawing.Point(471, 14)
        Me.LabelUpdate.Name = "LabelUpdate"
        Me.LabelUpdate.Size = New System.Drawing.Size(54, 29)
        Me.LabelUpdate.TabIndex = 19
        Me.LabelUpdate.Text = "Update"
        Me.LabelUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxUpdate
        '
        Me.PictureBoxUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxUpdate.Image = My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxUpdate.Location = New System.Drawing.Point(454, 8)
        Me.PictureBoxUpdate.Name = "PictureBoxUpdate"
        Me.PictureBoxUpdate.Size = New System.Drawing.Size(94, 40)
        Me.PictureBoxUpdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxUpdate.TabIndex = 18
        Me.PictureBoxUpdate.TabStop = False
        '
        'LabelDataformatSample
        '
        Me.LabelDataformatSample.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDataformatSample.AutoEllipsis = True
        Me.LabelDataformatSample.BackColor = System.Drawing.Color.White
        Me.LabelDataformatSample.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDataformatSample.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelDataformatSample.Location = New System.Drawing.Point(3, 8)
        Me.LabelDataformatSample.Name = "LabelDataformatSample"
        Me.LabelDataformatSample.Size = New System.Drawing.Size(378, 40)
        Me.LabelDataformatSample.TabIndex = 16
        Me.LabelDataformatSample.Text = "Click here to insert a sample of dataformat : " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Replace GS character with # (0x23)"
        Me.LabelDataformatSample.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelDataformatSample.Visible = False
        '
        'PanelMiddleBack
        '
        Me.PanelMiddleBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.PanelMiddleBack.Controls.Add(Me.Panel2)
        Me.PanelMiddleBack.Location = New System.Drawing.Point(7, 52)
        Me.PanelMiddleBack.Name = "PanelMiddleBack"
        Me.PanelMiddleBack.Size = New System.Drawing.Size(555, 233)
        Me.PanelMiddleBack.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.ComboBoxNewValueIDX)
        Me.Panel2.Controls.Add(Me.ComboBoxNewValue)
        Me.Panel2.Controls.Add(Me.TextBoxNewValue)
        Me.Panel2.Controls.Add(Me.LabelDefaultValue)
        Me.Panel2.Controls.Add(Me.LabelDeviceValue)
        Me.Panel2.Controls.Add(Me.LabelDescription)
        Me.Panel2.Controls.Add(Me.LabelType)
        Me.Panel2.Controls.Add(Me.LabelCommand)
        Me.Panel2.Controls.Add(Me.LabelRange)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(555, 233)
        Me.Panel2.TabIndex = 0
        '
        'ComboBoxNewValueIDX
        '
        Me.ComboBoxNewValueIDX.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxNewValueIDX.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxNewValueIDX.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxNewValueIDX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNewValueIDX.FormattingEnabled = True
        Me.ComboBoxNewValueIDX.Items.AddRange(New Object() {"RS-232", "USB Datapipe", "USB COM Port Emulation", "HID Keyboard", "PS2", "HID POS", "IBM SurePOS(Table-Top)", "IBM SurePOS(Hand-Held)", "USB CDC COM Port", "Bluetooth SPP(USB CDC)", "Bluetooth HID(HID Keyboard)", "Bluetooth BLE", "Cradle", "Ethernet", "Datalogic Magellan Aux - RS232", "2.4G Wireless Adapter", "Wiegand Port", "Bluetooth Dongle - CDC", "Bluetooth Dongle - HID POS", "Bluetooth Dongle - HID Keyboard ", "RS-485" & Global.Microsoft.VisualBasic.ChrW(9)})
        Me.ComboBoxNewValueIDX.Location = New System.Drawing.Point(434, 202)
        Me.ComboBoxNewValueIDX.Name = "ComboBoxNewValueIDX"
        Me.ComboBoxNewValueIDX.Size = New System.Drawing.Size(60, 24)
        Me.ComboBoxNewValueIDX.TabIndex = 28
        Me.ComboBoxNewValueIDX.Visible = False
        '
        'ComboBoxNewValue
        '
        Me.ComboBoxNewValue.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxNewValue.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxNewValue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxNewValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNewValue.FormattingEnabled = True
        Me.ComboBoxNewValue.Items.AddRange(New Object() {"RS-232", "USB Datapipe", "USB COM Port Emulation", "HID Keyboard", "PS2", "HID POS", "IBM SurePOS(Table-Top)", "IBM SurePOS(Hand-Held)", "USB CDC COM Port", "Bluetooth SPP(USB CDC)", "Bluetooth HID(HID Keyboard)", "Bluetooth BLE", "Cradle", "Ethernet", "Datalogic Magellan Aux - RS232", "2.4G Wireless Adapter", "Wiegand Port", "Bluetooth Dongle - CDC", "Bluetooth Dongle - HID POS", "Bluetooth Dongle - HID Keyboard ", "RS-485" & Global.Microsoft.VisualBasic.ChrW(9)})
        Me.ComboBoxNewValue.Location = New System.Drawing.Point(106, 202)
        Me.ComboBoxNewValue.Name = "ComboBoxNewValue"
        Me.ComboBoxNewValue.Size = New System.Drawing.Size(280, 24)
        Me.ComboBoxNewValue.TabIndex = 27
        Me.ComboBoxNewValue.Visible = False
        '
        'TextBoxNewValue
        '
        Me.TextBoxNewValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.TextBoxNewValue.Location = New System.Drawing.Point(106, 169)
        Me.TextBoxNewValue.Name = "TextBoxNewValue"
        Me.TextBoxNewValue.Size = New System.Drawing.Size(280, 23)
        Me.TextBoxNewValue.TabIndex = 26
        Me.TextBoxNewValue.Visible = False
        '
        'LabelDefaultValue
        '
        Me.LabelDefaultValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDefaultValue.AutoEllipsis = True
        Me.LabelDefaultValue.BackColor = System.Drawing.Color.White
        Me.LabelDefaultValue.Font = New System.Drawing.Font("Segoe UI Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDefaultValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelDefaultValue.Location = New System.Drawing.Point(103, 129)
        Me.LabelDefaultValue.Name = "LabelDefaultValue"
        Me.LabelDefaultValue.Size = New System.Drawing.Size(435, 24)
        Me.LabelDefaultValue.TabIndex = 25
        Me.LabelDefaultValue.Text = "Command :"
        Me.LabelDefaultValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelDeviceValue
        '
        Me.LabelDeviceValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDeviceValue.AutoEllipsis = True
        Me.LabelDeviceValue.BackColor = System.Drawing.Color.White
        Me.LabelDeviceValue.Font = New System.Drawing.Font("Segoe UI Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDeviceValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelDeviceValue.Location = New System.Drawing.Point(103, 91)
        Me.LabelDeviceValue.Name = "LabelDeviceValue"
        Me.LabelDeviceValue.Size = New System.Drawing.Size(435, 24)
        Me.LabelDeviceValue.TabIndex = 24
        Me.LabelDeviceValue.Text = "Command :"
        Me.LabelDeviceValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelDescription
        '
        Me.LabelDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDescription.AutoEllipsis = True
        Me.LabelDescription.BackColor = System.Drawing.Color.White
        Me.LabelDescription.Font = New System.Drawing.Font("Segoe UI Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelDescription.Location = New System.Drawing.Point(103, 53)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(435, 24)
        Me.LabelDescription.TabIndex = 23
        Me.LabelDescription.Text = "Command :"
        Me.LabelDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelType
        '
        Me.LabelType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelType.AutoEllipsis = True
        Me.LabelType.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelType.Location = New System.Drawing.Point(417, 15)
        Me.LabelType.Name = "LabelType"
        Me.LabelType.Size = New System.Drawing.Size(121, 24)
        Me.LabelType.TabIndex = 22
        Me.LabelType.Text = "type"
        Me.LabelType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelType.Visible = False
        '
        'LabelCommand
        '
        Me.LabelCommand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCommand.AutoEllipsis = True
        Me.LabelCommand.BackColor = System.Drawing.Color.White
        Me.LabelCommand.Font = New System.Drawing.Font("Segoe UI Black", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCommand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelCommand.Location = New System.Drawing.Point(103, 15)
        Me.LabelCommand.Name = "LabelCommand"
        Me.LabelCommand.Size = New System.Drawing.Size(287, 24)
        Me.LabelCommand.TabIndex = 21
        Me.LabelCommand.Text = "Command :"
        Me.LabelCommand.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRange
        '
        Me.LabelRange.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRange.AutoEllipsis = True
        Me.LabelRange.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRange.ForeColor = System.Drawing.Color.White
        Me.LabelRange.Location = New System.Drawing.Point(396, 167)
        Me.LabelRange.Name = "LabelRange"
        Me.LabelRange.Size = New System.Drawing.Size(77, 24)
        Me.LabelRange.TabIndex = 20
        Me.LabelRange.Text = "Command :"
        Me.LabelRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(10, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 24)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "New value : "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(10, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 24)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Default value : "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(10, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 24)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Device value : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 24)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 24)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Command :"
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
        Me.PanelTop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(569, 46)
        Me.PanelTop.TabIndex = 3
        '
        'LabelAppTitle
        '
        Me.LabelAppTitle.AutoEllipsis = True
        Me.LabelAppTitle.AutoSize = True
        Me.LabelAppTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAppTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelAppTitle.Location = New System.Drawing.Point(4, 11)
        Me.LabelAppTitle.Name = "LabelAppTitle"
        Me.LabelAppTitle.Size = New System.Drawing.Size(136, 25)
        Me.LabelAppTitle.TabIndex = 4
        Me.LabelAppTitle.Text = "Edit command"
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
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonClose.Location = New System.Drawing.Point(527, 9)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(28, 28)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "X"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'frmEditCommand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(571, 361)
        Me.Controls.Add(Me.PanelBack)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmEditCommand"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmEditCommand"
        Me.PanelBack.ResumeLayout(False)
        Me.PanelBottomBack.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBoxUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMiddleBack.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelBack As Panel
    Friend WithEvents PanelTop As Panel
    Friend WithEvents LabelAppTitle As Label
    Friend WithEvents ButtonDummy As Button
    Friend WithEvents ButtonClose As Button
    Friend WithEvents PanelMiddleBack As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PanelBottomBack As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LabelRange As Label
    Friend WithEvents TextBoxNewValue As TextBox
    Friend WithEvents LabelDefaultValue As Label
    Friend WithEvents LabelDeviceValue As Label
    Friend WithEvents LabelDescription As Label
    Friend WithEvents LabelType As Label
    Friend WithEvents LabelCommand As Label
    Friend WithEvents ComboBoxNewValue As ComboBox
    Friend WithEvents ComboBoxNewValueIDX As ComboBox
    Friend WithEvents LabelDataformatSample As Label
    Friend WithEvents LabelUpdate As Label
    Friend WithEvents PictureBoxUpdate As PictureBox
End Class
