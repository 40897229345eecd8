<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintForm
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
        Me.productLabel = New System.Windows.Forms.Label()
        Me.versionLabel = New System.Windows.Forms.Label()
        Me.updateLabel = New System.Windows.Forms.Label()
        Me.okButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'productLabel
        '
        Me.productLabel.AutoSize = True
        Me.productLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.productLabel.Location = New System.Drawing.Point(12, 12)
        Me.productLabel.Name = "productLabel"
        '
        'versionLabel
        '
        Me.versionLabel.AutoSize = True
        Me.versionLabel.Location = New System.Drawing.Point(12, 42)
        Me.versionLabel.Name = "versionLabel"
        '
        'updateLabel
        '
        Me.updateLabel.AutoSize = True
        Me.updateLabel.Location = New System.Drawing.Point(12, 64)
        Me.updateLabel.Name = "updateLabel"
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
        'PrintForm
        '
        Me.AcceptButton = Me.okButton
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.ClientSize = New System.Drawing.Size(344, 131)
        Me.Controls.Add(Me.productLabel)
        Me.Controls.Add(Me.versionLabel)
        Me.Controls.Add(Me.updateLabel)
        Me.Controls.Add(Me.okButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintForm"
        Me.ShowInTaskbar = False
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents productLabel As Label
    Friend WithEvents versionLabel As Label
    Friend WithEvents updateLabel As Label
    Friend WithEvents okButton As Button
End Class
