''' <summary>
''' Builds Indian-system wording (Crore, Lac, Thousand, Hundred). The helpers write to the shared
''' fields Tens_Word, Teens_Word and Units_Word, so read a field right after the call that sets
''' it.
''' </summary>
Friend Class ClsConverter
    Dim Teens_Word, Tens_Word, Units_Word As Object
    Dim Word As String
    Dim NUM1, NUM As Object

    Dim NUM2 As Object

    Dim NUM3 As String
    Function Tens(ByRef L1 As Short)

        Select Case L1
            Case 10
                Tens_Word = "Ten"
            Case 20
                Tens_Word = "Twenty "
            Case 30
                Tens_Word = "Thirty "
            Case 40
                Tens_Word = "Forty "
            Case 50
                Tens_Word = "Fifty "
            Case 60
                Tens_Word = "Sixty "
            Case 70
                Tens_Word = "Seventy "
            Case 80
                Tens_Word = "Eighty "
            Case 90
                Tens_Word = "Ninety "
        End Select

        Tens = Tens_Word

    End Function

    Function Teens(ByRef L1 As Short)

        Select Case L1

            Case 10
                Teens_Word = "Ten"
            Case 11
                Teens_Word = "Eleven"
            Case 12
                Teens_Word = "Twelve"
            Case 13
                Teens_Word = "Thirteen"
            Case 14
                Teens_Word = "Fourteen"
            Case 15
                Teens_Word = "Fifteen"
            Case 16
                Teens_Word = "Sixteen"
            Case 17
                Teens_Word = "Seventeen"
            Case 18
                Teens_Word = "Eighteen"
            Case 19
                Teens_Word = "Nineteen"

        End Select
        Teens = Teens_Word

    End Function

    Function Units(ByRef Digit As Short)

        Select Case Digit
            Case 1
                Units_Word = "One"
            Case 2
                Units_Word = "Two"
            Case 3
                Units_Word = "Three"
            Case 4
                Units_Word = "Four"
            Case 5
                Units_Word = "Five"
            Case 6
                Units_Word = "Six"
            Case 7
                Units_Word = "Seven"
            Case 8
                Units_Word = "Eight"
            Case 9
                Units_Word = "Nine"
        End Select
        Units = Units_Word

    End Function

    ''' <summary>
    ''' Each call begins by clearing Word and the three helper fields, so a recursive call starts
    ''' fresh. A zero part, such as Rest "00" in 100, turns into Convert(0). Its text "0" reaches
    ''' Case 1, where Units(0) matches nothing and Units_Word stays empty. 100 therefore gives "One
    ''' Hundred".
    ''' </summary>
    Function Convert(ByRef Number As Double) As Object

        Word = ""
        Tens_Word = ""
        Teens_Word = ""
        Units_Word = ""
        Dim Two_Digits As Short, Digits As Short, Tens_Value As Short, temp3 As Object = ""
        Dim Head, Rest As Object
        ' Digits is the character count of the number's text, and it chooses the Indian grouping
        ' below. Text longer than eight characters matches no case, so the result is empty.
        Digits = Len(Trim(CStr(Number)))
        Dim Units_Digit As Short = 0
        Two_Digits = 0
        Tens_Value = 0
        Dim p As Short = 0

        Dim q As Short = 0
        NUM1 = InStr(Trim(CStr(Number)), ".")

        If NUM1 > 0 Then
            NUM = Mid(CStr(Number), 1, NUM1 - 1)
            temp3 = NUM
            Digits = Len(Trim(CStr(Number)))
        End If


        Select Case Digits

            Case 8


                Head = Mid(Val(CStr(Number)), 1, 1)

                Rest = Mid(Val(CStr(Number)), 2, 7)
                Units(Val(Head))

                ' The recursive calls reset and rewrite Word, but the outer assignment runs only
                ' after both calls return, so their words are not lost.
                Word = (Convert(Val(Head)) & " Crore " & Convert(Val(Rest)))
            Case 7
                Head = Mid(Val(CStr(Number)), 1, 2)

                Rest = Mid(Val(CStr(Number)), 3, 5)
                Word = (Convert(Val(Head)) & " Lac " & Convert(Val(Rest)))

            Case 6


                Head = Mid(Val(CStr(Number)), 1, 1)

                Rest = Mid(Val(CStr(Number)), 2, 5)
                Units(Val(Head))

                Word = (Convert(Val(Head)) & " Lac " & Convert(Val(Rest)))
            Case 5
                Head = Mid(Val(CStr(Number)), 1, 2)

                Rest = Mid(Val(CStr(Number)), 3, 3)

                ' For 12345: Head "12" gives Teens "Twelve". Rest "345" gives "Three Hundred "
                ' plus Convert(45) = "Forty Five". The result is "Twelve Thousand Three Hundred
                ' Forty Five".
                Word = (Convert(Val(Head)) & " Thousand " & Convert(Val(Rest)))

            Case 4
                Head = Mid(Val(CStr(Number)), 1, 1)

                ' Val on Rest drops leading zeros, so 1045 sends "045" to Convert as 45, which is
                ' handled as two digits.
                Rest = Mid(Val(CStr(Number)), 2, 3)
                Units(Val(Head))

                Word = (Convert(Val(Head)) & " Thousand " & Convert(Val(Rest)))
            Case 3
                Head = Mid(Val(CStr(Number)), 1, 1)

                Rest = Mid(Val(CStr(Number)), 2, 2)
                Units(Val(Head))

                Word = (Convert(Val(Head)) & " Hundred " & Convert(Val(Rest)))
            Case 2
                ' A whole number that reaches this case always has two characters in its text, so
                ' Two_Digits is between 10 and 99 here.
                Two_Digits = Val(Microsoft.VisualBasic.Right(Trim(CStr(Number)), 2))
                ' 34 becomes Tens(30) = "Thirty " plus Units(4) = "Four". Values from 10 to 19 come
                ' from Teens instead.
                If Two_Digits > 19 Then
                    Units_Digit = Two_Digits Mod 10
                    Tens_Value = Two_Digits - Units_Digit
                    If Units_Digit > 0 Then
                        Tens(Tens_Value)
                        Units(Units_Digit)
                    Else
                        ' A multiple of ten is looked up whole, and Units_Word keeps the empty
                        ' value set at the start of this call.
                        Tens(Two_Digits)
                    End If
                    Word = Word + Tens_Word + Units_Word
                Else
                    Teens(Two_Digits)
                    Word = (Word + Teens_Word)
                End If

            Case 1
                Head = Mid(Val(CStr(Number)), 1, 1)
                Units(Val(Head))
                Word = Units_Word

        End Select
        ' Trim strips the trailing space of words like "Twenty " and the space left after a
        ' separator when Rest converts to an empty string.
        Convert = Trim(Word)
    End Function

    Function Convert_WITHPAISA(ByRef Number As Double) As Object
        ' "#.00" always writes two decimals, so 1234.5 becomes "1234.50". NUM3 "1234" and NUM "50"
        ' then give "One Thousand Two Hundred Thirty Four And Fifty Paise Only".
        Dim Amount_Text = Format(Number, "#.00")
        NUM1 = InStr(Trim(Amount_Text), ".")

        If NUM1 > 0 Then
            NUM3 = Mid(Amount_Text, 1, NUM1 - 1)
            NUM = Mid(Trim(Amount_Text), NUM1 + 1, 3)
            If Val(NUM) > 0 Then
                ' NUM is a shared field that Convert overwrites only when its input text has a
                ' "."; the whole-number NUM3 never does, so NUM still holds the paise when the
                ' second call reads it.
                Convert_WITHPAISA = Convert(Val(NUM3)) & " And " & Convert(Val(NUM)) & " Paise Only"
            Else
                Convert_WITHPAISA = Convert(Val(NUM3)) & " Only"
            End If
        Else
            ' Reached when the formatted text has no "." (for example, under a decimal comma); Val
            ' then reads only the leading digits.
            NUM3 = Amount_Text
            Convert_WITHPAISA = Convert(Val(NUM3)) & " Only"
        End If
    End Function


End Class
