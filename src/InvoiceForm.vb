<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class InvoiceForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Sub New()
        ' Visual Basic requires the base constructor call to be the first statement. The base Form
        ' must exist before InitializeComponent adds controls to it.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. On the finalizer path they
        ' may already be finalized. _components stays Nothing when the designer added no
        ' components.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' This runs on both paths so the base form always releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for its COM-based parts such as the
    ''' clipboard, drag-and-drop and common dialogs. Application.Run blocks until the form it is
    ''' given closes, and the process ends after that.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.InvoiceForm)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents CustomerNameLabel2 As Label
    Friend WithEvents PpnLabel As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label19 As Label

#End Region

    Dim _updateShown As Boolean
    Dim _rowCount As Integer
    Dim _isSaved As Boolean
    Dim _currentRecordId As String
    Dim _isEditing As Boolean
    Dim _query As String

    Dim _itemTable As DataTable
    ''' <summary>
    ''' Field initializers run after MyBase.New and before InitializeComponent, so the document
    ''' key is read once per form instance, before any control exists.
    ''' </summary>
    Private _documentKey As String = App.Resources.StringTable.GetString712()
    Dim _formatId As String
    Dim _counter As Integer
    Dim _prefixTemplate As String
    Dim _numberPattern As String
    Dim _codePrefix As String
    Dim _codeSuffix As String
End Class
