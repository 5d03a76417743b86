<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrintHelperComponent
    Inherits System.ComponentModel.Component

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrintHelperComponent))
        Me.PrintDialog_Form = New System.Windows.Forms.PrintDialog
        Me.PrintDocument_Form = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog_FormPrint = New System.Windows.Forms.PageSetupDialog
        Me.PrintPreviewDialog_FormPrint = New System.Windows.Forms.PrintPreviewDialog
        '
        'PrintDialog_Form
        '
        Me.PrintDialog_Form.Document = Me.PrintDocument_Form
        Me.PrintDialog_Form.UseEXDialog = True
        '
        'PrintDocument_Form
        '
        Me.PrintDocument_Form.DocumentName = "LANVATO Form print Control"
        '
        'PageSetupDialog_FormPrint
        '
        Me.PageSetupDialog_FormPrint.Document = Me.PrintDocument_Form
        '
        'PrintPreviewDialog_FormPrint
        '
        Me.PrintPreviewDialog_FormPrint.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog_FormPrint.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog_FormPrint.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog_FormPrint.Enabled = True
        Me.PrintPreviewDialog_FormPrint.Icon = CType(resources.GetObject("PrintPreviewDialog_FormPrint.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog_FormPrint.Name = "PrintPreviewDialog_FormPrint"
        Me.PrintPreviewDialog_FormPrint.Visible = False

    End Sub
    Friend WithEvents PrintDialog_Form As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument_Form As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog_FormPrint As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog_FormPrint As System.Windows.Forms.PrintPreviewDialog

End Class
