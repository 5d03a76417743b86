<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDI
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnu_company = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_select_company = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_exit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_masters = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_transactions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_reports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_help = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_category = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_currency = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_group = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_colour = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_shade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_item = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_party = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_company_config = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_settings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_backup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_restore = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_about = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_order_register = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_sale_order_summary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_purchase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_purchase_report = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_items_report = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lbl_company = New System.Windows.Forms.ToolStripStatusLabel
        Me.lbl_currency = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_company, Me.mnu_masters, Me.mnu_transactions, Me.mnu_reports, Me.mnu_help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnu_company
        '
        Me.mnu_company.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_select_company, Me.mnu_company_config, Me.mnu_settings, Me.mnu_backup, Me.mnu_restore, Me.mnu_exit})
        Me.mnu_company_config.Name = "mnu_company_config"
        Me.mnu_company_config.Text = "Company &Configuration"
        Me.mnu_settings.Name = "mnu_settings"
        Me.mnu_settings.Text = "Control Se&ttings"
        Me.mnu_backup.Name = "mnu_backup"
        Me.mnu_backup.Text = "&Backup"
        Me.mnu_restore.Name = "mnu_restore"
        Me.mnu_restore.Text = "&Restore"
        Me.mnu_company.Name = "mnu_company"
        Me.mnu_company.Text = "&Company"
        '
        'mnu_select_company
        '
        Me.mnu_select_company.Name = "mnu_select_company"
        Me.mnu_select_company.Text = "&Select Company"
        '
        'mnu_exit
        '
        Me.mnu_exit.Name = "mnu_exit"
        Me.mnu_exit.Text = "E&xit"
        '
        'mnu_masters
        '
        Me.mnu_masters.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_category, Me.mnu_currency, Me.mnu_group, Me.mnu_colour, Me.mnu_shade, Me.mnu_item, Me.mnu_party})
        Me.mnu_category.Name = "mnu_category"
        Me.mnu_category.Text = "&Category"
        Me.mnu_currency.Name = "mnu_currency"
        Me.mnu_currency.Text = "C&urrency"
        Me.mnu_group.Name = "mnu_group"
        Me.mnu_group.Text = "&Group"
        Me.mnu_colour.Name = "mnu_colour"
        Me.mnu_colour.Text = "C&olour"
        Me.mnu_shade.Name = "mnu_shade"
        Me.mnu_shade.Text = "&Shade"
        Me.mnu_item.Name = "mnu_item"
        Me.mnu_item.Text = "&Item"
        Me.mnu_party.Name = "mnu_party"
        Me.mnu_party.Text = "&Party"
        Me.mnu_masters.Name = "mnu_masters"
        Me.mnu_masters.Text = "&Masters"
        '
        'mnu_transactions
        '
        Me.mnu_transactions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_order_register, Me.mnu_purchase})
        Me.mnu_order_register.Name = "mnu_order_register"
        Me.mnu_order_register.Text = "&Order Register"
        Me.mnu_purchase.Name = "mnu_purchase"
        Me.mnu_purchase.Text = "&Purchase Entry"
        Me.mnu_transactions.Name = "mnu_transactions"
        Me.mnu_transactions.Text = "&Transactions"
        '
        'mnu_reports
        '
        Me.mnu_reports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_sale_order_summary, Me.mnu_purchase_report, Me.mnu_items_report})
        Me.mnu_sale_order_summary.Name = "mnu_sale_order_summary"
        Me.mnu_sale_order_summary.Text = "&Sale Order Summary"
        Me.mnu_purchase_report.Name = "mnu_purchase_report"
        Me.mnu_purchase_report.Text = "&Purchase Report"
        Me.mnu_items_report.Name = "mnu_items_report"
        Me.mnu_items_report.Text = "&Items Report"
        Me.mnu_reports.Name = "mnu_reports"
        Me.mnu_reports.Text = "&Reports"
        '
        'mnu_help
        '
        Me.mnu_help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_about})
        Me.mnu_about.Name = "mnu_about"
        Me.mnu_about.Text = "&About"
        Me.mnu_help.Name = "mnu_help"
        Me.mnu_help.Text = "&Help"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_company, Me.lbl_currency})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 578)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.TabIndex = 1
        '
        'lbl_company
        '
        Me.lbl_company.Name = "lbl_company"
        Me.lbl_company.Text = "No company selected"
        '
        'lbl_currency
        '
        Me.lbl_currency.Name = "lbl_currency"
        '
        'MDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZENRETIX"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnu_company As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_select_company As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_masters As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_transactions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_reports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_company As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_currency As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnu_category As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_currency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_group As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_colour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_shade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_item As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_party As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_company_config As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_backup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_restore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_about As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_order_register As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_sale_order_summary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_purchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_purchase_report As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_items_report As System.Windows.Forms.ToolStripMenuItem
End Class
