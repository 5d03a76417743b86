Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs test bodies on one thread, as the program runs its forms: the VB default form instances
' (My.Forms) belong to the thread that made them.
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Field initializers run in order, so Work already exists when this starts the thread;
    ''' swapping these two declarations would start the loop on a queue that is still Nothing.
    ''' </summary>
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        ' The one worker takes jobs in the order Run added them. GetConsumingEnumerable blocks
        ' while the queue is empty and never ends, because nothing marks the collection complete.
        Dim t As New Thread(Sub()
                                For Each job As Action In Work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        ' A background thread does not keep the test process alive while it waits for the next
        ' job.
        t.IsBackground = True
        ' Windows Forms and ActiveX controls such as the flex grids need a single-threaded
        ' apartment. The state must be set before Start, or SetApartmentState throws.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Blocks the calling test thread until body has run on the worker. An exception from body is
    ''' carried back here instead of ending the worker's loop.
    ''' </summary>
    Public Sub Run(ByVal body As Action)
        ' The worker writes this before it signals finished, and the caller reads it only after
        ' Wait returns, so the caller sees the exception.
        Dim failure As Exception = Nothing
        Using finished As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             finished.Set()
                         End Try
                     End Sub)
            ' A body that waits on a modal window nobody closes would otherwise block the test run
            ' forever; after 60 seconds the test fails instead.
            If Not finished.Wait(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("The forms did not finish within a minute (a dialog left open?)")
        End Using
        ' The original exception stays as InnerException, so its stack trace from the worker
        ' thread is kept.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub
End Module

' Answers the message boxes that the forms raise while a test runs, and keeps their texts.
Public Class Dialogs
    Implements IDisposable
    ''' <summary>
    ''' Texts are kept in the order they were met: the word "preview" for each print preview, the
    ''' caption of each DialogForm, and the text of each message box.
    ''' </summary>
    Public ReadOnly Texts As New List(Of String)
    ''' <summary>
    ''' Compared with each button's text after its "&amp;" access-key markers are removed, so
    ''' "&amp;Yes" matches "Yes".
    ''' </summary>
    Private ReadOnly Answer As String
    ''' <summary>
    ''' A message box may still be open on the next tick after its button was clicked. Seen makes
    ''' sure each box is recorded and answered once.
    ''' </summary>
    Private ReadOnly Seen As New HashSet(Of Form)
    ''' <summary>
    ''' A Windows Forms timer ticks on the thread that created it, and only while that thread pumps
    ''' messages. It therefore has to be made on the Ui worker, where the modal message loop of an
    ''' open box pumps it every 30 ms.
    ''' </summary>
    Private WithEvents Clock As New System.Windows.Forms.Timer With {.Interval = 30}

    Public Sub New(Optional ByVal answer As String = "Yes")
        Me.Answer = answer
        Clock.Start()
    End Sub

    ''' <summary>
    ''' While a form's click handler shows a modal box, PerformClick does not return. This tick runs
    ''' inside that box's message loop and closes the box, which lets the handler go on.
    ''' </summary>
    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        ' A snapshot is needed because closing a form removes it from OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf f Is PrintPreviewDialog AndAlso f.Visible Then
                Texts.Add("preview")
                f.Close()
            End If
            If f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                Texts.Add(f.Text)
                f.Close()
            End If
            ' HashSet.Add returns False for a box already handled, so that box is skipped.
            If f.GetType().Name <> "MessageBoxForm" OrElse Not Seen.Add(f) Then Continue For
            ' The text is read from the private field msgbox_text through reflection. If the type
            ' has no such field, GetField returns Nothing and this line throws.
            Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            Dim reply As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = Answer)
            ' When no button carries the answer, for example "Yes" on a box with only OK, the box
            ' is closed without a click.
            If reply IsNot Nothing Then reply.PerformClick() Else f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Returns an empty string when no text was recorded, so assertions on Last do not throw on an
    ''' empty list.
    ''' </summary>
    Public ReadOnly Property Last() As String
        Get
            Return If(Texts.Count = 0, "", Texts(Texts.Count - 1))
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Stop()
        Clock.Dispose()
    End Sub
End Class

' A company made through Frm_company_creation and logged into through Frm_Select_Company, in the
' program's folder (Application.StartupPath), which is also made the current folder as the
' program's shortcut does. Dispose removes the company and gives Test.JMD back as it was.
Public Class TestCompany
    Implements IDisposable
    Public Shared ReadOnly Folder As String = Application.StartupPath
    ''' <summary>
    ''' Stays Nothing when Test.JMD did not exist. Dispose then deletes the file rather than
    ''' restoring it.
    ''' </summary>
    Private ReadOnly SavedList As Byte()
    ''' <summary>
    ''' A snapshot of the PDSL99* folders present before the test. Dispose deletes only folders that
    ''' are not in it.
    ''' </summary>
    Private ReadOnly Before As String()
    ''' <summary>
    ''' "T" followed by the first 8 of the 32 hex digits of a new GUID, giving 9 characters such as
    ''' T3f2a9c01.
    ''' </summary>
    Public ReadOnly Id As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New(Optional ByVal login As Boolean = True)
        ' Set first, so that reading Test.JMD and every relative path the forms use resolve in the
        ' program's folder.
        Environment.CurrentDirectory = Folder
        If File.Exists(JmdPath) Then SavedList = File.ReadAllBytes(JmdPath)
        Before = Directory.GetDirectories(Folder, "PDSL99*")
        ' With login False only the snapshots are taken; the test makes and opens the company
        ' itself.
        If Not login Then Return
        Create(Id, "Test Company " & Id)
        Dim f As Frm_Select_Company = Program.Forms.Frm_Select_Company
        f.Show()
        ' Picks the last entry of the company list, where the test expects the company just
        ' created.
        f.cmb_company.SelectedIndex = f.cmb_company.Items.Count - 1
        f.txt_user.Text = "admin"
        f.txt_password.Text = "secret"
        f.cmd_ok.PerformClick()
    End Sub

    Public Shared ReadOnly Property JmdPath() As String
        Get
            Return Path.Combine(Folder, "Test.JMD")
        End Get
    End Property

    ' Fills the company creation form and saves it; returns the messages shown.
    Public Shared Function Create(ByVal companyId As String, ByVal name As String) As List(Of String)
        ' Shared, so a test can call it on its own and check the messages the creation form
        ' raises.
        Dim f As Frm_company_creation = Program.Forms.Frm_company_creation
        f.Show()
        f.txt_id.Text = companyId
        f.TXT_companyname.Text = name
        f.txt_contactname.Text = "Contact"
        f.txt_company_address.Text = "1 Main Street"
        f.txt_city.Text = "City"
        f.txt_state.Text = "State"
        f.Cmb_Country.Text = "Country"
        f.txt_user.Text = "admin"
        f.txt_password.Text = "secret"
        f.Txt_confirm.Text = "secret"
        ' The Dialogs object must exist before the click, because the save raises its boxes while
        ' PerformClick is still running. Texts is returned after Dispose stops the timer; the list
        ' keeps what was recorded.
        Using boxes As New Dialogs
            f.Button1.PerformClick()
            Return boxes.Texts
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing forms can open others. The second pass closes any that appeared during the
        ' first, and the MDI main window is always left open.
        For pass As Integer = 1 To 2
            For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not TypeOf open Is MDI Then open.Close()
            Next
        Next
        For Each d As String In Directory.GetDirectories(Folder, "PDSL99*")
            ' Only folders made during the test are removed, together with everything in them.
            If Not Before.Contains(d) Then Directory.Delete(d, True)
        Next
        If SavedList Is Nothing Then File.Delete(JmdPath) Else File.WriteAllBytes(JmdPath, SavedList)
        ' Clears the module-level company path and name, so the next test does not start in this
        ' company's folder.
        str_path = ""
        Str_Company_Name = ""
    End Sub
End Class

' What a user's mouse and keys do to a control, raised through its own On... methods.
Public Module Gestures
    Private Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        ' Looks up the protected On... method whose one parameter has the exact type of args. It
        ' is found even when declared on a base control class, and invoking it runs the same
        ' handlers a real gesture would.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    Public Sub DoubleClick(ByVal target As Control)
        Raise(target, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Public Sub Press(ByVal target As Control, ByVal key As Keys)
        ' The key is passed with no modifier keys unless the caller adds them to the Keys value.
        Raise(target, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Public Sub Type(ByVal target As Control, ByVal c As Char)
        ' Only the KeyPress handlers run. This call does not put the character into the control's
        ' text.
        Raise(target, "OnKeyPress", New KeyPressEventArgs(c))
    End Sub
End Module

Public Module Printing
    ' Prints a document to a PostScript file through the machine's printing (the printer stand-in
    ' gives the page settings) and returns the text on its pages.
    Public Function Printed_Text(ByVal document As System.Drawing.Printing.PrintDocument) As String
        ' GetTempFileName creates an empty file; printing to file overwrites it, and the Finally
        ' block deletes it.
        Dim file As String = Path.GetTempFileName()
        Dim controller As System.Drawing.Printing.PrintController = document.PrintController
        Try
            document.PrinterSettings.PrintToFile = True
            document.PrinterSettings.PrintFileName = file
            ' StandardPrintController prints without the progress window the default controller
            ' shows.
            document.PrintController = New System.Drawing.Printing.StandardPrintController
            document.Print()
            ' ps2ascii is given the PostScript file as its argument. Standard output is read to
            ' the end before WaitForExit, so a full pipe cannot hold the child process up.
            Dim reader As Process = Process.Start(New ProcessStartInfo("ps2ascii", file) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim text As String = reader.StandardOutput.ReadToEnd()
            reader.WaitForExit()
            Return text
        Finally
            ' Restores the settings, so later prints of the same document go to the printer and
            ' not to the deleted file.
            document.PrinterSettings.PrintToFile = False
            document.PrintController = controller
            IO.File.Delete(file)
        End Try
    End Function
End Module

Public Module Pages
    ' The pages that a document's print preview draws.
    Public Function Preview_Pages(ByVal document As System.Drawing.Printing.PrintDocument) As System.Drawing.Printing.PreviewPageInfo()
        Dim controller As System.Drawing.Printing.PrintController = document.PrintController
        ' The preview controller renders each page to an image instead of sending it to a printer.
        Dim preview As New System.Drawing.Printing.PreviewPrintController
        Try
            document.PrintController = preview
            document.Print()
            Return preview.GetPreviewPageInfo()
        Finally
            document.PrintController = controller
        End Try
    End Function

    ' The tops of the text lines between a page's second and third silver rules (the rows of its
    ' table), in the pixel columns from left to right.
    Public Function Row_Tops(ByVal page As System.Drawing.Image, ByVal left As Integer, ByVal right As Integer) As List(Of Integer)
        ' Copying to a Bitmap draws the page image as pixels. LockBits with 32bppArgb gives one
        ' Int32 ARGB value per pixel, and rows are contiguous because the stride is Width*4.
        Dim picture As New System.Drawing.Bitmap(page)
        Dim box As New System.Drawing.Rectangle(0, 0, picture.Width, picture.Height)
        Dim data As System.Drawing.Imaging.BitmapData = picture.LockBits(box, System.Drawing.Imaging.ImageLockMode.ReadOnly, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        Dim pixels(picture.Width * picture.Height - 1) As Integer
        Runtime.InteropServices.Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
        picture.UnlockBits(data)
        Dim rules As New List(Of Integer), tops As New List(Of Integer)
        ' With lastRule at -2, a rule starting at row 0 still counts as new, because 0 is not
        ' -2+1. A start of -1 would miss it.
        Dim inText As Boolean, lastRule As Integer = -2
        Dim silver As Integer = System.Drawing.Color.Silver.ToArgb()
        For y As Integer = 0 To picture.Height - 1
            Dim line As Integer = y * picture.Width
            ' A row counts as a rule when more than half its pixels are exactly Silver. An
            ' 850-pixel-wide page needs 426 such pixels.
            If Enumerable.Range(line, picture.Width).Count(Function(i) pixels(i) = silver) > picture.Width \ 2 Then
                ' Neighbouring rule rows form one rule. Rows 100, 101 and 102 add only 100.
                If y <> lastRule + 1 Then rules.Add(y)
                lastRule = y
                Continue For
            End If
            ' Text is scanned only while exactly two rules have been seen. Once the third rule is
            ' found, no more tops are added.
            If rules.Count <> 2 Then Continue For
            ' A pixel counts as dark when its red byte, bits 16 to 23, is below 128. Only columns
            ' from left to right-1 are tested.
            Dim dark As Boolean = Enumerable.Range(line + left, right - left).Any(Function(i) (pixels(i) >> 16 And &HFF) < 128)
            ' Only the first dark row of each run is added. A line of text 12 rows tall at rows
            ' 300 to 311 gives the single top 300.
            If dark And Not inText Then tops.Add(y)
            inText = dark
        Next
        Return tops
    End Function
End Module

Public Module Seeds
    ' Writes a company file as the master forms write it: an ArrayList of their structures.
    Public Sub Seed(ByVal name As String, ByVal ParamArray records() As Object)
        ' str_path must already hold the logged-in company's folder. File.Create replaces any
        ' existing file of that name.
        Using fs As FileStream = File.Create(str_path & "\" & name)
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(fs, New ArrayList(records))
        End Using
    End Sub

    Public Function Party(ByVal code As String, ByVal name As String, ByVal credit As Double) As frm_part_create.Contact
        ' S_NO is always 1, so several seeded parties share the same number.
        Return New frm_part_create.Contact With {.S_NO = 1, .Party_Code = code, .Party_Name = name, .Address = "5 Mill Road", .City = "Leeds", .Credit_limit = credit}
    End Function

    Public Function Item(ByVal serial As Integer, ByVal code As String, ByVal name As String, ByVal price As Double) As Frm_Item_Creation.Contact
        Return New Frm_Item_Creation.Contact With {.Serial = serial, .Code = code, .Item_Name = name, .Price = price, .Currency = "USD"}
    End Function
End Module
