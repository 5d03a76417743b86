' An About dialog whose link labels open an email address or web page through the shell, and which
' closes from a button or the Escape key. Before launching the web link it probes the address with
' a request and shows a warning instead if that fails.
Imports System.Diagnostics
Imports System.Net
Imports System.IO


Public Class About_us

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub link_email_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_email.LinkClicked
        ' Only the clicked link's span of the label text is used, prefixed with the mailto scheme
        ' so the shell opens the default mail program.
        Dim mailurl As String = "mailto:" & link_email.Text.Substring(e.Link.Start, e.Link.Length)
        Process.Start(mailurl)
    End Sub

    Private Sub link_webpage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_webpage.LinkClicked
        Dim homePage As String = link_webpage.Text.Substring(e.Link.Start, e.Link.Length)
        If WebSiteIsAvailable(homePage) Then
            Process.Start(homePage)
        Else
            Dim msg As String = "Unable to connect to the site" & vbNewLine & homePage & vbNewLine & vbNewLine & "(Are you connected to the Internet?!?)"
            MessageBox.Show(msg, "No Response", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    Private Function WebSiteIsAvailable(ByVal linkText As String) As Boolean
        Dim result As Boolean
        ' New Uri throws on text that is not an absolute URI, and this sits outside the Try, so
        ' such text raises rather than returning False.
        Dim url As Uri = New Uri(linkText)
        Dim request As WebRequest
        Dim response As WebResponse

        ' Any exception while requesting, including HTTP error statuses, yields False.
        Try
            ' Prepare a web request
            request = WebRequest.Create(url)
            ' Send the request and save the response
            response = request.GetResponse
            ' Only the arrival of a response matters, so it is closed at once to release the
            ' connection.
            response.Close()
            ' If we make it to this point it must be available
            result = True

        Catch ex As Exception
            result = False
            ' Do NOTHING, we just want to know it responded, 
            ' when an error occurs it is NOT available
        End Try

        response = Nothing
        request = Nothing
        url = Nothing
        Return result     ' send our answer

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub About_us_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub About_us_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
