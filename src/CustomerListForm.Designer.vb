<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerListForm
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
        Me.customerGrid = New System.Windows.Forms.DataGridView()
        Me.newButton = New System.Windows.Forms.Button()
        Me.editButton = New System.Windows.Forms.Button()
        Me.chooseButton = New System.Windows.Forms.Button()
        Me.closeButton = New System.Windows.Forms.Button()
        CType(Me.customerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'customerGrid
        '
        Me.customerGrid.AllowUserToAddRows = False
        Me.customerGrid.AllowUserToDeleteRows = False
        Me.customerGrid.BackgroundColor = System.Drawing.Color.White
        Me.customerGrid.Location = New System.Drawing.Point(12, 12)
        Me.customerGrid.MultiSelect = False
        Me.customerGrid.Name = "customerGrid"
        Me.customerGrid.ReadOnly = True
        Me.customerGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.customerGrid.Size = New System.Drawing.Size(600, 300)
        Me.customerGrid.TabIndex = 0
        '
        'newButton
        '
        Me.newButton.Location = New System.Drawing.Point(12, 322)
        Me.newButton.Name = "newButton"
        Me.newButton.Size = New System.Drawing.Size(75, 25)
        Me.newButton.TabIndex = 1
        Me.newButton.Text = "New"
        '
        'editButton
        '
        Me.editButton.Location = New System.Drawing.Point(93, 322)
        Me.editButton.Name = "editButton"
        Me.editButton.Size = New System.Drawing.Size(75, 25)
        Me.editButton.TabIndex = 2
        Me.editButton.Text = "Edit"
        '
        'chooseButton
        '
        Me.chooseButton.Image = Global.IconSet.confirm
        Me.chooseButton.Location = New System.Drawing.Point(456, 322)
        Me.chooseButton.Name = "chooseButton"
        Me.chooseButton.Size = New System.Drawing.Size(75, 25)
        Me.chooseButton.TabIndex = 3
        Me.chooseButton.Text = "Choose"
        Me.chooseButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'closeButton
        '
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.Image = Global.IconSet.cancel
        Me.closeButton.Location = New System.Drawing.Point(537, 322)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(75, 25)
        Me.closeButton.TabIndex = 4
        Me.closeButton.Text = "Close"
        Me.closeButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CustomerListForm
        '
        Me.AcceptButton = Me.chooseButton
        Me.BackColor = System.Drawing.Color.Moccasin
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(624, 359)
        Me.Controls.Add(Me.customerGrid)
        Me.Controls.Add(Me.newButton)
        Me.Controls.Add(Me.editButton)
        Me.Controls.Add(Me.chooseButton)
        Me.Controls.Add(Me.closeButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomerListForm"
        Me.ShowInTaskbar = False
        Me.Text = "Customers"
        CType(Me.customerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents customerGrid As DataGridView
    Friend WithEvents newButton As Button
    Friend WithEvents editButton As Button
    Friend WithEvents chooseButton As Button
    Friend WithEvents closeButton As Button
End Class
