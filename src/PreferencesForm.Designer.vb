<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreferencesForm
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
        Me.contactLabel = New System.Windows.Forms.Label()
        Me.okButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'contactLabel
        '
        Me.contactLabel.Location = New System.Drawing.Point(12, 12)
        Me.contactLabel.Name = "contactLabel"
        Me.contactLabel.Size = New System.Drawing.Size(320, 70)
        Me.contactLabel.Text = "Questions, ideas or trouble with the program? Write to us and say what you were doing when it happened. We answer within two working days."
        '
        'okButton
        '
        Me.okButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.okButton.Image = Global.IconSet.confirm
        Me.okButton.Location = New System.Drawing.Point(257, 94)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(75, 25)
        Me.okButton.TabIndex = 0
        Me.okButton.Text = "OK"
        Me.okButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'PreferencesForm
        '
        Me.AcceptButton = Me.okButton
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.ClientSize = New System.Drawing.Size(344, 131)
        Me.Controls.Add(Me.contactLabel)
        Me.Controls.Add(Me.okButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PreferencesForm"
        Me.ShowInTaskbar = False
        Me.Text = "Contact Us"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents contactLabel As Label
    Friend WithEvents okButton As Button
End Class
