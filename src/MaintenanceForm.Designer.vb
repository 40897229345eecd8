<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaintenanceForm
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
        Me.pathLabel = New System.Windows.Forms.Label()
        Me.pathTextBox = New System.Windows.Forms.TextBox()
        Me.okButton = New System.Windows.Forms.Button()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'pathLabel
        '
        Me.pathLabel.AutoSize = True
        Me.pathLabel.Location = New System.Drawing.Point(12, 15)
        Me.pathLabel.Name = "pathLabel"
        Me.pathLabel.Text = "Backup file"
        '
        'pathTextBox
        '
        Me.pathTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pathTextBox.Location = New System.Drawing.Point(121, 12)
        Me.pathTextBox.Name = "pathTextBox"
        Me.pathTextBox.Size = New System.Drawing.Size(371, 21)
        Me.pathTextBox.TabIndex = 0
        '
        'okButton
        '
        Me.okButton.Image = Global.IconSet.confirm
        Me.okButton.Location = New System.Drawing.Point(336, 45)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(75, 25)
        Me.okButton.TabIndex = 1
        Me.okButton.Text = "OK"
        Me.okButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'closeButton
        '
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.Image = Global.IconSet.cancel
        Me.closeButton.Location = New System.Drawing.Point(417, 45)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(75, 25)
        Me.closeButton.TabIndex = 2
        Me.closeButton.Text = "Cancel"
        Me.closeButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'MaintenanceForm
        '
        Me.AcceptButton = Me.okButton
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(504, 82)
        Me.Controls.Add(Me.pathLabel)
        Me.Controls.Add(Me.pathTextBox)
        Me.Controls.Add(Me.okButton)
        Me.Controls.Add(Me.closeButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MaintenanceForm"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pathLabel As Label
    Friend WithEvents pathTextBox As TextBox
    Friend WithEvents okButton As Button
    Friend WithEvents closeButton As Button
End Class
