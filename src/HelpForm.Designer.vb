<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelpForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tutorialTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'tutorialTextBox
        '
        Me.tutorialTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tutorialTextBox.Multiline = True
        Me.tutorialTextBox.Name = "tutorialTextBox"
        Me.tutorialTextBox.ReadOnly = True
        Me.tutorialTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tutorialTextBox.TabStop = False
        Me.tutorialTextBox.Text = "How to print an invoice" & vbCrLf & vbCrLf &
            "1. File > Customer (Ctrl+P): add your customers with New." & vbCrLf &
            "2. File > Product (Ctrl+B): add your products with their code, unit and price, then OK." & vbCrLf &
            "3. On the invoice, press the button beside the customer's name and choose a customer." & vbCrLf &
            "4. Add a line: press the line's button to choose a product, or type its code. Type the quantity, the price and a discount such as 10%." & vbCrLf &
            "5. Type an additional discount below the lines; on the Tax tab set the VAT rate and whether the prices include VAT." & vbCrLf &
            "6. Print the delivery order, the invoice or the receipt from the Print menu, or press Print for the invoice. The invoice is saved first." & vbCrLf &
            "7. Press New for the next invoice. The button beside the invoice number picks another number format; File > Format code (F3) edits them." & vbCrLf & vbCrLf &
            "File > Settings (F2) sets the database file, the defaults of a new invoice and the update address. File > Database backs the data up, restores it or starts again."
        '
        'HelpForm
        '
        Me.ClientSize = New System.Drawing.Size(504, 300)
        Me.Controls.Add(Me.tutorialTextBox)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HelpForm"
        Me.ShowInTaskbar = False
        Me.Text = "Tutorial"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tutorialTextBox As TextBox
End Class
