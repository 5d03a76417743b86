Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Module Module1
    ''' <summary>
    ''' One company entry. Serializable lets BinaryFormatter write it inside the ArrayList files
    ''' this module reads and rewrites.
    ''' </summary>
    <Serializable()> _
    Public Structure Company_Record
        Public s_no As Integer
        Public Company_Id As String
        Public Dated As Date
        Public Company_name As String
        Public User_Name As String
        Public Password As String
        Public Folder_Name As String
    End Structure
    'fileds of tabled==============================
    Public Companys_sno As Integer = 3
    Public company_username As Integer = 20
    Public company_password As Integer = 15
    Public companyfolder_name As Integer = 9
    Public companyname As Integer = 60
    ''' <summary>
    ''' Sum of the five company widths above: 3 + 20 + 15 + 9 + 60 = 107. It is computed once, when
    ''' the module initialises, so later changes to those fields do not update it.
    ''' </summary>
    Public rowlength_test As Integer = Companys_sno + company_username + company_password + companyfolder_name + companyname
    '------------------configration file-----------------------
    Public Config_sno As Integer = 3
    Public Config_companyname As Integer = 60
    Public Config_Shortname As Integer = 40
    Public Config_Contact_name As Integer = 60
    Public config_year_to As Integer = 8
    Public config_year_from As Integer = 8
    Public config_billingaddress As Integer = 100
    Public Config_Zipcode As Integer = 10
    Public config_city As Integer = 20
    Public config_state As Integer = 20
    Public config_country As Integer = 20
    Public config_contect_name As Integer = 60
    Public Config_EMAIL As Integer = 40
    Public Config_Url As Integer = 40
    Public Gross_Profit_Caror As Integer = 6
    Public Config_applytax As Integer = 1
    Public Config_Valuetax As Integer = 2
    Public Config_material_TYPE As Integer = 60
    Public Config_Panno As Integer = 20
    Public Config_Tanno As Integer = 20
    Public LasT_year_Company As Integer = 60
    Public Config_Ward As Integer = 60
    Public Config_District As Integer = 60
    Public Config_Shipping As Integer = 100
    Public Config_Telephone As Integer = 15
    Public Config_MOBILE As Integer = 15
    Public Config_Fax As Integer = 15
    Public Config_Destination As Integer = 15
    Public Config_Shipping_address As Integer = 100
    '************************************
    Const CCDEVICENAME As Int16 = 32
    ''' <summary>
    ''' Sequential layout and a by-value array of 32 chars let the structure marshal to native code
    ''' as one fixed block; 32 matches CCDEVICENAME.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Private Structure DEVMODE
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> <VBFixedString(32)> Public dmDeviceName() As Char
        Public Const DM_PELSWIDTH As Integer = 4
    End Structure
    Public config_yearto As Date
    Public config_yearfrom As Date
    Private var_store As Object
    Private sender_text As TextBox
    Private Double_test As Boolean
    Private var_store1 As Object
    Private var_store2 As Object
    ''' <summary>
    ''' Counts the files directly in str_path whose size in bytes lies in the inclusive range
    ''' minSize..maxSize. Subfolders are not searched, and an empty folder gives 0.
    ''' </summary>
    Public Function File_Size(ByVal minSize As Integer, ByVal maxSize As Integer) As Integer
        Dim File_Si As Integer
        Dim dirinfo() As String = Directory.GetFiles(str_path)
        Dim i As Integer
        For i = 0 To dirinfo.GetUpperBound(0)
            Dim finfo As New IO.FileInfo(dirinfo(i))
            If finfo.Length >= minSize And finfo.Length <= maxSize Then
                File_Si += 1
            End If
        Next
        Return File_Si
    End Function
    ''' <summary>
    ''' On Enter it queues a Tab keystroke, which moves focus to the next control in tab order. It
    ''' has no Return, so it always gives the Integer default 0.
    ''' </summary>
    Public Function Keypress_Entrr(ByVal e As System.Windows.Forms.KeyEventArgs) As Integer
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Function
    ''' <summary>
    ''' Key is compared with Keys.Enter (13), and a match queues a Tab just as Keypress_Entrr does.
    ''' The result is always 0.
    ''' </summary>
    Function Keypress_Enter(ByRef Key As Int16)
        If Key = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Moves the grid's current cell one step forward. Within a row it goes to the next column, and
    ''' from the last column it goes to column 1 of the next row. For example, with Cols = 5, Col 3
    ''' becomes 4, while Col 4 becomes Col 1 on Row + 1.
    ''' </summary>
    Public Function Move_Next_Panal(ByVal e As AxMSFlexGridLib.AxMSFlexGrid) As Integer
        If e.Cols > (e.Col + 1) Then
            e.Col = e.Col + 1
        ElseIf e.Rows > e.Row Then
            e.Col = 1
            e.Row = e.Row + 1
        End If
    End Function
    ''' <summary>
    ''' ISBN-10 check digit from the first nine characters, weighted 10 down to 2. Each
    ''' one-character substring is converted implicitly to a number, so a non-digit throws. Example:
    ''' "123456789" gives 10+18+24+28+30+30+28+24+18 = 210, and 210 Mod 11 = 1, so Check = 10, which
    ''' returns "X".
    ''' </summary>
    Public Function ISBN_Check_Digit(ByVal ISBN As String) As String
        Dim index As Integer
        Dim tot As Integer
        Dim Check As Integer
        For index = 0 To 8
            tot = tot + (10 - index) * ISBN.Substring(index, 1)
        Next
        ' Check runs from 1 to 11. It is 11 only when the total is a multiple of 11; that case
        ' maps to "0", and 10 maps to "X".
        Check = 11 - (tot Mod 11)
        If (Check = 10) Then
            Return "X"
        ElseIf (Check = 11) Then
            Return "0"
        Else
            Return Check.ToString()
        End If
    End Function
    ''' <summary>
    ''' One ledger line for the summary files. Debit, Credit and Balance are stored as the caller
    ''' passes them; nothing here recomputes Balance.
    ''' </summary>
    <Serializable()> _
    Public Structure Contacter
        Public s_no As Integer
        Public dated As Date
        Public Party_Code As String
        Public Chk_No As String
        Public Trans_Name As String
        Public Trans_Type As String
        Public Debit As Double
        Public Credit As Double
        Public Balance As Double
        Public Narration As String
        Public Form_name As String
    End Structure

    ''' <summary>
    ''' Appends one Contacter to the list in Summery_Report.BIN by reading the whole list, adding
    ''' the entry and rewriting the file. The file must already exist, because OpenRead throws
    ''' otherwise (Create_File makes an empty one). An empty file starts a new list.
    ''' </summary>
    Public Sub SUMMERY_Report(ByVal ID As Integer, ByVal Dated As Date, ByVal Party_Code As String, ByVal Cheque_no As String, ByVal Name_Trans As String, ByVal Trans_Type As String, ByVal Debit As Double, ByVal Credit As Double, ByVal Balance As Double, ByVal Narration As String, ByVal Form_Name As String)
        Dim Contact As New Contacter
        Dim record_found As Boolean
        Dim list1 As New ArrayList
        Dim i As Integer
        Dim Fs As FileStream = File.OpenRead(str_path & "\Summery_Report.BIN")
        Dim BF As New BinaryFormatter
        If Fs.Length > 0 Then
            list1 = CType(BF.Deserialize(Fs), ArrayList)
        End If
        Fs.Close()
        BF = Nothing
        record_found = True
        Contact.s_no = ID
        Contact.dated = Dated
        Contact.Party_Code = Party_Code
        Contact.Chk_No = Cheque_no
        Contact.Trans_Name = Name_Trans
        Contact.Trans_Type = Trans_Type
        Contact.Debit = Debit
        Contact.Credit = Credit
        Contact.Balance = Balance
        Contact.Narration = Narration
        Contact.Form_name = Form_Name
        i = list1.Add(Contact)
        ' File.Create truncates the file, so the Seek to End stays at position 0 and the full list
        ' replaces the old contents.
        Dim FS1 As FileStream = File.Create(str_path & "\Summery_Report.BIN")
        FS1.Seek(0, SeekOrigin.End)
        BF = New BinaryFormatter
        BF.Serialize(FS1, list1)
        FS1.Close()
        BF = Nothing
    End Sub
    ''' <summary>
    ''' Writes the visible grid as a fixed-width text report to Filename, then sends it to the
    ''' printer. Row 0 supplies the column titles, rows 1 to Rows-2 are the body, and the last row
    ''' is printed as a closing line after the rule. The function has no declared type, so it
    ''' returns the grid as an Object on success and Nothing after an error.
    ''' </summary>
    Public Function Print_Report_FromMSFlexgrid(ByRef Grid As AxMSFlexGridLib.AxMSFlexGrid, ByRef Filename As String, ByRef Report_Heading As String, Optional ByRef Date_From As String = "", Optional ByRef Date_To As String = "", Optional ByRef PARTY_NAME As String = "")
        Dim Header As String = ""
        Dim Header1 As String = ""
        Dim str As String = ""
        Dim j As Object
        Dim x As Object
        Dim Str_lines As String = ""
        Dim Lines_got As String = ""
        Dim Line_Ser As String = ""
        Dim extra As Double
        Dim P_Line As Object
        Dim Counter As Object
        Dim negetive As Boolean
        Dim pageno As Object
        Dim ign_column As Object
        Dim check_string As Object
        Dim Cntline As Double
        Dim Col As Double
        Dim True_case As String
        Dim ColWidth As Object
        Dim W_roundOff As Object
        Dim lngintvalue As Object
        Dim rowCounter As Integer
        Dim colcounter As Integer
        Dim Amount_total As Object
        Dim Amount_In_string As String = ""
        Dim Fiscal_year_from As Object
        Dim Fiscal_year_to As Object
        ' Columns 20 twips wide or narrower are set to width 0, so every later test for width 0
        ' skips them. This happens before On Error, so an error here is not caught by err_Handler.
        For x = 0 To (Grid.Cols - 1)
            If Grid.ColWidth(x) <= 20 Then
                Grid.ColWidth(x) = 0
            End If
        Next
        On Error GoTo err_Handler
        Dim True_result() As Object
        Dim Str_fy As String
        Dim str_mn As String
        Dim str_Day As String
        Dim STR_TRANS() As Object
        Dim J1 As Integer
        Dim k1 As Integer
        Dim str_record_print() As Object
        Dim Empty_line As String
        Dim Total_Amount As Double
        Dim mask As String

        Dim stream As FileStream = Nothing
        ' The company name, address and financial-year fields come from Company_Config.BIN.
        ' Config_Binder makes deserialising any other type throw.
        Dim Company_Config As New Frm_company_creation.Struct_Company_Creation
        stream = File.OpenRead(str_path & "\Company_Config.BIN")
        Dim bin As New BinaryFormatter
        bin.Binder = New Config_Binder
        Dim record_found As Boolean
        Dim Deserialized As Object = bin.Deserialize(stream)
        If Deserialized Is Nothing Then
            Company_Config = Nothing
        Else
            Company_Config = CType(Deserialized, Frm_company_creation.Struct_Company_Creation)
            record_found = True
        End If
        stream.Close()
        stream = Nothing
        Fiscal_year_from = Company_Config.config_year_from
        Fiscal_year_to = Company_Config.config_year_to
        Dim counting_cols As Double
        For counting_cols = 0 To Grid.Cols - 1
            ColWidth = Grid.ColWidth(counting_cols)
            ' A column's character width is its twip width divided by 100, rounded up. For
            ' example, 1450 gives 14.5, which becomes 15 characters. str_record_print keeps this
            ' fixed width. STR_TRANS holds how many characters of a cell have been printed so far,
            ' and True_result holds the 1-based start of the next piece.
            W_roundOff = Val(ColWidth) / 100
            lngintvalue = Int(W_roundOff)
            If Val(lngintvalue) < Val(W_roundOff) Then
                lngintvalue = Val(lngintvalue) + 1
            End If
            ReDim Preserve str_record_print(counting_cols)
            ReDim Preserve True_result(counting_cols)
            ReDim Preserve STR_TRANS(counting_cols)
            str_record_print(counting_cols) = lngintvalue
            STR_TRANS(counting_cols) = lngintvalue
            True_result(counting_cols) = 1
        Next
        Counter = 1

        ' File number 1 is fixed here; err_Handler and the final FileClose both close that same
        ' number.
        FileOpen(1, Filename, OpenMode.Output)
        ' Chr(14), Chr(15) and Chr(18) are control bytes meant for the printer rather than visible
        ' text.
        PrintLine(1, Chr(18))
        PrintLine(1, Chr(14) & Company_Config.Config_companyname & Chr(15))
        PrintLine(1, Company_Config.config_billingaddress)
        PrintLine(1, Company_Config.Config_Destination & Chr(18))
        PrintLine(1, Space(20) & Chr(14) & Report_Heading & Chr(18))
        Header = "|"
        Header1 = "|"
        For x = 0 To (Grid.Cols - 1)
            If Grid.ColWidth(x) > 0 Then
                j = str_record_print(x)
                ' Each title is trimmed, padded with 160 spaces and cut to the column width, so a
                ' title shorter or longer than the column still takes exactly j characters.
                ' Line_Ser is rebuilt on every column, so it ends as a rule of "=" as long as the
                ' full header.
                Header = Header & Left(Trim(Grid.TextMatrix(0, x)) + Space(160), j) & Space(1) & "|"
                Line_Ser = New String("="c, Len(Header))
                str_lines = Line_Ser
                Header1 = Header1 & Space(Val(j) + 1) & "|"
            End If
        Next
        PrintLine(1, Chr(18))
        If Date_From <> "" And Date_To <> "" Then
            PrintLine(1, "Date Range     : " & Date_From & " To " & Date_To)
        Else
            PrintLine(1, Chr(18))
        End If
        If PARTY_NAME <> "" Then
            PrintLine(1, "Party Name     : " & Chr(14) & Chr(15) & PARTY_NAME & Chr(15))
        Else
            PrintLine(1, Chr(15))
        End If
        ' The page label starts 10 characters before the end of the rule, so it sits near the
        ' right edge.
        PrintLine(1, Space(Len(Line_Ser) - 10) & "Page  " & Counter & Chr(15))
        PrintLine(1, Line_Ser)
        PrintLine(1, Header)
        PrintLine(1, Header1)
        PrintLine(1, str_lines)
        rowCounter = 1
        colcounter = 1
        ' Rows with height 0 are hidden and skipped. The last grid row is left out here because it
        ' is printed after the loop as the closing line.
        For Cntline = 1 To Grid.Rows - 2
            Dim Line_No As Double = 1
            If Grid.RowHeight(Cntline) <> 0 Then
                Lines_got = "|"
                check_string = 1
                ' Each pass prints one physical line of the row. A text cell longer than its
                ' column wraps onto the next pass, while a numeric cell is right-aligned on the
                ' first pass only and blank afterwards. The loop repeats while any text cell still
                ' has characters left.
                Do While Val(check_string) = 1
                    Lines_got = "|"
                    check_string = 0
                    For Col = 0 To Grid.Cols - 1
                        If Grid.ColWidth(Col) <> 0 Then
                            If IsNumeric(Grid.TextMatrix(Cntline, Col)) = True Then
                                If Line_No = 1 Then
                                    j = str_record_print(Col)
                                    Lines_got = Lines_got & Space(CInt(j) - Len(Mid(Trim(Grid.TextMatrix(Cntline, Col)), 1, j))) & Mid(Trim(Grid.TextMatrix(Cntline, Col)), 1, j) & " |"
                                Else
                                    j = str_record_print(Col)
                                    Lines_got = Lines_got & Space(Val(j)) & " |"
                                End If
                            Else
                                j = str_record_print(Col)
                                Lines_got = Lines_got & Mid(Trim(Grid.TextMatrix(Cntline, Col)), True_result(Col), Val(j)) & Space((Val(j) - Len(Mid(Trim(Grid.TextMatrix(Cntline, Col)), True_result(Col), Val(j))))) & " |"
                                ' Worked case: width 10 and a 25-character text. Pass 1 prints
                                ' characters 1 to 10; the first 10 differ from the full text, so
                                ' it loops with STR_TRANS 20 and start 11. Pass 2 prints 11 to 20
                                ' and loops again with 30 and 21. Pass 3 prints the last 5 padded,
                                ' and the first 30 equal the full text, so the loop stops.
                                If Trim(Mid(Grid.TextMatrix(Cntline, Col), 1, STR_TRANS(Col))) <> Trim(Grid.TextMatrix(Cntline, Col)) Then
                                    check_string = 1

                                End If
                                STR_TRANS(Col) = Val(STR_TRANS(Col)) + Val(j)
                                True_result(Col) = Val(True_result(Col)) + Val(j)
                            End If
                        End If
                    Next
                    PrintLine(1, Lines_got)
                    Line_No = Line_No + 1
                    ' After 54 printed lines the page is ended with six Chr(18) lines and the
                    ' heading block is repeated with the next page number. The Financial Year line
                    ' appears only on these continued pages, not on the first.
                    If colcounter >= 54 Then
                        Counter = Counter + 1
                        colcounter = 0
                        For rowCounter = 1 To 6
                            PrintLine(1, Chr(18))
                        Next
                        PrintLine(1, Space(20) & Chr(14) & Report_Heading & Chr(18))
                        PrintLine(1, "Financial Year : " & Fiscal_year_from & " - " & Fiscal_year_to)
                        If Date_From <> "" And Date_To <> "" Then
                            PrintLine(1, "Date Range     : " & Date_From & " To " & Date_To)

                        Else

                            PrintLine(1, Chr(18))
                        End If
                        If PARTY_NAME <> "" Then
                            PrintLine(1, "Party Name     : " & Chr(14) & Chr(15) & PARTY_NAME & Chr(15))
                        Else
                            PrintLine(1, Chr(15))
                        End If
                        PrintLine(1, Space(Len(Line_Ser) - 10) & "Page  " & Counter & Chr(15))
                        PrintLine(1, Line_Ser)
                        PrintLine(1, Header)
                        PrintLine(1, Header1)
                        PrintLine(1, str_lines)
                    End If
                    colcounter = Val(colcounter) + 1
                    rowCounter = Val(rowCounter) + 1
                Loop
                ' The wrap counters are reset for each grid row, so the next row starts again from
                ' character 1.
                For Col = 0 To Grid.Cols - 1
                    True_result(Col) = 1
                    STR_TRANS(Col) = str_record_print(Col)

                Next
            End If
        Next
        PrintLine(1, Line_Ser)
        Lines_got = "|"
        For Col = 0 To Grid.Cols - 1
            If Grid.ColWidth(Col) <> 0 Then
                ' The closing row keeps numbers right-aligned. Text gets one leading space and is
                ' cut to j - 1 characters, so that cell still takes j + 1 characters before its
                ' "|".
                If IsNumeric(Grid.TextMatrix(Grid.Rows - 1, Col)) = True Then
                    j = str_record_print(Col)
                    Lines_got = Lines_got & Space(Val(j) - Val(Trim(Len(Mid(Trim(Grid.TextMatrix(Grid.Rows - 1, Col)), 1, Val(j)))))) & Mid(Trim(Grid.TextMatrix(Grid.Rows - 1, Col)), 1, j) & " |"
                Else
                    j = str_record_print(Col)
                    Lines_got = Lines_got & Space(1) & Mid(Trim(Grid.TextMatrix(Grid.Rows - 1, Col)), 1, (Val(j) - 1)) & Space(Val(j) - Val(Trim(Len(Mid(Trim(Grid.TextMatrix(Grid.Rows - 1, Col)), 1, (Val(j) - 1)))))) & "|"
                End If
            End If
        Next
        PrintLine(1, Lines_got)
        PrintLine(1, Line_Ser)
        FileClose(1)
        ' The text file is closed before printing so that the whole report is written out.
        Printer_To_File(Filename)
        Return Grid
' Shows the error text and closes file 1, which may still hold a partial report. No print job is
' started from this path.
err_Handler:
        MsgBox(Err.Description)
        FileClose(1)
    End Function
    ''' <summary>
    ''' Empties the list box, reads the list stored in File_name under str_path, and counts the
    ''' entries after the first. That count is kept only in a local. Field_name and Conta are not
    ''' read.
    ''' </summary>
    Public Sub Adding_Colour_LIST(ByVal Lstbox As ListBox, ByVal File_name As String, ByVal Field_name As String, ByVal Conta As StructFormat)
        Dim FS As FileStream = Nothing
        Dim l As New ArrayList
        Dim i As Integer
        Lstbox.Items.Clear()
        FS = File.OpenRead(str_path & "\" & File_name)
        Dim BF As New BinaryFormatter
        If FS.Length > 0 Then
            l = CType(BF.Deserialize(FS), ArrayList)
        End If
        FS.Close()
        BF = Nothing
        Dim total_Count As Integer = 0
        Dim Child_COunt As Integer
        For i = 0 To l.Count - 1 'checks for whether Child or Parent
            If i <> 0 Then
                Child_COunt = Child_COunt + 1
            End If
        Next
        Lstbox.Visible = True
    End Sub
    ''' <summary>
    ''' Reads the list in File_Name under str_path and counts the entries after the first. The count
    ''' stays local and nothing is returned.
    ''' </summary>
    Public Sub Check_Unique(ByVal File_Name As String, ByVal Field_Name As String, ByVal Frame_Name As StructFormat)
        Dim fs As FileStream = Nothing
        Dim list As New ArrayList
        Dim total_Count As Integer = 0
        fs = File.OpenRead(str_path & "\" & File_Name)
        Dim BF As New BinaryFormatter
        If fs.Length > 0 Then
            list = CType(BF.Deserialize(fs), ArrayList)
        End If
        fs.Close()
        BF = Nothing
        Dim Child_COunt As Integer
        Dim i As Integer
        For i = 0 To list.Count - 1 'checks for whether Child or Parent
            If i <> 0 Then
                Child_COunt = Child_COunt + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sends the finished text file to the printer. It writes a batch file that TYPEs the report to
    ''' the PRN device and then deletes itself, and runs it hidden without waiting. "%" is doubled
    ''' because the batch interpreter would otherwise expand it as a variable.
    ''' </summary>
    Public Sub Printer_To_File(ByVal Filename As String)
        Dim File_No As Object
        ' FreeFile picks an unused file number, so this does not clash with file 1 used by
        ' Print_Report_FromMSFlexgrid.
        File_No = FreeFile()
        FileOpen(File_No, "C:\PRNJOB.BAT", OpenMode.Output)
        PrintLine(File_No, "TYPE """ & Replace(Filename, "%", "%%") & """> PRN")
        PrintLine(File_No, "DEL C:\PRNJOB.BAT")
        FileClose(File_No)
        Shell("C:\PRNJOB.BAT", AppWinStyle.Hide, False)

    End Sub
    ''' <summary>
    ''' Same read-append-rewrite cycle as SUMMERY_Report, but on Item_Summery_Report.BIN. Form_name
    ''' is not set, so it stays Nothing in every entry written here.
    ''' </summary>
    Public Sub Item_SUMMERY_Report(ByVal ID As Integer, ByVal Dated As Date, ByVal Party_Code As String, ByVal Cheque_no As String, ByVal Name_Trans As String, ByVal Trans_Type As String, ByVal Debit As Double, ByVal Credit As Double, ByVal Balance As Double, ByVal Narration As String)
        Dim Contact As New Contacter
        Dim record_found As Boolean
        Dim list1 As New ArrayList
        Dim i As Integer
        Dim Fs As FileStream = File.OpenRead(str_path & "\Item_Summery_Report.BIN")
        Dim BF As New BinaryFormatter
        If Fs.Length > 0 Then
            list1 = CType(BF.Deserialize(Fs), ArrayList)
        End If
        Fs.Close()
        BF = Nothing
        record_found = True
        Contact.s_no = ID
        Contact.dated = Dated
        Contact.Party_Code = Party_Code
        Contact.Chk_No = Cheque_no
        Contact.Trans_Name = Name_Trans
        Contact.Trans_Type = Trans_Type
        Contact.Debit = Debit
        Contact.Credit = Credit
        Contact.Balance = Balance
        Contact.Narration = Narration
        i = list1.Add(Contact)
        Dim FS1 As FileStream = File.Create(str_path & "\Item_Summery_Report.BIN")
        FS1.Seek(0, SeekOrigin.End)
        BF = New BinaryFormatter
        BF.Serialize(FS1, list1)
        FS1.Close()
        BF = Nothing
    End Sub
    ''' <summary>
    ''' Removes every entry of Summery_Report.BIN that matches both ID and Form_Name, then rewrites
    ''' the file. If nothing matches, the file is rewritten with the same list.
    ''' </summary>
    Public Sub Delete_SUMMERY_Report(ByVal ID As Integer, ByVal Form_Name As String)
        Dim List As New ArrayList
        Dim S_No As Integer
        Dim Contact As New Contacter
        Dim BF1 As New BinaryFormatter
        Dim i As Integer
        Dim s As New ArrayList
        Dim FS As FileStream = File.OpenRead(str_path & "\Summery_Report.BIN")
        If FS.Length > 0 Then
            s = CType(BF1.Deserialize(FS), ArrayList)
        End If
        FS.Close()
        BF1 = Nothing
        S_No = s.Count - 1
        ' The loop walks from the end. This way RemoveAt only shifts entries that have already
        ' been checked. S_No moves down with i, so s.Item(S_No) is always the entry at index i.
        For i = s.Count - 1 To 0 Step -1
            Contact = s.Item(S_No)
            If Contact.s_no = Val(ID) And Form_Name = Contact.Form_name Then
                s.RemoveAt(i)
            End If
            S_No = S_No - 1
        Next
        Dim FS1 As FileStream = File.Create(str_path & "\Summery_Report.BIN")
        FS1.Seek(0, SeekOrigin.End)
        BF1 = New BinaryFormatter
        BF1.Serialize(FS1, s)
        FS1.Close()
        BF1 = Nothing
    End Sub
    ''' <summary>
    ''' For each Income_Register.BIN entry whose S_NO equals ID, adds a dated-today line to
    ''' Summery_Report.BIN. That line uses the entry's party and DD number, "Wrong Billing", and the
    ''' entry's Amount as Debit. The income entry itself is left in place. Each match reopens and
    ''' rewrites the summary file.
    ''' </summary>
    Public Sub Delete_and_Insert(ByVal ID As Integer, ByVal Form_Name As String)
        Dim List As New ArrayList
        Dim S_No As Integer
        Dim Contact As New Frm_Income_form.Contact
        Dim BF1 As New BinaryFormatter
        Dim i As Integer
        Dim s As New ArrayList
        Dim FS As FileStream = File.OpenRead(str_path & "\Income_Register.BIN")
        If FS.Length > 0 Then
            s = CType(BF1.Deserialize(FS), ArrayList)
        End If
        FS.Close()
        BF1 = Nothing
        S_No = 0
        For i = 0 To s.Count - 1
            Contact = s.Item(S_No)
            If Contact.S_NO = Val(ID) Then
                ' Trans_Type receives 0, which converts to the string "0".
                SUMMERY_Report(ID, Today, Contact.Party_Code, "Regarding " & Contact.DD_NO, "Wrong Billing", 0, Contact.Amount, 0, 0, "Return Amount", Form_Name)
            End If
            S_No = S_No + 1
        Next


    End Sub
    ''' <summary>
    ''' Returns True for a key that is neither a top-row digit, a numpad digit nor Backspace. For
    ''' example, Keys.A gives True, while Keys.D5 and Keys.Back give False. Object1 is not read.
    ''' </summary>
    Public Function Keypress_Double(ByVal e As System.Windows.Forms.KeyEventArgs, ByVal Object1 As Object) As Boolean
        Dim isKeyAllowed As Boolean = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
            If (e.KeyCode <> Keys.Back) Then
                isKeyAllowed = True
            End If
        End If
        Return isKeyAllowed
    End Function
    Public Sub numericTextboxKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Get a reference to the sender object.
        Dim Sender_Box As TextBox = CType(sender, TextBox)

        ' Handle the case that caused the event.
        If IsNumeric(e.KeyChar) And Not (e.KeyChar = "-") Then

            ' Allow digits as long as the resulting text is still a number.
            e.Handled = Not IsNumeric(Sender_Box.Text & e.KeyChar)

        ElseIf e.KeyChar = "." Then

            ' "." is allowed if the selected text is "." or the result is still a number.
            If Not ((Sender_Box.SelectedText = ".") _
                            Or IsNumeric(Sender_Box.Text & e.KeyChar)) Then
                e.Handled = True
            End If

        ElseIf e.KeyChar = "-" Then

            ' "-" is allowed ONLY at the start (position 0)
            ' and if it does not exist on tb already.
            If (Sender_Box.SelectionStart <> 0) _
                           Or (Left(Sender_Box.Text, 1) = "-") Then
                e.Handled = True
            End If

        ElseIf Not Char.IsControl(e.KeyChar) Then
            ' Any other character is disallowed,
            ' but control characters, like Backspace, are allowed.
            e.Handled = True

        End If

    End Sub
    ''' <summary>
    ''' Reads Order_Master.BIN and visits each entry as a Contacter, with S_No moving in step with
    ''' i. Nothing is written back or returned.
    ''' </summary>
    Public Sub Delete_and_Insert_summery(ByVal ID As Integer, ByVal Form_Name As String)

        Dim List As New ArrayList
        Dim S_No As Integer
        Dim Contact As New Contacter
        Dim BF1 As New BinaryFormatter
        Dim i As Integer
        Dim s As New ArrayList
        Dim FS As FileStream = File.OpenRead(str_path & "\Order_Master.BIN")
        If FS.Length > 0 Then
            s = CType(BF1.Deserialize(FS), ArrayList)
        End If
        FS.Close()
        BF1 = Nothing
        S_No = 0
        For i = 0 To s.Count - 1
            ' Each element is unboxed into a Contacter, so an element of another type makes this
            ' assignment throw.
            Contact = s.Item(S_No)

            S_No = S_No + 1

        Next

    End Sub
    ''' <summary>
    ''' Folder that every .BIN file in this module is read from and written to. If it is still
    ''' Nothing, the paths become "\name" and point at the root of the current drive.
    ''' </summary>
    Public str_path As String
    ''' <summary>
    ''' Looks up a party code in Party_Creation.BIN. On the first match it fills print_party and
    ''' print_address and returns True. With no match, or an empty file, it returns False and leaves
    ''' both fields as they were.
    ''' </summary>
    Public Function CHECK_PARTY(ByVal PARTY_CODE As String) As Boolean
        Dim Party_Found As Boolean
        Dim S_NO As Integer
        Dim Contact As New frm_part_create.Contact
        Dim L As New ArrayList
        Dim i As Integer
        Dim FS As FileStream = File.OpenRead(str_path & "\Party_Creation.BIN")
        Dim B As New BinaryFormatter
        If FS.Length > 0 Then
            L = CType(B.Deserialize(FS), ArrayList)
        End If
        FS.Close()
        B = Nothing
        For i = 0 To L.Count - 1 'checks for whether Child or Parent
            ' S_NO stays 0 on the first pass and then rises by one each pass, so it always equals
            ' i.
            If i <> 0 And S_NO < L.Count - 1 Then
                S_NO = S_NO + 1
            End If
            Contact = L.Item(S_NO)
            If Contact.Party_Code = PARTY_CODE Then
                print_party = Contact.Party_Name
                ' Six fields joined by commas, in this order: address, city, state, country,
                ' telephone, mobile.
                print_address = Contact.Address & "," & Contact.City & "," & Contact.State & "," & Contact.Country & "," & Contact.telephone & "," & Contact.Mobile
                Party_Found = True
                Exit For
            Else
                Party_Found = False

            End If
        Next
        Return Party_Found
    End Function
    Public print_party, print_address As String
    'Expenses ================================================================================
    '.............................................................
    Public Sub Expenses_SUMMERY_Report(ByVal ID As Integer, ByVal Dated As Date, ByVal Party_Code As String, ByVal Cheque_no As String, ByVal Name_Trans As String, ByVal Trans_Type As String, ByVal Debit As Double, ByVal Credit As Double, ByVal Balance As Double, ByVal Narration As String, ByVal Form_Name As String)
        Dim Contact As New Contacter
        Dim record_found As Boolean
        Dim list1 As New ArrayList
        Dim i As Integer
        Dim Fs As FileStream = File.OpenRead(str_path & "\Expenses_Summery.BIN")
        Dim BF As New BinaryFormatter
        If Fs.Length > 0 Then
            list1 = CType(BF.Deserialize(Fs), ArrayList)

        End If
        Fs.Close()
        BF = Nothing
        record_found = True
        Contact.s_no = ID
        Contact.dated = Dated
        Contact.Party_Code = Party_Code
        Contact.Chk_No = Cheque_no
        Contact.Trans_Name = Name_Trans
        Contact.Trans_Type = Trans_Type
        Contact.Debit = Debit
        Contact.Credit = Credit
        Contact.Balance = Balance
        Contact.Narration = Narration
        Contact.Form_name = Form_Name
        i = list1.Add(Contact)
        Dim FS1 As FileStream = File.Create(str_path & "\Expenses_Summery.BIN")
        FS1.Seek(0, SeekOrigin.End)
        BF = New BinaryFormatter
        BF.Serialize(FS1, list1)
        FS1.Close()
        BF = Nothing
    End Sub
    ''' <summary>
    ''' For each Expences_Register.BIN entry whose S_No equals ID, adds a dated-today line to
    ''' Expenses_Summery.BIN. That line uses the claim person as party, the department in the cheque
    ''' field, and Tot_amount as Credit. The amount is not used as Debit, unlike the income version.
    ''' </summary>
    Public Sub Expenses_Delete_and_Insert(ByVal ID As Integer, ByVal Form_Name As String)
        Dim List As New ArrayList
        Dim S_No As Integer
        Dim Contact As New Expences_Register.Contacts
        Dim BF1 As New BinaryFormatter
        Dim i As Integer
        Dim s As New ArrayList
        Dim FS As FileStream = File.OpenRead(str_path & "\Expences_Register.BIN")
        If FS.Length > 0 Then
            s = CType(BF1.Deserialize(FS), ArrayList)
        End If
        FS.Close()
        BF1 = Nothing
        S_No = 0
        For i = 0 To s.Count - 1
            Contact = s.Item(S_No)
            If Contact.S_No = Val(ID) Then
                Expenses_SUMMERY_Report(ID, Today, Contact.Claim_Person, Contact.Department, "", "", 0, Contact.Tot_amount, 0, "Against Record Deleted", Form_Name)
            End If
            S_No = S_No + 1
        Next


    End Sub
    Public default_currency As String
    ''' <summary>
    ''' Sets default_currency from Currency_Creation.BIN and returns whether it is non-blank. Every
    ''' entry is scanned without stopping, so the last one flagged "1" wins. The field is not
    ''' cleared first, so a name found by an earlier call remains when the file has none flagged.
    ''' </summary>
    Public Function Define_Currency() As Boolean
        Dim i As Integer
        Dim Contact As New Frm_Currency_Creation.Contact
        Dim l As New ArrayList
        Dim FS As FileStream = File.OpenRead(str_path & "\Currency_Creation.BIN")
        Dim B As New BinaryFormatter
        If FS.Length > 0 Then
            l = CType(B.Deserialize(FS), ArrayList)
        End If
        B = Nothing
        FS.Close()
        Contact = New Frm_Currency_Creation.Contact
        Dim S_NO As Integer = 0
        For i = 0 To l.Count - 1 'checks for whether Child or Parent
            If i <> 0 And S_NO < l.Count - 1 Then
                S_NO = S_NO + 1
            End If
            Contact = l.Item(S_NO)
            If Contact.Default_currency = "1" Then
                default_currency = Contact.Currency_name
            End If
        Next
        If Trim(default_currency) = "" Then
            Return False
        Else
            Return True
        End If
    End Function
    Public print_password As String
    Public Str_Username As String
    Public Str_Password As String
    Public Str_Company_Name As String
    Public Str_Company_ID As String
    Public Objec
    Public BUTTON_COLOR As Integer
    'The list a .BIN file of the company folder holds (empty for an empty file).
    Public Function Read_File(ByVal File_Name As String) As ArrayList
        Dim List As New ArrayList
        Dim fs As FileStream = File.OpenRead(str_path & "\" & File_Name)
        ' DirectCast throws if the file holds anything other than an ArrayList. A missing file
        ' makes OpenRead throw.
        If fs.Length > 0 Then List = DirectCast(New BinaryFormatter().Deserialize(fs), ArrayList)
        fs.Close()
        Return List
    End Function
    'A grid of header row alone, with these column titles and widths (twips).
    Public Sub Set_Columns(ByVal Grid As AxMSFlexGridLib.AxMSFlexGrid, ByVal Titles() As String, ByVal Widths() As Integer)
        ' Widths must have at least as many entries as Titles, or indexing it throws.
        ' Print_Report_FromMSFlexgrid later hides widths of 20 twips or less and prints width /
        ' 100 characters, so 1200 gives 12.
        Grid.Rows = 1
        Grid.Cols = Titles.Length
        For i As Integer = 0 To Titles.Length - 1
            Grid.set_TextMatrix(0, i, Titles(i))
            Grid.set_ColWidth(i, Widths(i))
        Next
    End Sub
    ''' <summary>
    ''' File.Create returns an open stream; closing it at once releases the file for the OpenRead
    ''' calls. A zero-length file makes every reader here return an empty list.
    ''' </summary>
    Public Sub Create_File(ByVal File_Name As String)
        If Not File.Exists(File_Name) Then File.Create(File_Name).Close()
    End Sub
    'Lets Company_Config.BIN give back the company's configuration and no other type.
    Public Class Config_Binder
        Inherits Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' Only the type's full name is compared; assemblyName is ignored. The returned type always
        ''' comes from this assembly. Any other name throws, and the message includes that name.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            If typeName <> GetType(Frm_company_creation.Struct_Company_Creation).FullName Then Throw New Runtime.Serialization.SerializationException("Company_Config.BIN holds " & typeName)
            Return GetType(Frm_company_creation.Struct_Company_Creation)
        End Function
    End Class
    'A password is kept as its salted PBKDF2 hash, "salt:hash" in Base64 (69 characters).
    Public Function Hash_Password(ByVal Password As String, Optional ByVal Salt() As Byte = Nothing) As String
        If Salt Is Nothing Then
            ReDim Salt(15)
            Using Random As New Security.Cryptography.RNGCryptoServiceProvider
                Random.GetBytes(Salt)
            End Using
        End If
        Using Kdf As New Security.Cryptography.Rfc2898DeriveBytes(Password, Salt, 10000, Security.Cryptography.HashAlgorithmName.SHA256)
            Return Convert.ToBase64String(Salt) & ":" & Convert.ToBase64String(Kdf.GetBytes(32))
        End Using
    End Function
    'True when Password is the one kept in Stored; a record saved before passwords were hashed keeps it as typed.
    Public Function Check_Password(ByVal Stored As String, ByVal Password As String) As Boolean
        ' A value that is not 69 characters long, or has no ":" at position 25, is compared as
        ' plain text. Otherwise the first 24 characters are decoded as the salt, the password is
        ' hashed again with it, and the full strings are compared.
        If Len(Stored) <> 69 OrElse Mid(Stored, 25, 1) <> ":" Then Return Stored = Password
        Return Hash_Password(Password, Convert.FromBase64String(Left(Stored, 24))) = Stored
    End Function
    '************************************************************************************************************


End Module
