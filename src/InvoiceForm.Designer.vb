Imports App.Resources

Partial Class InvoiceForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceForm))
        Me.CustomerIdLabel = New System.Windows.Forms.Label
        Me.CustomerNameBox = New System.Windows.Forms.TextBox
        Me.SaleCodeLabel = New System.Windows.Forms.Label
        Me.SaleCodeBox = New System.Windows.Forms.TextBox
        Me.SaleDateLabel = New System.Windows.Forms.Label
        Me.SaleDatePicker = New System.Windows.Forms.DateTimePicker
        Me.ItemGrid = New System.Windows.Forms.DataGridView
        Me.ProductIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ButtonColumn = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ProductCodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ProductDescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaleQtyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnitPriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DiscountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DiscountPriceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmountColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustomerNameLabel = New System.Windows.Forms.Label
        Me.DeliveryAddressBox = New System.Windows.Forms.TextBox
        Me.DueDateLabel = New System.Windows.Forms.Label
        Me.DeliveryAddressLabel = New System.Windows.Forms.Label
        Me.SaleNoteLabel = New System.Windows.Forms.Label
        Me.SaleNoteBox = New System.Windows.Forms.TextBox
        Me.PurchaseOrderLabel = New System.Windows.Forms.Label
        Me.CustomerPoBox = New System.Windows.Forms.TextBox
        Me.AdditionalDiscountLabel = New System.Windows.Forms.Label
        Me.TaxTotalLabel = New System.Windows.Forms.Label
        Me.VatRateLabel = New System.Windows.Forms.Label
        Me.VatTotalLabel = New System.Windows.Forms.Label
        Me.DiscountLabel = New System.Windows.Forms.Label
        Me.SubtotalLabel = New System.Windows.Forms.Label
        Me.VatCodeLabel = New System.Windows.Forms.Label
        Me.TaxNoteBox = New System.Windows.Forms.TextBox
        Me.TaxIncludedCheckBox = New System.Windows.Forms.CheckBox
        Me.DetailTabControl = New System.Windows.Forms.TabControl
        Me.ItemsTabPage = New System.Windows.Forms.TabPage
        Me.CodeFormatButton = New System.Windows.Forms.Button
        Me.CustomerIdButton = New System.Windows.Forms.Button
        Me.DueDayBox = New NumericTextBox
        Me.NotesTabPage = New System.Windows.Forms.TabPage
        Me.SaleValueLabel = New System.Windows.Forms.Label
        Me.SaleValueBox = New NumericTextBox
        Me.VatBox = New NumericTextBox
        Me.VatTotalBox = New NumericTextBox
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.FormatCodeMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator4 = New System.Windows.Forms.ToolStripSeparator
        Me.CustomerMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SeparatorAfterRestore = New System.Windows.Forms.ToolStripSeparator
        Me.DatabaseMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.BackupMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDeliveryOrderMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDeliveryOrder2Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintInvoiceMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintInvoiceDiscountMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintCustom1Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintCustom2Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintCustom3Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintCustom4Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintReceiptMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TutorialMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContactUsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SpecialUpdateMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OkButton = New System.Windows.Forms.Button
        Me.NewButton = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.SalesOrderTextBox = New NumericTextBox
        Me.SaleVatTotalBox = New NumericTextBox
        Me.AdditionalDiscountBox = New NumericTextBox
        Me.SaleTotalBox = New NumericTextBox
        Me.SubTotalBox = New NumericTextBox
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailTabControl.SuspendLayout()
        Me.ItemsTabPage.SuspendLayout()
        Me.NotesTabPage.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomerIdLabel
        '
        Me.CustomerIdLabel.AutoSize = True
        Me.CustomerIdLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerIdLabel.Location = New System.Drawing.Point(8, 13)
        Me.CustomerIdLabel.Name = StringTable.GetString104()
        Me.CustomerIdLabel.Size = New System.Drawing.Size(57, 13)
        Me.CustomerIdLabel.TabIndex = 0
        Me.CustomerIdLabel.Text = StringTable.GetString713()
        '
        'CustomerNameBox
        '
        Me.CustomerNameBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomerNameBox.Enabled = False
        Me.CustomerNameBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerNameBox.Location = New System.Drawing.Point(76, 9)
        Me.CustomerNameBox.Name = StringTable.GetString639()
        Me.CustomerNameBox.Size = New System.Drawing.Size(336, 21)
        Me.CustomerNameBox.TabIndex = 2
        '
        'SaleCodeLabel
        '
        Me.SaleCodeLabel.AutoSize = True
        Me.SaleCodeLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleCodeLabel.Location = New System.Drawing.Point(646, 13)
        Me.SaleCodeLabel.Name = StringTable.GetString219()
        Me.SaleCodeLabel.Size = New System.Drawing.Size(74, 13)
        Me.SaleCodeLabel.TabIndex = 5
        Me.SaleCodeLabel.Text = StringTable.GetString714()
        '
        'SaleCodeBox
        '
        Me.SaleCodeBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SaleCodeBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleCodeBox.Location = New System.Drawing.Point(726, 9)
        Me.SaleCodeBox.MaxLength = 15
        Me.SaleCodeBox.Name = StringTable.GetString715()
        Me.SaleCodeBox.Size = New System.Drawing.Size(110, 21)
        Me.SaleCodeBox.TabIndex = 2
        '
        'SaleDateLabel
        '
        Me.SaleDateLabel.AutoSize = True
        Me.SaleDateLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleDateLabel.Location = New System.Drawing.Point(646, 42)
        Me.SaleDateLabel.Name = StringTable.GetString695()
        Me.SaleDateLabel.Size = New System.Drawing.Size(75, 13)
        Me.SaleDateLabel.TabIndex = 9
        Me.SaleDateLabel.Text = StringTable.GetString716()
        '
        'SaleDatePicker
        '
        Me.SaleDatePicker.Checked = False
        Me.SaleDatePicker.CustomFormat = StringTable.GetString717()
        Me.SaleDatePicker.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.SaleDatePicker.Location = New System.Drawing.Point(726, 37)
        Me.SaleDatePicker.Name = StringTable.GetString718()
        Me.SaleDatePicker.Size = New System.Drawing.Size(110, 21)
        Me.SaleDatePicker.TabIndex = 4
        '
        'ItemGrid
        '
        Me.ItemGrid.AllowUserToResizeColumns = False
        Me.ItemGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ItemGrid.BackgroundColor = System.Drawing.Color.White
        Me.ItemGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.ItemGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle1.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ItemGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ItemGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductIdColumn, Me.ButtonColumn, Me.ProductCodeColumn, Me.ProductDescriptionColumn, Me.SaleQtyColumn, Me.UnitColumn, Me.UnitPriceColumn, Me.DiscountColumn, Me.DiscountPriceColumn, Me.AmountColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Orange
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ItemGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.ItemGrid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ItemGrid.EnableHeadersVisualStyles = False
        Me.ItemGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ItemGrid.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ItemGrid.Location = New System.Drawing.Point(3, 117)
        Me.ItemGrid.Margin = New System.Windows.Forms.Padding(2)
        Me.ItemGrid.MultiSelect = False
        Me.ItemGrid.Name = StringTable.GetString65()
        Me.ItemGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Orange
        DataGridViewCellStyle3.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ItemGrid.RowHeadersVisible = False
        Me.ItemGrid.RowHeadersWidth = 24
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemGrid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.ItemGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ItemGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ItemGrid.Size = New System.Drawing.Size(870, 243)
        Me.ItemGrid.StandardTab = True
        Me.ItemGrid.TabIndex = 7
        '
        'ProductIdColumn
        '
        Me.ProductIdColumn.DataPropertyName = StringTable.GetString589()
        Me.ProductIdColumn.HeaderText = StringTable.GetString589()
        Me.ProductIdColumn.Name = StringTable.GetString589()
        Me.ProductIdColumn.Visible = False
        '
        'ButtonColumn
        '
        Me.ButtonColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ButtonColumn.DataPropertyName = StringTable.GetString719()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ButtonColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.ButtonColumn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonColumn.HeaderText = StringTable.GetString109()
        Me.ButtonColumn.MinimumWidth = 25
        Me.ButtonColumn.Name = StringTable.GetString719()
        Me.ButtonColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ButtonColumn.Text = StringTable.GetString109()
        Me.ButtonColumn.Width = 25
        '
        'ProductCodeColumn
        '
        Me.ProductCodeColumn.DataPropertyName = StringTable.GetString590()
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProductCodeColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.ProductCodeColumn.HeaderText = StringTable.GetString664()
        Me.ProductCodeColumn.MaxInputLength = 20
        Me.ProductCodeColumn.Name = StringTable.GetString590()
        Me.ProductCodeColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ProductCodeColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ProductDescriptionColumn
        '
        Me.ProductDescriptionColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProductDescriptionColumn.DataPropertyName = StringTable.GetString720()
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProductDescriptionColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.ProductDescriptionColumn.HeaderText = StringTable.GetString665()
        Me.ProductDescriptionColumn.MaxInputLength = 255
        Me.ProductDescriptionColumn.Name = StringTable.GetString720()
        Me.ProductDescriptionColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SaleQtyColumn
        '
        Me.SaleQtyColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.SaleQtyColumn.DataPropertyName = StringTable.GetString721()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = StringTable.GetString66()
        DataGridViewCellStyle8.NullValue = StringTable.GetString169()
        Me.SaleQtyColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.SaleQtyColumn.HeaderText = StringTable.GetString722()
        Me.SaleQtyColumn.MaxInputLength = 12
        Me.SaleQtyColumn.Name = StringTable.GetString721()
        Me.SaleQtyColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SaleQtyColumn.Width = 60
        '
        'UnitColumn
        '
        Me.UnitColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.UnitColumn.DataPropertyName = StringTable.GetString592()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Gray
        Me.UnitColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.UnitColumn.HeaderText = StringTable.GetString666()
        Me.UnitColumn.MaxInputLength = 5
        Me.UnitColumn.Name = StringTable.GetString592()
        Me.UnitColumn.ReadOnly = True
        Me.UnitColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UnitColumn.Width = 50
        '
        'UnitPriceColumn
        '
        Me.UnitPriceColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.UnitPriceColumn.DataPropertyName = StringTable.GetString723()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = StringTable.GetString66()
        DataGridViewCellStyle10.NullValue = StringTable.GetString169()
        Me.UnitPriceColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.UnitPriceColumn.HeaderText = StringTable.GetString724()
        Me.UnitPriceColumn.MaxInputLength = 12
        Me.UnitPriceColumn.Name = StringTable.GetString723()
        Me.UnitPriceColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UnitPriceColumn.Width = 85
        '
        'DiscountColumn
        '
        Me.DiscountColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DiscountColumn.DataPropertyName = StringTable.GetString725()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = StringTable.GetString726()
        DataGridViewCellStyle11.NullValue = StringTable.GetString169()
        Me.DiscountColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.DiscountColumn.HeaderText = StringTable.GetString668()
        Me.DiscountColumn.MaxInputLength = 9
        Me.DiscountColumn.Name = StringTable.GetString725()
        Me.DiscountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DiscountColumn.Width = 50
        '
        'DiscountPriceColumn
        '
        Me.DiscountPriceColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DiscountPriceColumn.DataPropertyName = StringTable.GetString727()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = StringTable.GetString66()
        DataGridViewCellStyle12.NullValue = StringTable.GetString169()
        Me.DiscountPriceColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.DiscountPriceColumn.HeaderText = StringTable.GetString668()
        Me.DiscountPriceColumn.Name = StringTable.GetString727()
        Me.DiscountPriceColumn.Width = 85
        '
        'AmountColumn
        '
        Me.AmountColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.AmountColumn.DataPropertyName = StringTable.GetString728()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle13.Format = StringTable.GetString66()
        DataGridViewCellStyle13.NullValue = StringTable.GetString169()
        Me.AmountColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.AmountColumn.HeaderText = StringTable.GetString729()
        Me.AmountColumn.MaxInputLength = 12
        Me.AmountColumn.Name = StringTable.GetString728()
        Me.AmountColumn.ReadOnly = True
        Me.AmountColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AmountColumn.Width = 85
        '
        'CustomerNameLabel
        '
        Me.CustomerNameLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerNameLabel.Location = New System.Drawing.Point(8, 38)
        Me.CustomerNameLabel.Name = StringTable.GetString643()
        Me.CustomerNameLabel.Size = New System.Drawing.Size(63, 31)
        Me.CustomerNameLabel.TabIndex = 15
        Me.CustomerNameLabel.Text = StringTable.GetString730()
        '
        'DeliveryAddressBox
        '
        Me.DeliveryAddressBox.AcceptsReturn = True
        Me.DeliveryAddressBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DeliveryAddressBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeliveryAddressBox.Location = New System.Drawing.Point(76, 36)
        Me.DeliveryAddressBox.MaxLength = 250
        Me.DeliveryAddressBox.Multiline = True
        Me.DeliveryAddressBox.Name = StringTable.GetString731()
        Me.DeliveryAddressBox.Size = New System.Drawing.Size(336, 46)
        Me.DeliveryAddressBox.TabIndex = 1
        '
        'DueDateLabel
        '
        Me.DueDateLabel.AutoSize = True
        Me.DueDateLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DueDateLabel.Location = New System.Drawing.Point(758, 67)
        Me.DueDateLabel.Name = StringTable.GetString137()
        Me.DueDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.DueDateLabel.TabIndex = 44
        Me.DueDateLabel.Text = StringTable.GetString648()
        '
        'DeliveryAddressLabel
        '
        Me.DeliveryAddressLabel.AutoSize = True
        Me.DeliveryAddressLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeliveryAddressLabel.Location = New System.Drawing.Point(646, 68)
        Me.DeliveryAddressLabel.Name = StringTable.GetString645()
        Me.DeliveryAddressLabel.Size = New System.Drawing.Size(69, 13)
        Me.DeliveryAddressLabel.TabIndex = 42
        Me.DeliveryAddressLabel.Text = StringTable.GetString732()
        '
        'SaleNoteLabel
        '
        Me.SaleNoteLabel.AutoSize = True
        Me.SaleNoteLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleNoteLabel.Location = New System.Drawing.Point(11, 419)
        Me.SaleNoteLabel.Name = StringTable.GetString697()
        Me.SaleNoteLabel.Size = New System.Drawing.Size(46, 13)
        Me.SaleNoteLabel.TabIndex = 59
        Me.SaleNoteLabel.Text = StringTable.GetString733()
        '
        'SaleNoteBox
        '
        Me.SaleNoteBox.AcceptsReturn = True
        Me.SaleNoteBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SaleNoteBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleNoteBox.Location = New System.Drawing.Point(12, 438)
        Me.SaleNoteBox.MaxLength = 300
        Me.SaleNoteBox.Multiline = True
        Me.SaleNoteBox.Name = StringTable.GetString734()
        Me.SaleNoteBox.Size = New System.Drawing.Size(336, 81)
        Me.SaleNoteBox.TabIndex = 8
        '
        'PurchaseOrderLabel
        '
        Me.PurchaseOrderLabel.AutoSize = True
        Me.PurchaseOrderLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchaseOrderLabel.Location = New System.Drawing.Point(646, 94)
        Me.PurchaseOrderLabel.Name = StringTable.GetString647()
        Me.PurchaseOrderLabel.Size = New System.Drawing.Size(41, 13)
        Me.PurchaseOrderLabel.TabIndex = 61
        Me.PurchaseOrderLabel.Text = StringTable.GetString735()
        '
        'CustomerPoBox
        '
        Me.CustomerPoBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomerPoBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerPoBox.Location = New System.Drawing.Point(726, 91)
        Me.CustomerPoBox.MaxLength = 50
        Me.CustomerPoBox.Name = StringTable.GetString736()
        Me.CustomerPoBox.Size = New System.Drawing.Size(133, 21)
        Me.CustomerPoBox.TabIndex = 6
        '
        'AdditionalDiscountLabel
        '
        Me.AdditionalDiscountLabel.AutoSize = True
        Me.AdditionalDiscountLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdditionalDiscountLabel.Location = New System.Drawing.Point(673, 422)
        Me.AdditionalDiscountLabel.Name = StringTable.GetString737()
        Me.AdditionalDiscountLabel.Size = New System.Drawing.Size(106, 13)
        Me.AdditionalDiscountLabel.TabIndex = 142
        Me.AdditionalDiscountLabel.Text = StringTable.GetString738()
        '
        'TaxTotalLabel
        '
        Me.TaxTotalLabel.AutoSize = True
        Me.TaxTotalLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxTotalLabel.Location = New System.Drawing.Point(14, 88)
        Me.TaxTotalLabel.Name = StringTable.GetString739()
        Me.TaxTotalLabel.Size = New System.Drawing.Size(53, 13)
        Me.TaxTotalLabel.TabIndex = 141
        Me.TaxTotalLabel.Text = StringTable.GetString740()
        '
        'VatRateLabel
        '
        Me.VatRateLabel.AutoSize = True
        Me.VatRateLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VatRateLabel.Location = New System.Drawing.Point(14, 61)
        Me.VatRateLabel.Name = StringTable.GetString741()
        Me.VatRateLabel.Size = New System.Drawing.Size(26, 13)
        Me.VatRateLabel.TabIndex = 140
        Me.VatRateLabel.Text = StringTable.GetString742()
        '
        'VatTotalLabel
        '
        Me.VatTotalLabel.AutoSize = True
        Me.VatTotalLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VatTotalLabel.Location = New System.Drawing.Point(375, 475)
        Me.VatTotalLabel.Name = StringTable.GetString743()
        Me.VatTotalLabel.Size = New System.Drawing.Size(81, 13)
        Me.VatTotalLabel.TabIndex = 148
        Me.VatTotalLabel.Text = StringTable.GetString744()
        '
        'DiscountLabel
        '
        Me.DiscountLabel.AutoSize = True
        Me.DiscountLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountLabel.Location = New System.Drawing.Point(375, 448)
        Me.DiscountLabel.Name = StringTable.GetString649()
        Me.DiscountLabel.Size = New System.Drawing.Size(91, 13)
        Me.DiscountLabel.TabIndex = 146
        Me.DiscountLabel.Text = StringTable.GetString745()
        '
        'SubtotalLabel
        '
        Me.SubtotalLabel.AutoSize = True
        Me.SubtotalLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtotalLabel.Location = New System.Drawing.Point(375, 422)
        Me.SubtotalLabel.Name = StringTable.GetString746()
        Me.SubtotalLabel.Size = New System.Drawing.Size(52, 13)
        Me.SubtotalLabel.TabIndex = 144
        Me.SubtotalLabel.Text = StringTable.GetString747()
        '
        'VatCodeLabel
        '
        Me.VatCodeLabel.AutoSize = True
        Me.VatCodeLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VatCodeLabel.Location = New System.Drawing.Point(11, 159)
        Me.VatCodeLabel.Name = StringTable.GetString748()
        Me.VatCodeLabel.Size = New System.Drawing.Size(75, 13)
        Me.VatCodeLabel.TabIndex = 171
        Me.VatCodeLabel.Text = StringTable.GetString749()
        '
        'TaxNoteBox
        '
        Me.TaxNoteBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxNoteBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxNoteBox.Location = New System.Drawing.Point(13, 175)
        Me.TaxNoteBox.MaxLength = 250
        Me.TaxNoteBox.Multiline = True
        Me.TaxNoteBox.Name = StringTable.GetString750()
        Me.TaxNoteBox.Size = New System.Drawing.Size(374, 60)
        Me.TaxNoteBox.TabIndex = 11
        '
        'TaxIncludedCheckBox
        '
        Me.TaxIncludedCheckBox.AutoSize = True
        Me.TaxIncludedCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.TaxIncludedCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TaxIncludedCheckBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxIncludedCheckBox.Location = New System.Drawing.Point(15, 8)
        Me.TaxIncludedCheckBox.Name = StringTable.GetString751()
        Me.TaxIncludedCheckBox.Size = New System.Drawing.Size(124, 17)
        Me.TaxIncludedCheckBox.TabIndex = 9
        Me.TaxIncludedCheckBox.Text = StringTable.GetString752()
        Me.TaxIncludedCheckBox.UseVisualStyleBackColor = False
        '
        'DetailTabControl
        '
        Me.DetailTabControl.Controls.Add(Me.ItemsTabPage)
        Me.DetailTabControl.Controls.Add(Me.NotesTabPage)
        Me.DetailTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.DetailTabControl.Location = New System.Drawing.Point(0, 28)
        Me.DetailTabControl.Name = StringTable.GetString753()
        Me.DetailTabControl.SelectedIndex = 0
        Me.DetailTabControl.Size = New System.Drawing.Size(884, 389)
        Me.DetailTabControl.TabIndex = 201
        '
        'ItemsTabPage
        '
        Me.ItemsTabPage.BackColor = System.Drawing.Color.Moccasin
        Me.ItemsTabPage.Controls.Add(Me.CodeFormatButton)
        Me.ItemsTabPage.Controls.Add(Me.CustomerIdButton)
        Me.ItemsTabPage.Controls.Add(Me.CustomerIdLabel)
        Me.ItemsTabPage.Controls.Add(Me.SaleCodeBox)
        Me.ItemsTabPage.Controls.Add(Me.SaleCodeLabel)
        Me.ItemsTabPage.Controls.Add(Me.SaleDateLabel)
        Me.ItemsTabPage.Controls.Add(Me.SaleDatePicker)
        Me.ItemsTabPage.Controls.Add(Me.ItemGrid)
        Me.ItemsTabPage.Controls.Add(Me.CustomerNameBox)
        Me.ItemsTabPage.Controls.Add(Me.DeliveryAddressBox)
        Me.ItemsTabPage.Controls.Add(Me.CustomerNameLabel)
        Me.ItemsTabPage.Controls.Add(Me.DeliveryAddressLabel)
        Me.ItemsTabPage.Controls.Add(Me.DueDayBox)
        Me.ItemsTabPage.Controls.Add(Me.DueDateLabel)
        Me.ItemsTabPage.Controls.Add(Me.CustomerPoBox)
        Me.ItemsTabPage.Controls.Add(Me.PurchaseOrderLabel)
        Me.ItemsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.ItemsTabPage.Name = StringTable.GetString754()
        Me.ItemsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ItemsTabPage.Size = New System.Drawing.Size(876, 363)
        Me.ItemsTabPage.TabIndex = 0
        Me.ItemsTabPage.Text = StringTable.GetString755()
        '
        'CodeFormatButton
        '
        Me.CodeFormatButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CodeFormatButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CodeFormatButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CodeFormatButton.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeFormatButton.Image = CType(IconSet.CodeIcon, System.Drawing.Image)
        Me.CodeFormatButton.Location = New System.Drawing.Point(835, 9)
        Me.CodeFormatButton.Name = StringTable.GetString756()
        Me.CodeFormatButton.Size = New System.Drawing.Size(24, 21)
        Me.CodeFormatButton.TabIndex = 3
        Me.CodeFormatButton.Tag = StringTable.GetString169()
        Me.CodeFormatButton.UseVisualStyleBackColor = False
        '
        'CustomerIdButton
        '
        Me.CustomerIdButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CustomerIdButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CustomerIdButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CustomerIdButton.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomerIdButton.Image = CType(IconSet.SearchIcon, System.Drawing.Image)
        Me.CustomerIdButton.Location = New System.Drawing.Point(411, 9)
        Me.CustomerIdButton.Name = StringTable.GetString757()
        Me.CustomerIdButton.Size = New System.Drawing.Size(24, 21)
        Me.CustomerIdButton.TabIndex = 0
        Me.CustomerIdButton.Tag = StringTable.GetString169()
        Me.CustomerIdButton.UseVisualStyleBackColor = False
        '
        'DueDayBox
        '
        Me.DueDayBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DueDayBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DueDayBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DueDayBox.ForeColor = System.Drawing.Color.Black
        Me.DueDayBox.Location = New System.Drawing.Point(726, 64)
        Me.DueDayBox.MaxDecimals = CType(0, Byte)
        Me.DueDayBox.Name = StringTable.GetString758()
        Me.DueDayBox.Size = New System.Drawing.Size(26, 21)
        Me.DueDayBox.Suffix = Nothing
        Me.DueDayBox.TabIndex = 5
        '
        'NotesTabPage
        '
        Me.NotesTabPage.BackColor = System.Drawing.Color.Moccasin
        Me.NotesTabPage.Controls.Add(Me.SaleValueLabel)
        Me.NotesTabPage.Controls.Add(Me.TaxIncludedCheckBox)
        Me.NotesTabPage.Controls.Add(Me.VatRateLabel)
        Me.NotesTabPage.Controls.Add(Me.TaxTotalLabel)
        Me.NotesTabPage.Controls.Add(Me.TaxNoteBox)
        Me.NotesTabPage.Controls.Add(Me.VatCodeLabel)
        Me.NotesTabPage.Controls.Add(Me.SaleValueBox)
        Me.NotesTabPage.Controls.Add(Me.VatBox)
        Me.NotesTabPage.Controls.Add(Me.VatTotalBox)
        Me.NotesTabPage.Location = New System.Drawing.Point(4, 22)
        Me.NotesTabPage.Name = StringTable.GetString759()
        Me.NotesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.NotesTabPage.Size = New System.Drawing.Size(876, 363)
        Me.NotesTabPage.TabIndex = 1
        Me.NotesTabPage.Text = StringTable.GetString760()
        '
        'SaleValueLabel
        '
        Me.SaleValueLabel.AutoSize = True
        Me.SaleValueLabel.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleValueLabel.Location = New System.Drawing.Point(14, 34)
        Me.SaleValueLabel.Name = StringTable.GetString761()
        Me.SaleValueLabel.Size = New System.Drawing.Size(76, 13)
        Me.SaleValueLabel.TabIndex = 202
        Me.SaleValueLabel.Text = StringTable.GetString762()
        '
        'SaleValueBox
        '
        Me.SaleValueBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SaleValueBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SaleValueBox.Editable = False
        Me.SaleValueBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleValueBox.ForeColor = System.Drawing.Color.Black
        Me.SaleValueBox.Location = New System.Drawing.Point(96, 31)
        Me.SaleValueBox.MaxDecimals = CType(0, Byte)
        Me.SaleValueBox.Name = StringTable.GetString763()
        Me.SaleValueBox.Size = New System.Drawing.Size(91, 21)
        Me.SaleValueBox.Suffix = Nothing
        Me.SaleValueBox.TabIndex = 201
        '
        'VatBox
        '
        Me.VatBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VatBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.VatBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VatBox.ForeColor = System.Drawing.Color.Black
        Me.VatBox.Location = New System.Drawing.Point(96, 58)
        Me.VatBox.MaxDecimals = CType(0, Byte)
        Me.VatBox.Name = StringTable.GetString764()
        Me.VatBox.Size = New System.Drawing.Size(40, 21)
        Me.VatBox.Suffix = Nothing
        Me.VatBox.TabIndex = 10
        '
        'VatTotalBox
        '
        Me.VatTotalBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VatTotalBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.VatTotalBox.Editable = False
        Me.VatTotalBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VatTotalBox.ForeColor = System.Drawing.Color.Black
        Me.VatTotalBox.Location = New System.Drawing.Point(96, 85)
        Me.VatTotalBox.MaxDecimals = CType(0, Byte)
        Me.VatTotalBox.Name = StringTable.GetString765()
        Me.VatTotalBox.Size = New System.Drawing.Size(91, 21)
        Me.VatTotalBox.Suffix = Nothing
        Me.VatTotalBox.TabIndex = 104
        '
        'MainMenu
        '
        Me.MainMenu.Font = New System.Drawing.Font(StringTable.GetString766(), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.PrintMenu, Me.HelpMenu, Me.ExitMenu})
        Me.MainMenu.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = StringTable.GetString84()
        Me.MainMenu.Size = New System.Drawing.Size(884, 28)
        Me.MainMenu.TabIndex = 235
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsMenuItem, Me.MenuSeparator, Me.FormatCodeMenu, Me.Separator4, Me.CustomerMenu, Me.ProductMenu, Me.SeparatorAfterRestore, Me.DatabaseMenu})
        Me.FileMenuItem.Image = CType(IconSet.FileIcon, System.Drawing.Image)
        Me.FileMenuItem.Name = StringTable.GetString48()
        Me.FileMenuItem.Size = New System.Drawing.Size(111, 24)
        Me.FileMenuItem.Text = StringTable.GetString767()
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.Image = CType(IconSet.SettingsIcon, System.Drawing.Image)
        Me.SettingsMenuItem.Name = StringTable.GetString768()
        Me.SettingsMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.SettingsMenuItem.Size = New System.Drawing.Size(297, 24)
        Me.SettingsMenuItem.Text = StringTable.GetString769()
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = StringTable.GetString605()
        Me.MenuSeparator.Size = New System.Drawing.Size(294, 6)
        '
        'FormatCodeMenu
        '
        Me.FormatCodeMenu.Image = CType(IconSet.CodeIcon, System.Drawing.Image)
        Me.FormatCodeMenu.Name = StringTable.GetString770()
        Me.FormatCodeMenu.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.FormatCodeMenu.Size = New System.Drawing.Size(297, 24)
        Me.FormatCodeMenu.Text = StringTable.GetString771()
        '
        'Separator4
        '
        Me.Separator4.Name = StringTable.GetString772()
        Me.Separator4.Size = New System.Drawing.Size(294, 6)
        '
        'CustomerMenu
        '
        Me.CustomerMenu.Image = CType(IconSet.CustomerIcon, System.Drawing.Image)
        Me.CustomerMenu.Name = StringTable.GetString773()
        Me.CustomerMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.CustomerMenu.Size = New System.Drawing.Size(297, 24)
        Me.CustomerMenu.Text = StringTable.GetString774()
        '
        'ProductMenu
        '
        Me.ProductMenu.Image = CType(IconSet.ProductIcon, System.Drawing.Image)
        Me.ProductMenu.Name = StringTable.GetString775()
        Me.ProductMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ProductMenu.Size = New System.Drawing.Size(297, 24)
        Me.ProductMenu.Text = StringTable.GetString776()
        '
        'SeparatorAfterRestore
        '
        Me.SeparatorAfterRestore.Name = StringTable.GetString56()
        Me.SeparatorAfterRestore.Size = New System.Drawing.Size(294, 6)
        '
        'DatabaseMenu
        '
        Me.DatabaseMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupMenu, Me.RestoreMenu, Me.ResetMenu})
        Me.DatabaseMenu.Image = CType(IconSet.DatabaseIcon, System.Drawing.Image)
        Me.DatabaseMenu.Name = StringTable.GetString777()
        Me.DatabaseMenu.Size = New System.Drawing.Size(297, 24)
        Me.DatabaseMenu.Text = StringTable.GetString778()
        '
        'BackupMenu
        '
        Me.BackupMenu.Image = CType(IconSet.BackupIcon, System.Drawing.Image)
        Me.BackupMenu.Name = StringTable.GetString72()
        Me.BackupMenu.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.BackupMenu.Size = New System.Drawing.Size(180, 24)
        Me.BackupMenu.Text = StringTable.GetString779()
        '
        'RestoreMenu
        '
        Me.RestoreMenu.Image = CType(IconSet.RestoreIcon, System.Drawing.Image)
        Me.RestoreMenu.Name = StringTable.GetString74()
        Me.RestoreMenu.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.RestoreMenu.Size = New System.Drawing.Size(180, 24)
        Me.RestoreMenu.Text = StringTable.GetString75()
        '
        'ResetMenu
        '
        Me.ResetMenu.Image = CType(IconSet.ResetIcon, System.Drawing.Image)
        Me.ResetMenu.Name = StringTable.GetString780()
        Me.ResetMenu.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.ResetMenu.Size = New System.Drawing.Size(180, 24)
        Me.ResetMenu.Text = StringTable.GetString781()
        '
        'PrintMenu
        '
        Me.PrintMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintDeliveryOrderMenu, Me.PrintDeliveryOrder2Menu, Me.Separator2, Me.PrintInvoiceMenu, Me.PrintInvoiceDiscountMenu, Me.PrintCustom1Menu, Me.PrintCustom2Menu, Me.PrintCustom3Menu, Me.PrintCustom4Menu, Me.Separator3, Me.PrintReceiptMenu})
        Me.PrintMenu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintMenu.Name = StringTable.GetString782()
        Me.PrintMenu.Size = New System.Drawing.Size(165, 24)
        Me.PrintMenu.Text = StringTable.GetString783()
        '
        'PrintDeliveryOrderMenu
        '
        Me.PrintDeliveryOrderMenu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintDeliveryOrderMenu.Name = StringTable.GetString784()
        Me.PrintDeliveryOrderMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.PrintDeliveryOrderMenu.Size = New System.Drawing.Size(297, 24)
        Me.PrintDeliveryOrderMenu.Text = StringTable.GetString785()
        '
        'PrintDeliveryOrder2Menu
        '
        Me.PrintDeliveryOrder2Menu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintDeliveryOrder2Menu.Name = StringTable.GetString786()
        Me.PrintDeliveryOrder2Menu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.PrintDeliveryOrder2Menu.Size = New System.Drawing.Size(297, 24)
        Me.PrintDeliveryOrder2Menu.Text = StringTable.GetString787()
        '
        'Separator2
        '
        Me.Separator2.Name = StringTable.GetString788()
        Me.Separator2.Size = New System.Drawing.Size(294, 6)
        '
        'PrintInvoiceMenu
        '
        Me.PrintInvoiceMenu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintInvoiceMenu.Name = StringTable.GetString789()
        Me.PrintInvoiceMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.PrintInvoiceMenu.Size = New System.Drawing.Size(297, 24)
        Me.PrintInvoiceMenu.Text = StringTable.GetString790()
        '
        'PrintInvoiceDiscountMenu
        '
        Me.PrintInvoiceDiscountMenu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintInvoiceDiscountMenu.Name = StringTable.GetString791()
        Me.PrintInvoiceDiscountMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.PrintInvoiceDiscountMenu.Size = New System.Drawing.Size(297, 24)
        Me.PrintInvoiceDiscountMenu.Text = StringTable.GetString792()
        '
        'PrintCustom1Menu
        '
        Me.PrintCustom1Menu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintCustom1Menu.Name = StringTable.GetString793()
        Me.PrintCustom1Menu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.PrintCustom1Menu.Size = New System.Drawing.Size(297, 24)
        Me.PrintCustom1Menu.Text = StringTable.GetString794()
        '
        'PrintCustom2Menu
        '
        Me.PrintCustom2Menu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintCustom2Menu.Name = StringTable.GetString795()
        Me.PrintCustom2Menu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.PrintCustom2Menu.Size = New System.Drawing.Size(297, 24)
        Me.PrintCustom2Menu.Text = StringTable.GetString796()
        '
        'PrintCustom3Menu
        '
        Me.PrintCustom3Menu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintCustom3Menu.Name = StringTable.GetString797()
        Me.PrintCustom3Menu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.PrintCustom3Menu.Size = New System.Drawing.Size(297, 24)
        Me.PrintCustom3Menu.Text = StringTable.GetString798()
        '
        'PrintCustom4Menu
        '
        Me.PrintCustom4Menu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintCustom4Menu.Name = StringTable.GetString799()
        Me.PrintCustom4Menu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.PrintCustom4Menu.Size = New System.Drawing.Size(297, 24)
        Me.PrintCustom4Menu.Text = StringTable.GetString800()
        '
        'Separator3
        '
        Me.Separator3.Name = StringTable.GetString801()
        Me.Separator3.Size = New System.Drawing.Size(294, 6)
        '
        'PrintReceiptMenu
        '
        Me.PrintReceiptMenu.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.PrintReceiptMenu.Name = StringTable.GetString802()
        Me.PrintReceiptMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.PrintReceiptMenu.Size = New System.Drawing.Size(297, 24)
        Me.PrintReceiptMenu.Text = StringTable.GetString803()
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TutorialMenu, Me.AboutMenu, Me.ContactUsMenu, Me.SpecialUpdateMenu})
        Me.HelpMenu.Image = CType(IconSet.HelpIcon, System.Drawing.Image)
        Me.HelpMenu.Name = StringTable.GetString804()
        Me.HelpMenu.Size = New System.Drawing.Size(91, 24)
        Me.HelpMenu.Text = StringTable.GetString805()
        '
        'TutorialMenu
        '
        Me.TutorialMenu.Image = CType(IconSet.TutorialIcon, System.Drawing.Image)
        Me.TutorialMenu.Name = StringTable.GetString806()
        Me.TutorialMenu.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.TutorialMenu.Size = New System.Drawing.Size(242, 24)
        Me.TutorialMenu.Text = StringTable.GetString807()
        '
        'AboutMenu
        '
        Me.AboutMenu.Image = CType(IconSet.AboutIcon, System.Drawing.Image)
        Me.AboutMenu.Name = StringTable.GetString808()
        Me.AboutMenu.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.AboutMenu.Size = New System.Drawing.Size(242, 24)
        Me.AboutMenu.Text = StringTable.GetString809()
        '
        'ContactUsMenu
        '
        Me.ContactUsMenu.Image = CType(IconSet.ContactIcon, System.Drawing.Image)
        Me.ContactUsMenu.Name = StringTable.GetString810()
        Me.ContactUsMenu.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.ContactUsMenu.Size = New System.Drawing.Size(242, 24)
        Me.ContactUsMenu.Text = StringTable.GetString811()
        '
        'SpecialUpdateMenu
        '
        Me.SpecialUpdateMenu.Image = CType(IconSet.UpdateIcon, System.Drawing.Image)
        Me.SpecialUpdateMenu.Name = StringTable.GetString812()
        Me.SpecialUpdateMenu.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.SpecialUpdateMenu.Size = New System.Drawing.Size(242, 24)
        Me.SpecialUpdateMenu.Text = StringTable.GetString813()
        '
        'ExitMenu
        '
        Me.ExitMenu.Image = CType(IconSet.ExitIcon, System.Drawing.Image)
        Me.ExitMenu.Name = StringTable.GetString57()
        Me.ExitMenu.Size = New System.Drawing.Size(79, 24)
        Me.ExitMenu.Text = StringTable.GetString58()
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OkButton.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkButton.Image = CType(IconSet.PrintIcon, System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(686, 464)
        Me.OkButton.Name = StringTable.GetString102()
        Me.OkButton.Size = New System.Drawing.Size(90, 55)
        Me.OkButton.TabIndex = 12
        Me.OkButton.Text = StringTable.GetString814()
        Me.OkButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OkButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'NewButton
        '
        Me.NewButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.NewButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.NewButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NewButton.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewButton.Image = CType(IconSet.CancelIcon, System.Drawing.Image)
        Me.NewButton.Location = New System.Drawing.Point(782, 464)
        Me.NewButton.Name = StringTable.GetString612()
        Me.NewButton.Size = New System.Drawing.Size(90, 55)
        Me.NewButton.TabIndex = 13
        Me.NewButton.Text = StringTable.GetString815()
        Me.NewButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NewButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.NewButton.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(375, 502)
        Me.Label10.Name = StringTable.GetString816()
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 237
        Me.Label10.Text = StringTable.GetString817()
        '
        'SalesOrderTextBox
        '
        Me.SalesOrderTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SalesOrderTextBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SalesOrderTextBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalesOrderTextBox.ForeColor = System.Drawing.Color.Black
        Me.SalesOrderTextBox.Location = New System.Drawing.Point(472, 499)
        Me.SalesOrderTextBox.MaxDecimals = CType(0, Byte)
        Me.SalesOrderTextBox.Name = StringTable.GetString818()
        Me.SalesOrderTextBox.Size = New System.Drawing.Size(91, 21)
        Me.SalesOrderTextBox.Suffix = Nothing
        Me.SalesOrderTextBox.TabIndex = 236
        '
        'SaleVatTotalBox
        '
        Me.SaleVatTotalBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SaleVatTotalBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SaleVatTotalBox.Editable = False
        Me.SaleVatTotalBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleVatTotalBox.ForeColor = System.Drawing.Color.Black
        Me.SaleVatTotalBox.Location = New System.Drawing.Point(785, 419)
        Me.SaleVatTotalBox.MaxDecimals = CType(0, Byte)
        Me.SaleVatTotalBox.Name = StringTable.GetString819()
        Me.SaleVatTotalBox.Size = New System.Drawing.Size(95, 21)
        Me.SaleVatTotalBox.Suffix = Nothing
        Me.SaleVatTotalBox.TabIndex = 105
        '
        'AdditionalDiscountBox
        '
        Me.AdditionalDiscountBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AdditionalDiscountBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AdditionalDiscountBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdditionalDiscountBox.ForeColor = System.Drawing.Color.Black
        Me.AdditionalDiscountBox.Location = New System.Drawing.Point(472, 445)
        Me.AdditionalDiscountBox.MaxDecimals = CType(0, Byte)
        Me.AdditionalDiscountBox.Name = StringTable.GetString820()
        Me.AdditionalDiscountBox.Size = New System.Drawing.Size(91, 21)
        Me.AdditionalDiscountBox.Suffix = Nothing
        Me.AdditionalDiscountBox.TabIndex = 9
        '
        'SaleTotalBox
        '
        Me.SaleTotalBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SaleTotalBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SaleTotalBox.Editable = False
        Me.SaleTotalBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleTotalBox.ForeColor = System.Drawing.Color.Black
        Me.SaleTotalBox.Location = New System.Drawing.Point(472, 472)
        Me.SaleTotalBox.MaxDecimals = CType(0, Byte)
        Me.SaleTotalBox.Name = StringTable.GetString821()
        Me.SaleTotalBox.Size = New System.Drawing.Size(91, 21)
        Me.SaleTotalBox.Suffix = Nothing
        Me.SaleTotalBox.TabIndex = 17
        '
        'SubTotalBox
        '
        Me.SubTotalBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SubTotalBox.Amount = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SubTotalBox.Editable = False
        Me.SubTotalBox.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotalBox.ForeColor = System.Drawing.Color.Black
        Me.SubTotalBox.Location = New System.Drawing.Point(472, 419)
        Me.SubTotalBox.MaxDecimals = CType(0, Byte)
        Me.SubTotalBox.Name = StringTable.GetString822()
        Me.SubTotalBox.Size = New System.Drawing.Size(91, 21)
        Me.SubTotalBox.Suffix = Nothing
        Me.SubTotalBox.TabIndex = 25
        '
        'InvoiceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.ClientSize = New System.Drawing.Size(884, 531)
        Me.Controls.Add(Me.SalesOrderTextBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.NewButton)
        Me.Controls.Add(Me.DetailTabControl)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.SubtotalLabel)
        Me.Controls.Add(Me.SaleVatTotalBox)
        Me.Controls.Add(Me.AdditionalDiscountLabel)
        Me.Controls.Add(Me.AdditionalDiscountBox)
        Me.Controls.Add(Me.SaleTotalBox)
        Me.Controls.Add(Me.DiscountLabel)
        Me.Controls.Add(Me.SubTotalBox)
        Me.Controls.Add(Me.VatTotalLabel)
        Me.Controls.Add(Me.SaleNoteLabel)
        Me.Controls.Add(Me.SaleNoteBox)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font(StringTable.GetString36(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(ComponentResourceManager.GetObject(StringTable.GetString823()), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringTable.GetString824()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = StringTable.GetString825()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailTabControl.ResumeLayout(False)
        Me.ItemsTabPage.ResumeLayout(False)
        Me.ItemsTabPage.PerformLayout()
        Me.NotesTabPage.ResumeLayout(False)
        Me.NotesTabPage.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
