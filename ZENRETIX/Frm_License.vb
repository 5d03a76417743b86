Imports Microsoft.Win32
Imports System.IO.Path
Imports System.IO
Imports System.Net

Public Class Frm_License
    Dim str1 As String
    Dim str2 As String
    Dim str3 As String
    Dim str4 As String
    Dim str5 As String
    Dim str6 As String

    Dim max As DateTime
    ''' <summary>
    ''' Index of the Contact read in the load loop. save_record overwrites it with the index of the
    ''' entry it appends.
    ''' </summary>
    Dim currentcontact As Integer


    ''' <summary>
    ''' One recorded run, stored through an ArrayList with BinaryFormatter, which needs the
    ''' Serializable attribute.
    ''' </summary>
    <Serializable()> Public Structure Contact
        Public s_no As Integer
        Public dated As Date

    End Structure
    ''' <summary>
    ''' Decides how many trial days remain from two records: a date string in the registry value
    ''' KEY, and a list of Contact entries in WINDATA.JMD in the system directory. The first entry's
    ''' day must match the registry date. Every entry must lie in the past and in non-decreasing
    ''' order. The days left are 30 minus the days since the first entry. Each pass that reaches
    ''' save_record appends another entry.
    ''' </summary>
    Private Sub Frm_License_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim start_day As Date, last_day As Date, exp_time As Date
        Dim item As Contact
        Dim key As String
        Dim K1 As RegistryKey

        ' Creating the subkey first makes sure the following OpenSubKey returns a key and not
        ' Nothing.
        K1 = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
        K1.CreateSubKey("DATADOCTOR")
        K1.Close()
        K1 = Nothing
        K1 = Registry.LocalMachine.OpenSubKey("Software\DATADOCTOR", True)

        key = CType(K1.GetValue("KEY", ""), String)

        Dim dt As Date, ttime As Date


        Dim sysdir As String = System.Environment.SystemDirectory


        Try

            ' An empty or non-date KEY, as on a first run, throws here and goes to the Catch.
            ' ttime then keeps its default value.
            dt = Date.Parse(key)
            ttime = CType(key, DateTime)
        Catch

            ' If the file already exists but KEY is unreadable, Load returns before the label or
            ' cmd_cancel is set.
            If System.IO.File.Exists(sysdir & "\WINDATA.JMD") Then

                Console.WriteLine("{0} already exists!", sysdir & "\WINDATA.JMD")

                Return
            End If

            ' CreateNew throws if the file exists, which the check above rules out.
            Dim fs As FileStream = New FileStream(sysdir & "\WINDATA.JMD", FileMode.CreateNew)

            fs.Close()
            Dim d As String
            ' The implicit conversion formats Now with the current culture, which Date.Parse later
            ' reads back.
            d = System.DateTime.Now
            K1.SetValue("KEY", d)

        End Try

        Dim daystouse As Integer = 30

        Dim contactlist As New Collections.ArrayList()
        Dim Fs1 As FileStream
        Try
            Fs1 = File.OpenRead(sysdir & "\WINDATA.JMD")
        Catch

            Return
        End Try


        Dim binaryfile As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

        ' An empty file leaves contactlist empty, so the loop is skipped and the first-run branch
        ' below is taken.
        If Fs1.Length > 0 Then
            contactlist = CType(binaryfile.Deserialize(Fs1), Collections.ArrayList)

        End If


        binaryfile = Nothing
        Fs1.Close()



        For i As Integer = 0 To contactlist.Count - 1

            ' With currentcontact starting at 0 and only incremented from the second pass on, it
            ' tracks i. It stops at the last index.
            If i <> 0 And currentcontact < contactlist.Count - 1 Then
                currentcontact += 1
            End If
            item = CType(contactlist.Item(currentcontact), Contact)
            ' An entry dated in the future means the clock is behind a recorded run. Load records
            ' one more run and stops without showing days left.
            If item.dated < Date.Now Then

                If i = 0 Then
                    start_day = item.dated
                End If
                ' The first run is expected on the same day the registry date was written.
                If start_day.Date <> ttime.Date Then

                    save_record()
                    Exit Sub
                End If

                ' Entries out of date order end Load without recording anything.
                If last_day > item.dated Then

                    Exit Sub
                End If

                If Date.Now < last_day Then

                    save_record()
                    Exit Sub
                End If

                last_day = item.dated

            Else

                save_record()
                Exit Sub
            End If

        Next

        Dim types As DateInterval = DateInterval.Day
        ' DateDiff counts days from today back to start_day, so the result is negative or zero.
        ' For example, a start 10 days ago gives -10, and t_rem is 30 - 10 = 20.
        Dim substraction As Long = DateDiff(types, Today.Date, start_day.Date)


        Dim t_rem As Integer = CType(daystouse + substraction, Integer)

        ' A first run shows the full 30 days and writes the entry that later becomes start_day.
        If contactlist.Count = 0 Then
            Label6.Text = "30 Days left to use"
            cmd_cancel.Enabled = True
            save_record()
        Else

            ' Only 1 to 30 days left enables cmd_cancel. Otherwise a run is recorded and Load
            ' ends.
            If t_rem > 0 And t_rem < 31 Then

                Label6.Text = CStr(daystouse + substraction) + " Days left to use"
                cmd_cancel.Enabled = True
            Else

                save_record()
                Exit Sub
            End If
            save_record()
        End If

    End Sub

    Private Sub cmd_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_cancel.Click
        Me.Hide()
        Me.Visible = False
        MDI.Show()
    End Sub

    Private Sub cmd_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ok.Click

        ' The whole label text is used as the address.
        Dim webPageName As String = Me.link_webpage.Text
        ' Try using the entire text of the linklabel as the "address" to try 
        If WebSiteIsAvailable(webPageName) Then
            System.Diagnostics.Process.Start(webPageName)
        Else
            ' display an error if the site is unavailable
            Dim msg As String = "Unable to connect to the site" & vbNewLine & _
                   webPageName & vbNewLine & vbNewLine & _
                   "(Are you connected to the Internet?!?)"
            MessageBox.Show(msg, "No Response", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If


        Dim K1 As RegistryKey

        K1 = Registry.LocalMachine.OpenSubKey("SOFTWARE", True)
        K1.CreateSubKey("DATADOCTOR")
        K1.Close()
        K1 = Nothing
        K1 = Registry.LocalMachine.OpenSubKey("Software\DATADOCTOR", True)

        Dim key As String = CType(K1.GetValue("KEY", ""), String)

        ' Access through this button requires KEY to equal one of the six string fields. Load
        ' normally stores a date string in KEY.
        If key = str1 Or key = str2 Or key = str3 Or key = str4 Or key = str5 Or key = str6 Then

            Me.Hide()

            Frm_Select_Company.Show()
        End If

        K1.Close()
    End Sub
    Private Sub link_webpage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_webpage.LinkClicked


        ' Only the linked span of the label text is taken as the address.
        Dim webPageName As String = link_webpage.Text.Substring(e.Link.Start, e.Link.Length)
        ' Try using the linked part of the linklabel as the "address" to try 
        If WebSiteIsAvailable(webPageName) Then
            System.Diagnostics.Process.Start(webPageName)
        Else
            ' display an error if the site is unavailable
            Dim msg As String = "Unable to connect to the site" & vbNewLine & _
                   webPageName & vbNewLine & vbNewLine & _
                   "(Are you connected to the Internet?!?)"
            MessageBox.Show(msg, "No Response", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    'contacts the web page and reports back if the site is up ('True') or down("False")
    Private Function WebSiteIsAvailable(ByVal linkText As String) As Boolean
        Dim result As Boolean
        ' The Uri is built outside the Try, so a malformed address throws to the caller instead of
        ' returning False.
        Dim thePage As New Uri(linkText)
        Dim theRequest As WebRequest
        Dim theResponse As WebResponse
        Try
            ' Try to reach the server
            theRequest = WebRequest.Create(thePage)
            ' Any failure to create the request or get a response is caught and reported as False.
            theResponse = theRequest.GetResponse()
            theResponse.Close()
            result = True
        Catch ex As Exception
            result = False
        End Try
        ' release any resources
        theResponse = Nothing
        theRequest = Nothing
        thePage = Nothing
        Return result
    End Function

    Private Sub link_email_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles link_email.LinkClicked
        ' Prefixing the linked span with mailto lets the shell open the default mail handler.
        Dim mailTo As String = "mailto:" & link_email.Text.Substring(e.Link.Start, e.Link.Length)
        System.Diagnostics.Process.Start(mailTo)
    End Sub


    Public Sub AddEncryption(ByVal FileName As String)


        ' File.Encrypt applies NTFS file-system encryption tied to the current user account.
        IO.File.Encrypt(FileName)

    End Sub
    Public Sub RemoveEncryption(ByVal FileName As String)


        IO.File.Decrypt(FileName)

    End Sub

    ''' <summary>
    ''' Reads the whole list, appends a Contact stamped with Now, and rewrites the file. It returns
    ''' no value. OpenRead is unguarded, so a missing file throws.
    ''' </summary>
    Public Function save_record()

        Dim contactlist As New Collections.ArrayList()

        Dim newcontact As New Contact
        Dim Fs As FileStream

        Fs = File.OpenRead(System.Environment.SystemDirectory & "\WINDATA.JMD")

        Dim binaryfile As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

        If Fs.Length > 0 Then
            contactlist = CType(binaryfile.Deserialize(Fs), Collections.ArrayList)

        End If


        binaryfile = Nothing
        Fs.Close()


        newcontact.dated = Date.Now
        ' s_no equals the entry's index; for example, the third entry gets 2.
        newcontact.s_no = contactlist.Count
        currentcontact = contactlist.Add(newcontact)

        Dim destFs As FileStream = Nothing


        ' File.Create truncates the file, so the Seek to End lands at 0 and the whole list is
        ' written afresh.
        destFs = File.Create(System.Environment.SystemDirectory & "\WINDATA.JMD")
        destFs.Seek(0, SeekOrigin.End)


        Dim binary As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        binary = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

        binary.Serialize(destFs, contactlist)
        destFs.Close()
        binary = Nothing

    End Function


End Class
