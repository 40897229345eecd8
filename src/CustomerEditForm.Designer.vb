<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerEditForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.customerNameLabel = New System.Windows.Forms.Label()
        Me.addressLabel = New System.Windows.Forms.Label()
        Me.phoneLabel = New System.Windows.Forms.Label()
        Me.contactLabel = New System.Windows.Forms.Label()
        Me.contactTextBox = New System.Windows.Forms.TextBox()
        Me.customerNameTextBox = New System.Windows.Forms.TextBox()
        Me.addressTextBox = New System.Windows.Forms.TextBox()
        Me.phoneTextBox = New System.Windows.Forms.TextBox()
        Me.dueDayUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.dueDayLabel = New System.Windows.Forms.Label()
        Me.dueDayUnitLabel = New System.Windows.Forms.Label()
        Me.npwpLabel = New System.Windows.Forms.Label()
        Me.npwpTextBox = New System.Windows.Forms.TextBox()
        Me.okButton = New System.Windows.Forms.Button()
        Me.cancelButton = New System.Windows.Forms.Button()
        CType(Me.dueDayUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'customerNameTextBox
        '
        Me.customerNameTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.customerNameTextBox.Location = New System.Drawing.Point(121, 12)
        Me.customerNameTextBox.MaxLength = 100
        Me.customerNameTextBox.Name = "customerNameTextBox"
        Me.customerNameTextBox.Size = New System.Drawing.Size(371, 21)
        Me.customerNameTextBox.TabIndex = 0
        '
        'customerNameLabel
        '
        Me.customerNameLabel.AutoSize = True
        Me.customerNameLabel.Location = New System.Drawing.Point(12, 14)
        Me.customerNameLabel.Name = "customerNameLabel"
        Me.customerNameLabel.Size = New System.Drawing.Size(87, 13)
        Me.customerNameLabel.TabIndex = 1
        Me.customerNameLabel.Text = "C_COMPANYNAME"
        '
        'addressLabel
        '
        Me.addressLabel.AutoSize = True
        Me.addressLabel.Location = New System.Drawing.Point(12, 40)
        Me.addressLabel.Name = "addressLabel"
        Me.addressLabel.Size = New System.Drawing.Size(81, 13)
        Me.addressLabel.TabIndex = 3
        Me.addressLabel.Text = "C_COMPANYADDR"
        '
        'addressTextBox
        '
        Me.addressTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.addressTextBox.Location = New System.Drawing.Point(121, 39)
        Me.addressTextBox.MaxLength = 250
        Me.addressTextBox.Multiline = True
        Me.addressTextBox.Name = "addressTextBox"
        Me.addressTextBox.Size = New System.Drawing.Size(371, 60)
        Me.addressTextBox.TabIndex = 1
        '
        'phoneLabel
        '
        Me.phoneLabel.AutoSize = True
        Me.phoneLabel.Location = New System.Drawing.Point(12, 136)
        Me.phoneLabel.Name = "phoneLabel"
        Me.phoneLabel.Size = New System.Drawing.Size(45, 13)
        Me.phoneLabel.TabIndex = 5
        Me.phoneLabel.Text = "PSMATT1"
        '
        'phoneTextBox
        '
        Me.phoneTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.phoneTextBox.Location = New System.Drawing.Point(121, 132)
        Me.phoneTextBox.MaxLength = 30
        Me.phoneTextBox.Name = "phoneTextBox"
        Me.phoneTextBox.Size = New System.Drawing.Size(179, 21)
        Me.phoneTextBox.TabIndex = 3
        '
        'contactLabel
        '
        Me.contactLabel.AutoSize = True
        Me.contactLabel.Location = New System.Drawing.Point(12, 161)
        Me.contactLabel.Name = "contactLabel"
        Me.contactLabel.Size = New System.Drawing.Size(40, 13)
        Me.contactLabel.TabIndex = 9
        Me.contactLabel.Text = "PSENR"
        '
        'contactTextBox
        '
        Me.contactTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.contactTextBox.Location = New System.Drawing.Point(121, 159)
        Me.contactTextBox.MaxLength = 30
        Me.contactTextBox.Name = "contactTextBox"
        Me.contactTextBox.Size = New System.Drawing.Size(179, 21)
        Me.contactTextBox.TabIndex = 4
        '
        'dueDayUpDown2
        '
        Me.dueDayUpDown2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dueDayUpDown2.Location = New System.Drawing.Point(121, 186)
        Me.dueDayUpDown2.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.dueDayUpDown2.Name = "dueDayUpDown2"
        Me.dueDayUpDown2.Size = New System.Drawing.Size(46, 21)
        Me.dueDayUpDown2.TabIndex = 5
        Me.dueDayUpDown2.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'dueDayLabel
        '
        Me.dueDayLabel.AutoSize = True
        Me.dueDayLabel.Location = New System.Drawing.Point(12, 188)
        Me.dueDayLabel.Name = "dueDayLabel"
        Me.dueDayLabel.Size = New System.Drawing.Size(103, 13)
        Me.dueDayLabel.TabIndex = 15
        Me.dueDayLabel.Text = "TOP*, Due to Day"
        '
        'dueDayUnitLabel
        '
        Me.dueDayUnitLabel.AutoSize = True
        Me.dueDayUnitLabel.Location = New System.Drawing.Point(176, 188)
        Me.dueDayUnitLabel.Name = "dueDayUnitLabel"
        Me.dueDayUnitLabel.Size = New System.Drawing.Size(26, 13)
        Me.dueDayUnitLabel.TabIndex = 16
        Me.dueDayUnitLabel.Text = "Day"
        '
        'npwpLabel
        '
        Me.npwpLabel.AutoSize = True
        Me.npwpLabel.Location = New System.Drawing.Point(12, 109)
        Me.npwpLabel.Name = "npwpLabel"
        Me.npwpLabel.Size = New System.Drawing.Size(36, 13)
        Me.npwpLabel.TabIndex = 67
        Me.npwpLabel.Text = "J_NPWP"
        '
        'npwpTextBox
        '
        Me.npwpTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.npwpTextBox.Location = New System.Drawing.Point(121, 105)
        Me.npwpTextBox.MaxLength = 30
        Me.npwpTextBox.Name = "npwpTextBox"
        Me.npwpTextBox.Size = New System.Drawing.Size(179, 21)
        Me.npwpTextBox.TabIndex = 2
        '
        'okButton
        '
        Me.okButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.okButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.okButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okButton.Image = Global.IconSet.confirm
        Me.okButton.Location = New System.Drawing.Point(336, 218)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(75, 25)
        Me.okButton.TabIndex = 6
        Me.okButton.Text = "OK"
        Me.okButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.okButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.okButton.UseVisualStyleBackColor = False
        '
        'cancelButton
        '
        Me.cancelButton.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cancelButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancelButton.Image = Global.IconSet.cancel
        Me.cancelButton.Location = New System.Drawing.Point(417, 218)
        Me.cancelButton.Name = "cancelButton"
        Me.cancelButton.Size = New System.Drawing.Size(75, 25)
        Me.cancelButton.TabIndex = 7
        Me.cancelButton.Text = "Cancel"
        Me.cancelButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cancelButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cancelButton.UseVisualStyleBackColor = False
        '
        'CustomerEditForm
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.ClientSize = New System.Drawing.Size(504, 255)
        Me.Controls.Add(Me.okButton)
        Me.Controls.Add(Me.cancelButton)
        Me.Controls.Add(Me.npwpLabel)
        Me.Controls.Add(Me.npwpTextBox)
        Me.Controls.Add(Me.dueDayUnitLabel)
        Me.Controls.Add(Me.dueDayLabel)
        Me.Controls.Add(Me.dueDayUpDown2)
        Me.Controls.Add(Me.contactLabel)
        Me.Controls.Add(Me.contactTextBox)
        Me.Controls.Add(Me.phoneLabel)
        Me.Controls.Add(Me.phoneTextBox)
        Me.Controls.Add(Me.addressLabel)
        Me.Controls.Add(Me.addressTextBox)
        Me.Controls.Add(Me.customerNameLabel)
        Me.Controls.Add(Me.customerNameTextBox)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomerEditForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Customer Inputs"
        CType(Me.dueDayUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents customerNameLabel As Label
    Friend WithEvents addressLabel As Label
    Friend WithEvents phoneLabel As Label
    Friend WithEvents contactLabel As Label
    Friend WithEvents contactTextBox As TextBox
    Friend WithEvents customerNameTextBox As TextBox
    Friend WithEvents addressTextBox As TextBox
    Friend WithEvents phoneTextBox As TextBox
    Friend WithEvents dueDayUpDown2 As NumericUpDown
    Friend WithEvents dueDayLabel As Label
    Friend WithEvents dueDayUnitLabel As Label
    Friend WithEvents npwpLabel As Label
    Friend WithEvents npwpTextBox As TextBox
    Friend WithEvents okButton As Button
    Friend WithEvents cancelButton As Button
End Class
