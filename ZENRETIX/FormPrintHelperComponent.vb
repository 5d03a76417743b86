''' <summary>
''' Declares two empty event handlers, so printing a page with PrintDocument_Form draws nothing onto
''' it.
''' </summary>
Public Class FormPrintHelperComponent

    ''' <summary>
    ''' Without a Handles clause, this runs only if attached elsewhere through AddHandler.
    ''' </summary>
    Private Sub FormPrintHelperComponent_Disposed(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PrintDocument_Form_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument_Form.PrintPage

    End Sub
End Class
