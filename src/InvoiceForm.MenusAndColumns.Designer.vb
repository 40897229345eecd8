Partial Class InvoiceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Separator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FormatCodeMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactUsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TutorialMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpecialUpdateMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDeliveryOrderMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDeliveryOrder2Menu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator2 As Global.System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator3 As Global.System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintReceiptMenu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintInvoiceMenu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintInvoiceDiscountMenu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintCustom1Menu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintCustom2Menu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerMenu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductMenu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorAfterRestore As Global.System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProductIdColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonColumn As Global.System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ProductCodeColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProductDescriptionColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaleQtyColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitPriceColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscountPriceColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmountColumn As Global.System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintCustom3Menu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintCustom4Menu As Global.System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesOrderTextBox As NumericTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
