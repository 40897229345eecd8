<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSettingsForm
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
        Me.formatGrid = New System.Windows.Forms.DataGridView()
        Me.newButton = New System.Windows.Forms.Button()
        Me.okButton = New System.Windows.Forms.Button()
        Me.closeButton = New System.Windows.Forms.Button()
        CType(Me.formatGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'formatGrid
        '
        Me.formatGrid.AllowUserToAddRows = False
        Me.formatGrid.BackgroundColor = System.Drawing.Color.White
        Me.formatGrid.Location = New System.Drawing.Point(12, 12)
        Me.formatGrid.MultiSelect = False
        Me.formatGrid.Name = "formatGrid"
        Me.formatGrid.Size = New System.Drawing.Size(760, 300)
        Me.formatGrid.TabIndex = 0
        '
        'newButton
        '
        Me.newButton.Location = New System.Drawing.Point(12, 322)
        Me.newButton.Name = "newButton"
        Me.newButton.Size = New System.Drawing.Size(75, 25)
        Me.newButton.TabIndex = 3
        Me.newButton.Text = "New"
        '
        'okButton
        '
        Me.okButton.Image = Global.IconSet.confirm
        Me.okButton.Location = New System.Drawing.Point(616, 322)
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
        Me.closeButton.Location = New System.Drawing.Point(697, 322)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(75, 25)
        Me.closeButton.TabIndex = 2
        Me.closeButton.Text = "Cancel"
        Me.closeButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'ReportSettingsForm
        '
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(784, 359)
        Me.Controls.Add(Me.formatGrid)
        Me.Controls.Add(Me.newButton)
        Me.Controls.Add(Me.okButton)
        Me.Controls.Add(Me.closeButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReportSettingsForm"
        Me.ShowInTaskbar = False
        Me.Text = "Code Formats"
        CType(Me.formatGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents formatGrid As DataGridView
    Friend WithEvents newButton As Button
    Friend WithEvents okButton As Button
    Friend WithEvents closeButton As Button
End Class
