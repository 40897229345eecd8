Partial Class InvoiceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CustomerIdLabel As Label
    Friend WithEvents CustomerIdButton As Button
    Friend WithEvents CustomerNameBox As TextBox
    Friend WithEvents SaleCodeLabel As Label
    Friend WithEvents SaleCodeBox As TextBox
    Friend WithEvents SaleDateLabel As Label
    Friend WithEvents SaleDatePicker As DateTimePicker
    Friend WithEvents ItemGrid As DataGridView
    Friend WithEvents CustomerNameLabel As Label
    Friend WithEvents DeliveryAddressBox As TextBox
    Friend WithEvents SubTotalBox As NumericTextBox
    Friend WithEvents SaleTotalBox As NumericTextBox
    Friend WithEvents DueDateLabel As Label
    Friend WithEvents DueDayBox As NumericTextBox
    Friend WithEvents DeliveryAddressLabel As Label
    Friend WithEvents SaleNoteLabel As Label
    Friend WithEvents SaleNoteBox As TextBox
    Friend WithEvents PurchaseOrderLabel As Label
    Friend WithEvents CustomerPoBox As TextBox
    Friend WithEvents AdditionalDiscountBox As NumericTextBox
    Friend WithEvents VatBox As NumericTextBox
    Friend WithEvents VatTotalBox As NumericTextBox
    Friend WithEvents SaleVatTotalBox As NumericTextBox
    Friend WithEvents AdditionalDiscountLabel As Label
    Friend WithEvents TaxTotalLabel As Label
    Friend WithEvents VatRateLabel As Label
    Friend WithEvents VatTotalLabel As Label
    Friend WithEvents DiscountLabel As Label
    Friend WithEvents SubtotalLabel As Label
    Friend WithEvents VatCodeLabel As Label
    Friend WithEvents TaxNoteBox As TextBox
    Friend WithEvents TaxIncludedCheckBox As CheckBox
    Friend WithEvents DetailTabControl As TabControl
    Friend WithEvents ItemsTabPage As TabPage
    Friend WithEvents NotesTabPage As TabPage
    Friend WithEvents SaleValueLabel As Label
    Friend WithEvents SaleValueBox As NumericTextBox
    Friend WithEvents CodeFormatButton As Button
    Friend WithEvents OkButton As Button
    Friend WithEvents NewButton As Button
    Friend WithEvents MainMenu As MenuStrip
    Friend WithEvents FileMenuItem As ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparator As ToolStripSeparator
End Class
