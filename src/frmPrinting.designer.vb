<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPrinting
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
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.LabelAppTitle = New System.Windows.Forms.Label()
        Me.ButtonDummy = New System.Windows.Forms.Button()
        Me.PanelOuterTop = New System.Windows.Forms.Panel()
        Me.PanelInner = New System.Windows.Forms.Panel()
        Me.TextBoxPrintTitle = New System.Windows.Forms.TextBox()
        Me.LabelFontRef = New System.Windows.Forms.Label()
        Me.TextBoxSubTitle = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxPrinters = New System.Windows.Forms.ComboBox()
        Me.CheckBoxShowText = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPrintListOnLastpage = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIncludeFacdef = New System.Windows.Forms.CheckBox()
        Me.ComboBoxGap = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBarcodeType = New System.Windows.Forms.ComboBox()
        Me.LabelGapTitle = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBoxBarcodeType = New System.Windows.Forms.PictureBox()
        Me.PictureBoxGap = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPrintTitle = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSubTitle = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPrinters = New System.Windows.Forms.PictureBox()
        Me.PanelBack = New System.Windows.Forms.Panel()
        Me.LabelPreview = New System.Windows.Forms.Label()
        Me.PictureBoxPreview = New System.Windows.Forms.PictureBox()
        Me.LabelPrint = New System.Windows.Forms.Label()
        Me.PictureBoxPrint = New System.Windows.Forms.PictureBox()
        Me.PanelTop.SuspendLayout()
        Me.PanelOuterTop.SuspendLayout()
        Me.PanelInner.SuspendLayout()
        CType(Me.PictureBoxBarcodeType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPrintTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSubTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPrinters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBack.SuspendLayout()
        CType(Me.PictureBoxPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.PanelTop.Controls.Add(Me.ButtonClose)
        Me.PanelTop.Controls.Add(Me.LabelAppTitle)
        Me.PanelTop.Controls.Add(Me.ButtonDummy)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(569, 46)
        Me.PanelTop.TabIndex = 1
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.ButtonClose.Location = New System.Drawing.Point(530, 9)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(28, 28)
        Me.ButtonClose.TabIndex = 5
        Me.ButtonClose.Text = "X"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'LabelAppTitle
        '
        Me.LabelAppTitle.AutoEllipsis = True
        Me.LabelAppTitle.AutoSize = True
        Me.LabelAppTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAppTitle.ForeColor = System.Drawing.Color.White
        Me.LabelAppTitle.Location = New System.Drawing.Point(4, 11)
        Me.LabelAppTitle.Name = "LabelAppTitle"
        Me.LabelAppTitle.Size = New System.Drawing.Size(66, 25)
        Me.LabelAppTitle.TabIndex = 4
        Me.LabelAppTitle.Text = "PRINT"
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
        'PanelOuterTop
        '
        Me.PanelOuterTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.PanelOuterTop.Controls.Add(Me.PanelInner)
        Me.PanelOuterTop.Location = New System.Drawing.Point(6, 52)
        Me.PanelOuterTop.Name = "PanelOuterTop"
        Me.PanelOuterTop.Size = New System.Drawing.Size(560, 320)
        Me.PanelOuterTop.TabIndex = 9
        '
        'PanelInner
        '
        Me.PanelInner.BackColor = System.Drawing.Color.White
        Me.PanelInner.Controls.Add(Me.TextBoxPrintTitle)
        Me.PanelInner.Controls.Add(Me.LabelFontRef)
        Me.PanelInner.Controls.Add(Me.TextBoxSubTitle)
        Me.PanelInner.Controls.Add(Me.Label4)
        Me.PanelInner.Controls.Add(Me.Label3)
        Me.PanelInner.Controls.Add(Me.Label2)
        Me.PanelInner.Controls.Add(Me.ComboBoxPrinters)
        Me.PanelInner.Controls.Add(Me.CheckBoxShowText)
        Me.PanelInner.Controls.Add(Me.CheckBoxPrintListOnLastpage)
        Me.PanelInner.Controls.Add(Me.CheckBoxIncludeFacdef)
        Me.PanelInner.Controls.Add(Me.ComboBoxGap)
        Me.PanelInner.Controls.Add(Me.ComboBoxBarcodeType)
        Me.PanelInner.Controls.Add(Me.LabelGapTitle)
        Me.PanelInner.Controls.Add(Me.Label1)
        Me.PanelInner.Controls.Add(Me.PictureBoxBarcodeType)
        Me.PanelInner.Controls.Add(Me.PictureBoxGap)
        Me.PanelInner.Controls.Add(Me.PictureBoxPrintTitle)
        Me.PanelInner.Controls.Add(Me.PictureBoxSubTitle)
        Me.PanelInner.Controls.Add(Me.PictureBoxPrinters)
        Me.PanelInner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInner.Location = New System.Drawing.Point(0, 0)
        Me.PanelInner.Name = "PanelInner"
        Me.PanelInner.Size = New System.Drawing.Size(560, 320)
        Me.PanelInner.TabIndex = 0
        '
        'TextBoxPrintTitle
        '
        Me.TextBoxPrintTitle.BackColor = System.Drawing.Color.White
        Me.TextBoxPrintTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPrintTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.TextBoxPrintTitle.Location = New System.Drawing.Point(110, 169)
        Me.TextBoxPrintTitle.Name = "TextBoxPrintTitle"
        Me.TextBoxPrintTitle.Size = New System.Drawing.Size(410, 16)
        Me.TextBoxPrintTitle.TabIndex = 16
        '
        'LabelFontRef
        '
        Me.LabelFontRef.AutoSize = True
        Me.LabelFontRef.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFontRef.Location = New System.Drawing.Point(334, 49)
        Me.LabelFontRef.Name = "LabelFontRef"
        Me.LabelFontRef.Size = New System.Drawing.Size(55, 20)
        Me.LabelFontRef.TabIndex = 15
        Me.LabelFontRef.Text = "Label1"
        Me.LabelFontRef.Visible = False
        '
        'TextBoxSubTitle
        '
        Me.TextBoxSubTitle.BackColor = System.Drawing.Color.White
        Me.TextBoxSubTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxSubTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.TextBoxSubTitle.Location = New System.Drawing.Point(110, 208)
        Me.TextBoxSubTitle.Name = "TextBoxSubTitle"
        Me.TextBoxSubTitle.Size = New System.Drawing.Size(410, 16)
        Me.TextBoxSubTitle.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(10, 203)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 24)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Sub-title :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 24)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Title :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(10, 246)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 24)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Output : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxPrinters
        '
        Me.ComboBoxPrinters.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPrinters.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPrinters.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxPrinters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinters.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxPrinters.FormattingEnabled = True
        Me.ComboBoxPrinters.Items.AddRange(New Object() {"United States", "Belgium", "Brazil", "Canada (French)", "Czechoslovakia", "Denmark", "Finland (Swedish)", "France", "Germany/Austria", "Greece", "Hungary", "Israel (Hebrew)", "Italy", "Latin America", "Netherlands (Dutch)", "Norway", "Poland", "Portuagal", "Romania", "Russia", "Slovakia", "Spain", "Sweden", "Switzerland (German)", "Turkey F", "Turkey Q", "United Kindom", "Japan", "Poland(Programers)", "Czech(Programers)", "Germany(No Dead Key)", "Bulgaria (Cyrillic)", "Bulgaria (Latin)", "Serbia (Cyrillic)", "Serbia (Latin)|37:Vietnamese" & Global.Microsoft.VisualBasic.ChrW(9)})
        Me.ComboBoxPrinters.Location = New System.Drawing.Point(110, 248)
        Me.ComboBoxPrinters.Name = "ComboBoxPrinters"
        Me.ComboBoxPrinters.Size = New System.Drawing.Size(416, 24)
        Me.ComboBoxPrinters.TabIndex = 12
        '
        'CheckBoxShowText
        '
        Me.CheckBoxShowText.AutoSize = True
        Me.CheckBoxShowText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.CheckBoxShowText.Location = New System.Drawing.Point(308, 18)
        Me.CheckBoxShowText.Name = "CheckBoxShowText"
        Me.CheckBoxShowText.Size = New System.Drawing.Size(222, 19)
        Me.CheckBoxShowText.TabIndex = 11
        Me.CheckBoxShowText.Text = "Show commands below the barcode."
        Me.CheckBoxShowText.UseVisualStyleBackColor = True
        '
        'CheckBoxPrintListOnLastpage
        '
        Me.CheckBoxPrintListOnLastpage.AutoSize = True
        Me.CheckBoxPrintListOnLastpage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.CheckBoxPrintListOnLastpage.Location = New System.Drawing.Point(13, 52)
        Me.CheckBoxPrintListOnLastpage.Name = "CheckBoxPrintListOnLastpage"
        Me.CheckBoxPrintListOnLastpage.Size = New System.Drawing.Size(217, 19)
        Me.CheckBoxPrintListOnLastpage.TabIndex = 10
        Me.CheckBoxPrintListOnLastpage.Text = "Print command list on the last page."
        Me.CheckBoxPrintListOnLastpage.UseVisualStyleBackColor = True
        '
        'CheckBoxIncludeFacdef
        '
        Me.CheckBoxIncludeFacdef.AutoSize = True
        Me.CheckBoxIncludeFacdef.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.CheckBoxIncludeFacdef.Location = New System.Drawing.Point(13, 18)
        Me.CheckBoxIncludeFacdef.Name = "CheckBoxIncludeFacdef"
        Me.CheckBoxIncludeFacdef.Size = New System.Drawing.Size(202, 19)
        Me.CheckBoxIncludeFacdef.TabIndex = 9
        Me.CheckBoxIncludeFacdef.Text = "Include 'Factory default' barcode."
        Me.CheckBoxIncludeFacdef.UseVisualStyleBackColor = True
        '
        'ComboBoxGap
        '
        Me.ComboBoxGap.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxGap.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxGap.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxGap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxGap.FormattingEnabled = True
        Me.ComboBoxGap.Items.AddRange(New Object() {"Small vertical space between barcodes", "Medium vertical space between barcodes", "Large vertical space between barcodes"})
        Me.ComboBoxGap.Location = New System.Drawing.Point(110, 126)
        Me.ComboBoxGap.Name = "ComboBoxGap"
        Me.ComboBoxGap.Size = New System.Drawing.Size(416, 24)
        Me.ComboBoxGap.TabIndex = 8
        '
        'ComboBoxBarcodeType
        '
        Me.ComboBoxBarcodeType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBarcodeType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBarcodeType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxBarcodeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBarcodeType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxBarcodeType.FormattingEnabled = True
        Me.ComboBoxBarcodeType.Items.AddRange(New Object() {"1D barcodes  (for all 1D scanners)", "2D barcodes with start (for all 2D scanners)", "Single 2D barcode (for 2D scanners built after 2022)"})
        Me.ComboBoxBarcodeType.Location = New System.Drawing.Point(110, 87)
        Me.ComboBoxBarcodeType.Name = "ComboBoxBarcodeType"
        Me.ComboBoxBarcodeType.Size = New System.Drawing.Size(416, 24)
        Me.ComboBoxBarcodeType.TabIndex = 7
        '
        'LabelGapTitle
        '
        Me.LabelGapTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelGapTitle.AutoEllipsis = True
        Me.LabelGapTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGapTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelGapTitle.Location = New System.Drawing.Point(10, 124)
        Me.LabelGapTitle.Name = "LabelGapTitle"
        Me.LabelGapTitle.Size = New System.Drawing.Size(86, 24)
        Me.LabelGapTitle.TabIndex = 6
        Me.LabelGapTitle.Text = "Vertical gap : "
        Me.LabelGapTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 24)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Barcodes :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxBarcodeType
        '
        Me.PictureBoxBarcodeType.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxBarcodeType.Image = My.Resources.Resources.B428x28Green
        Me.PictureBoxBarcodeType.Location = New System.Drawing.Point(102, 83)
        Me.PictureBoxBarcodeType.Name = "PictureBoxBarcodeType"
        Me.PictureBoxBarcodeType.Size = New System.Drawing.Size(440, 32)
        Me.PictureBoxBarcodeType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxBarcodeType.TabIndex = 20
        Me.PictureBoxBarcodeType.TabStop = False
        '
        'PictureBoxGap
        '
        Me.PictureBoxGap.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxGap.Image = My.Resources.Resources.B428x28Green
        Me.PictureBoxGap.Location = New System.Drawing.Point(102, 122)
        Me.PictureBoxGap.Name = "PictureBoxGap"
        Me.PictureBoxGap.Size = New System.Drawing.Size(440, 32)
        Me.PictureBoxGap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxGap.TabIndex = 21
        Me.PictureBoxGap.TabStop = False
        '
        'PictureBoxPrintTitle
        '
        Me.PictureBoxPrintTitle.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPrintTitle.Image = My.Resources.Resources.B428x28Green
        Me.PictureBoxPrintTitle.Location = New System.Drawing.Point(102, 161)
        Me.PictureBoxPrintTitle.Name = "PictureBoxPrintTitle"
        Me.PictureBoxPrintTitle.Size = New System.Drawing.Size(440, 32)
        Me.PictureBoxPrintTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPrintTitle.TabIndex = 22
        Me.PictureBoxPrintTitle.TabStop = False
        '
        'PictureBoxSubTitle
        '
        Me.PictureBoxSubTitle.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxSubTitle.Image = My.Resources.Resources.B428x28Green
        Me.PictureBoxSubTitle.Location = New System.Drawing.Point(102, 200)
        Me.PictureBoxSubTitle.Name = "PictureBoxSubTitle"
        Me.PictureBoxSubTitle.Size = New System.Drawing.Size(440, 32)
        Me.PictureBoxSubTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSubTitle.TabIndex = 23
        Me.PictureBoxSubTitle.TabStop = False
        '
        'PictureBoxPrinters
        '
        Me.PictureBoxPrinters.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPrinters.Image = My.Resources.Resources.B428x28Green
        Me.PictureBoxPrinters.Location = New System.Drawing.Point(102, 244)
        Me.PictureBoxPrinters.Name = "PictureBoxPrinters"
        Me.PictureBoxPrinters.Size = New System.Drawing.Size(440, 32)
        Me.PictureBoxPrinters.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPrinters.TabIndex = 24
        Me.PictureBoxPrinters.TabStop = False
        '
        'PanelBack
        '
        Me.PanelBack.BackColor = System.Drawing.Color.White
        Me.PanelBack.Controls.Add(Me.LabelPreview)
        Me.PanelBack.Controls.Add(Me.PictureBoxPreview)
        Me.PanelBack.Controls.Add(Me.LabelPrint)
        Me.PanelBack.Controls.Add(Me.PictureBoxPrint)
        Me.PanelBack.Controls.Add(Me.PanelTop)
        Me.PanelBack.Controls.Add(Me.PanelOuterTop)
        Me.PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBack.Location = New System.Drawing.Point(1, 1)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(569, 422)
        Me.PanelBack.TabIndex = 10
        '
        'LabelPreview
        '
        Me.LabelPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPreview.BackColor = System.Drawing.Color.White
        Me.LabelPreview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelPreview.Location = New System.Drawing.Point(371, 383)
        Me.LabelPreview.Name = "LabelPreview"
        Me.LabelPreview.Size = New System.Drawing.Size(55, 26)
        Me.LabelPreview.TabIndex = 23
        Me.LabelPreview.Text = "Preview"
        Me.LabelPreview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxPreview
        '
        Me.PictureBoxPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxPreview.Image = My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxPreview.Location = New System.Drawing.Point(353, 376)
        Me.PictureBoxPreview.Name = "PictureBoxPreview"
        Me.PictureBoxPreview.Size = New System.Drawing.Size(90, 40)
        Me.PictureBoxPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPreview.TabIndex = 22
        Me.PictureBoxPreview.TabStop = False
        '
        'LabelPrint
        '
        Me.LabelPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPrint.BackColor = System.Drawing.Color.White
        Me.LabelPrint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.LabelPrint.Location = New System.Drawing.Point(482, 380)
        Me.LabelPrint.Name = "LabelPrint"
        Me.LabelPrint.Size = New System.Drawing.Size(40, 33)
        Me.LabelPrint.TabIndex = 21
        Me.LabelPrint.Text = "Print"
        Me.LabelPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxPrint
        '
        Me.PictureBoxPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxPrint.Image = My.Resources.Resources.B80x40GreenWhiteRounded
        Me.PictureBoxPrint.Location = New System.Drawing.Point(461, 376)
        Me.PictureBoxPrint.Name = "PictureBoxPrint"
        Me.PictureBoxPrint.Size = New System.Drawing.Size(90, 40)
        Me.PictureBoxPrint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPrint.TabIndex = 20
        Me.PictureBoxPrint.TabStop = False
        '
        'frmPrinting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(571, 424)
        Me.Controls.Add(Me.PanelBack)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmPrinting"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPrinting"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelOuterTop.ResumeLayout(False)
        Me.PanelInner.ResumeLayout(False)
        Me.PanelInner.PerformLayout()
        CType(Me.PictureBoxBarcodeType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPrintTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSubTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPrinters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBack.ResumeLayout(False)
        CType(Me.PictureBoxPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As Panel
    Friend WithEvents LabelAppTitle As Label
    Friend WithEvents ButtonDummy As Button
    Friend WithEvents PanelOuterTop As Panel
    Friend WithEvents PanelInner As Panel
    Friend WithEvents ComboBoxGap As ComboBox
    Friend WithEvents ComboBoxBarcodeType As ComboBox
    Friend WithEvents LabelGapTitle As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ComboBoxPrinters As ComboBox
    Friend WithEvents CheckBoxShowText As CheckBox
    Friend WithEvents CheckBoxPrintListOnLastpage As CheckBox
    Friend WithEvents CheckBoxIncludeFacdef As CheckBox
    Friend WithEvents TextBoxSubTitle As TextBox
    Friend WithEvents TextBoxPrintTitle As TextBox
    Friend WithEvents LabelFontRef As Label
    Friend WithEvents PanelBack As Panel
    Friend WithEvents LabelPreview As Label
    Friend WithEvents PictureBoxPreview As PictureBox
    Friend WithEvents LabelPrint As Label
    Friend WithEvents PictureBoxPrint As PictureBox
    Friend WithEvents PictureBoxBarcodeType As PictureBox
    Friend WithEvents PictureBoxGap As PictureBox
    Friend WithEvents PictureBoxPrintTitle As PictureBox
    Friend WithEvents PictureBoxSubTitle As PictureBox
    Friend WithEvents PictureBoxPrinters As PictureBox
    Friend WithEvents ButtonClose As Button
End Class
