<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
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
        Me.databaseLabel = New System.Windows.Forms.Label()
        Me.databaseTextBox = New System.Windows.Forms.TextBox()
        Me.noteLabel = New System.Windows.Forms.Label()
        Me.noteTextBox = New System.Windows.Forms.TextBox()
        Me.vatRateLabel = New System.Windows.Forms.Label()
        Me.vatRateBox = New NumericTextBox()
        Me.vatIncludedCheckBox = New System.Windows.Forms.CheckBox()
        Me.updatePricesCheckBox = New System.Windows.Forms.CheckBox()
        Me.showNetPriceCheckBox = New System.Windows.Forms.CheckBox()
        Me.updateAddressLabel = New System.Windows.Forms.Label()
        Me.updateAddressTextBox = New System.Windows.Forms.TextBox()
        Me.okButton = New System.Windows.Forms.Button()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'databaseLabel
        '
        Me.databaseLabel.AutoSize = True
        Me.databaseLabel.Location = New System.Drawing.Point(12, 15)
        Me.databaseLabel.Name = "databaseLabel"
        Me.databaseLabel.Text = "Database file"
        '
        'databaseTextBox
        '
        Me.databaseTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.databaseTextBox.Location = New System.Drawing.Point(121, 12)
        Me.databaseTextBox.Name = "databaseTextBox"
        Me.databaseTextBox.Size = New System.Drawing.Size(371, 21)
        Me.databaseTextBox.TabIndex = 0
        '
        'noteLabel
        '
        Me.noteLabel.AutoSize = True
        Me.noteLabel.Location = New System.Drawing.Point(12, 42)
        Me.noteLabel.Name = "noteLabel"
        Me.noteLabel.Text = "Default note"
        '
        'noteTextBox
        '
        Me.noteTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.noteTextBox.Location = New System.Drawing.Point(121, 39)
        Me.noteTextBox.Name = "noteTextBox"
        Me.noteTextBox.Size = New System.Drawing.Size(371, 21)
        Me.noteTextBox.TabIndex = 1
        '
        'vatRateLabel
        '
        Me.vatRateLabel.AutoSize = True
        Me.vatRateLabel.Location = New System.Drawing.Point(12, 69)
        Me.vatRateLabel.Name = "vatRateLabel"
        Me.vatRateLabel.Text = "Default VAT rate"
        '
        'vatRateBox
        '
        Me.vatRateBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vatRateBox.Location = New System.Drawing.Point(121, 66)
        Me.vatRateBox.Name = "vatRateBox"
        Me.vatRateBox.Size = New System.Drawing.Size(100, 21)
        Me.vatRateBox.TabIndex = 2
        '
        'vatIncludedCheckBox
        '
        Me.vatIncludedCheckBox.AutoSize = True
        Me.vatIncludedCheckBox.Location = New System.Drawing.Point(121, 93)
        Me.vatIncludedCheckBox.Name = "vatIncludedCheckBox"
        Me.vatIncludedCheckBox.TabIndex = 3
        Me.vatIncludedCheckBox.Text = "VAT included"
        '
        'updatePricesCheckBox
        '
        Me.updatePricesCheckBox.AutoSize = True
        Me.updatePricesCheckBox.Location = New System.Drawing.Point(121, 120)
        Me.updatePricesCheckBox.Name = "updatePricesCheckBox"
        Me.updatePricesCheckBox.TabIndex = 4
        Me.updatePricesCheckBox.Text = "Update product prices on save"
        '
        'showNetPriceCheckBox
        '
        Me.showNetPriceCheckBox.AutoSize = True
        Me.showNetPriceCheckBox.Location = New System.Drawing.Point(121, 147)
        Me.showNetPriceCheckBox.Name = "showNetPriceCheckBox"
        Me.showNetPriceCheckBox.TabIndex = 5
        Me.showNetPriceCheckBox.Text = "Show net price (discount rate)"
        '
        'updateAddressLabel
        '
        Me.updateAddressLabel.AutoSize = True
        Me.updateAddressLabel.Location = New System.Drawing.Point(12, 177)
        Me.updateAddressLabel.Name = "updateAddressLabel"
        Me.updateAddressLabel.Text = "Update address"
        '
        'updateAddressTextBox
        '
        Me.updateAddressTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.updateAddressTextBox.Location = New System.Drawing.Point(121, 174)
        Me.updateAddressTextBox.Name = "updateAddressTextBox"
        Me.updateAddressTextBox.Size = New System.Drawing.Size(371, 21)
        Me.updateAddressTextBox.TabIndex = 6
        '
        'okButton
        '
        Me.okButton.Image = Global.IconSet.confirm
        Me.okButton.Location = New System.Drawing.Point(336, 207)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(75, 25)
        Me.okButton.TabIndex = 7
        Me.okButton.Text = "OK"
        Me.okButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'closeButton
        '
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.Image = Global.IconSet.cancel
        Me.closeButton.Location = New System.Drawing.Point(417, 207)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(75, 25)
        Me.closeButton.TabIndex = 8
        Me.closeButton.Text = "Cancel"
        Me.closeButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'OptionsForm
        '
        Me.AcceptButton = Me.okButton
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(504, 244)
        Me.Controls.Add(Me.databaseLabel)
        Me.Controls.Add(Me.databaseTextBox)
        Me.Controls.Add(Me.noteLabel)
        Me.Controls.Add(Me.noteTextBox)
        Me.Controls.Add(Me.vatRateLabel)
        Me.Controls.Add(Me.vatRateBox)
        Me.Controls.Add(Me.vatIncludedCheckBox)
        Me.Controls.Add(Me.updatePricesCheckBox)
        Me.Controls.Add(Me.showNetPriceCheckBox)
        Me.Controls.Add(Me.updateAddressLabel)
        Me.Controls.Add(Me.updateAddressTextBox)
        Me.Controls.Add(Me.okButton)
        Me.Controls.Add(Me.closeButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsForm"
        Me.ShowInTaskbar = False
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents databaseLabel As Label
    Friend WithEvents databaseTextBox As TextBox
    Friend WithEvents noteLabel As Label
    Friend WithEvents noteTextBox As TextBox
    Friend WithEvents vatRateLabel As Label
    Friend WithEvents vatRateBox As NumericTextBox
    Friend WithEvents vatIncludedCheckBox As CheckBox
    Friend WithEvents updatePricesCheckBox As CheckBox
    Friend WithEvents showNetPriceCheckBox As CheckBox
    Friend WithEvents updateAddressLabel As Label
    Friend WithEvents updateAddressTextBox As TextBox
    Friend WithEvents okButton As Button
    Friend WithEvents closeButton As Button
End Class
