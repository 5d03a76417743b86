''' <summary>
''' Builds Indian-system wording (Crore, Lac, Thousand, Hundred). The helpers write to the shared
''' fields XL1, XL2 and XL3, so read a field right after the call that sets it.
''' </summary>
Friend Class ClsConverter
    Dim XL2, XL1, XL3 As Object
    Dim Word As String
    Dim NUM1, NUM As Object

    Dim NUM2 As Object

    Dim NUM3 As String
    Function TT(ByRef L1 As Short)

        Select Case L1
            Case 10
                XL1 = "Ten"
            Case 20
                XL1 = "Twenty "
            Case 30
                XL1 = "Thirty "
            Case 40
                XL1 = "Forty "
            Case 50
                XL1 = "Fifty "
            Case 60
                XL1 = "Sixty "
            Case 70
                XL1 = "Seventy "
            Case 80
                XL1 = "Eighty "
            Case 90
                XL1 = "Ninety "
        End Select

        TT = XL1

    End Function

    Function Tt1(ByRef L1 As Short)

        Select Case L1

            Case 10
                XL2 = "Ten"
            Case 11
                XL2 = "Eleven"
            Case 12
                XL2 = "Twelve"
            Case 13
                XL2 = "Thirteen"
            Case 14
                XL2 = "Fourteen"
            Case 15
                XL2 = "Fifteen"
            Case 16
                XL2 = "Sixteen"
            Case 17
                XL2 = "Seventeen"
            Case 18
                XL2 = "Eighteen"
            Case 19
                XL2 = "Nineteen"

        End Select
        Tt1 = XL2

    End Function

    Function xyx(ByRef tik As Short)

        Select Case tik
            Case 1
                XL3 = "One"
            Case 2
                XL3 = "Two"
            Case 3
                XL3 = "Three"
            Case 4
                XL3 = "Four"
            Case 5
                XL3 = "Five"
            Case 6
                XL3 = "Six"
            Case 7
                XL3 = "Seven"
            Case 8
                XL3 = "Eight"
            Case 9
                XL3 = "Nine"
        End Select
        xyx = XL3

    End Function

    ''' <summary>
    ''' Splits the integer by its digit count and recurses on each part. A part that becomes 0 gives
    ''' "", so 100000 reads "One Lac". Eight digits is the largest case; more digits return "".
    ''' </summary>
    Function Convert(ByRef NXCC As Double) As Object

        Dim T1 As Short
        Word = ""
        XL1 = ""
        XL2 = ""
        XL3 = ""
        Dim temp As Short, temp1 As Short, temp2 As Short, temp3 As Object = ""
        Dim z, ZZ As Object
        temp1 = Len(Trim(CStr(NXCC)))
        Dim tik1 As Short = 0
        temp = 0
        temp2 = 0
        Dim p As Short = 0

        Dim q As Short = 0
        NUM1 = InStr(Trim(CStr(NXCC)), ".")

        If NUM1 > 0 Then
            NUM = Mid(CStr(NXCC), 1, NUM1 - 1)
            temp3 = NUM
            temp1 = Len(Trim(CStr(NXCC)))
        End If


        Select Case temp1

            ' 12345678 becomes "One Crore" plus the words for 2345678.
            Case 8


                z = Mid(Val(CStr(NXCC)), 1, 1)

                ZZ = Mid(Val(CStr(NXCC)), 2, 7)
                xyx(Val(z))

                Word = (Convert(Val(z)) & " Crore " & Convert(Val(ZZ)))
            ' 2345678 splits into 23 for the Lac part and 45678 for the rest. Val drops leading
            ' zeros from the rest, so "05" is handled as 5.
            Case 7
                z = Mid(Val(CStr(NXCC)), 1, 2)

                ZZ = Mid(Val(CStr(NXCC)), 3, 5)
                Word = (Convert(Val(z)) & " Lac " & Convert(Val(ZZ)))

            Case 6


                z = Mid(Val(CStr(NXCC)), 1, 1)

                ZZ = Mid(Val(CStr(NXCC)), 2, 5)
                xyx(Val(z))

                Word = (Convert(Val(z)) & " Lac " & Convert(Val(ZZ)))
            ' 45678 splits into 45 for the Thousand part and 678 for the rest.
            Case 5
                z = Mid(Val(CStr(NXCC)), 1, 2)

                ZZ = Mid(Val(CStr(NXCC)), 3, 3)

                Word = (Convert(Val(z)) & " Thousand " & Convert(Val(ZZ)))

            Case 4
                z = Mid(Val(CStr(NXCC)), 1, 1)

                ZZ = Mid(Val(CStr(NXCC)), 2, 3)
                xyx(Val(z))

                Word = (Convert(Val(z)) & " Thousand " & Convert(Val(ZZ)))
            Case 3
                z = Mid(Val(CStr(NXCC)), 1, 1)

                ZZ = Mid(Val(CStr(NXCC)), 2, 2)
                xyx(Val(z))

                Word = (Convert(Val(z)) & " Hundred " & Convert(Val(ZZ)))
            Case 2
                temp = Val(Microsoft.VisualBasic.Right(Trim(CStr(NXCC)), 2))
                ' 34 becomes TT(30) = "Thirty " plus xyx(4) = "Four". Values from 10 to 19 come
                ' from Tt1 instead.
                If temp > 19 Then
                    tik1 = temp Mod 10
                    temp2 = temp - tik1
                    If tik1 > 0 Then
                        TT(temp2)
                        xyx(tik1)
                    Else
                        TT(temp)
                    End If
                    Word = Word + XL1 + XL3
                Else
                    Tt1(temp)
                    Word = (Word + XL2)
                End If

            Case 1
                z = Mid(Val(CStr(NXCC)), 1, 1)
                xyx(Val(z))
                Word = XL3

        End Select
        Convert = Trim(Word)
    End Function

    Function Convert_WITHPAISA(ByRef Number As Double) As Object
        ' "#.00" always gives two decimals. 1234.5 gives "1234.50", which reads "One Thousand Two
        ' Hundred Thirty Four And Fifty Paise Only".
        Dim TEST = Format(Number, "#.00")
        NUM1 = InStr(Trim(TEST), ".")

        If NUM1 > 0 Then
            NUM3 = Mid(TEST, 1, NUM1 - 1)
            NUM = Mid(Trim(TEST), NUM1 + 1, 3)
            ' A zero paise part leaves out the "And ... Paise" clause.
            If Val(NUM) > 0 Then
                Convert_WITHPAISA = Convert(Val(NUM3)) & " And " & Convert(Val(NUM)) & " Paise Only"
            Else
                Convert_WITHPAISA = Convert(Val(NUM3)) & " Only"
            End If
        Else
            NUM3 = TEST
            Convert_WITHPAISA = Convert(Val(NUM3)) & " Only"
        End If
    End Function


End Class
