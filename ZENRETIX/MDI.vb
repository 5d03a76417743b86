''' <summary>
''' Main window that hosts the company's forms as MDI children. It depends on module values set by
''' the login form: str_path gates Open_Form, and Str_Company_Name is checked on first display and
''' shown in the labels. Most menu handlers pass a form to Open_Form. While no company is logged in,
''' that opens the login form instead of the child. Closing this window also closes Frm_License.
''' </summary>
Public Class MDI

    Private Sub MDI_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' On first display with no company name set, the login form opens over the main window.
        If Trim(Str_Company_Name) = "" Then
            Frm_Select_Company.Show()
        End If
    End Sub

    Private Sub MDI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Frm_License.Close()
    End Sub

    'Called after a login and whenever the default currency changes.
    Public Sub default_currency()
        ' The module's currency is blanked before Define_Currency runs, so the label is filled
        ' from what that call leaves in the value.
        Module1.default_currency = ""
        Define_Currency()
        lbl_company.Text = Str_Company_Name
        lbl_currency.Text = "Currency: " & Module1.default_currency
    End Sub

    'Opens a form of the logged-in company inside the main window; with no company logged in, the login.
    Public Sub Open_Form(ByVal Child As Form)
        ' Trim makes a path of only spaces count as no login.
        If Trim(str_path) = "" Then
            Frm_Select_Company.Show()
            Exit Sub
        End If
        ' MdiParent is set before Show so the form opens inside this window. Activate brings an
        ' already-open child to the front.
        Child.MdiParent = Me
        Child.Show()
        Child.Activate()
    End Sub

    Private Sub mnu_select_company_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_select_company.Click
        Frm_Select_Company.Show()
        Frm_Select_Company.Activate()
    End Sub

    Private Sub mnu_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_exit.Click
        Me.Close()
    End Sub

    Private Sub mnu_category_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_category.Click
        Open_Form(Frm_Category_creation)
    End Sub

    Private Sub mnu_currency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_currency.Click
        Open_Form(Frm_Currency_Creation)
    End Sub

    Private Sub mnu_group_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_group.Click
        Open_Form(Frm_Group_Creation)
    End Sub

    Private Sub mnu_colour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_colour.Click
        Open_Form(Frm_Colour_Creation)
    End Sub

    Private Sub mnu_shade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_shade.Click
        Open_Form(Frm_Shade_Creation)
    End Sub

    Private Sub mnu_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_item.Click
        Open_Form(Frm_Item_Creation)
    End Sub

    Private Sub mnu_party_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_party.Click
        Open_Form(frm_part_create)
    End Sub

    Private Sub mnu_company_config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_company_config.Click
        Open_Form(frm_company_config)
    End Sub

    Private Sub mnu_settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_settings.Click
        Open_Form(frm_option)
    End Sub

    Private Sub mnu_backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_backup.Click
        Open_Form(Frm_Backup)
    End Sub

    Private Sub mnu_restore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_restore.Click
        Open_Form(Frm_restoreR)
    End Sub

    Private Sub mnu_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_about.Click
        ' About opens modally and does not go through Open_Form, so it works before login.
        About_us.ShowDialog()
    End Sub

    Private Sub mnu_order_register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_order_register.Click
        Open_Form(Frm_Order_Register)
    End Sub

    Private Sub mnu_sale_order_summary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_sale_order_summary.Click
        Open_Form(Rpt_Invoice)
    End Sub

    Private Sub mnu_purchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_purchase.Click
        Open_Form(Frm_Mat_IN)
    End Sub

    Private Sub mnu_purchase_report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_purchase_report.Click
        Open_Form(Purchase_Report)
    End Sub

    Private Sub mnu_items_report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_items_report.Click
        Open_Form(RPT_STOCK)
    End Sub
End Class
