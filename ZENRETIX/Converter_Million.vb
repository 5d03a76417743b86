''' <summary>
''' Spells out a non-negative number in English words, and turns a money amount into words with its
''' two-place fraction and a currency name. Convert picks a split from the character count of the
''' number's text. It converts the leading group and the remainder recursively, then joins them with
''' Billion, Million, Thousand or Hundred. Tens, Teens and Units look up small values by writing
''' class fields, which Convert clears on entry and reads in its two-digit and one-digit cases.
''' Convert_WITHPAISA formats to two decimal places, splits at the point and runs Convert on each
''' side.
''' </summary>
Class Converter_Million
    ''' <summary>
    ''' Word holds only the current call's result. Nested Convert calls clear it on entry, so
    ''' callers use the returned string rather than this field.
    ''' </summary>
    Dim Word As String
    Dim Tens_Word, Teens_Word, Units_Word
    ''' <summary>
    ''' NUM and NUM1 are written by both Convert and Convert_WITHPAISA. Convert writes them only
    ''' when its argument's text contains a decimal point. So the whole-number calls from
    ''' Convert_WITHPAISA leave its fraction text in NUM intact between its two Convert calls.
    ''' </summary>
    Dim NUM, NUM1
    Dim NUM2
    Dim NUM3 As String


    ''' <summary>
    ''' Returns the tens word for multiples of ten only. Any other value returns whatever Tens_Word
    ''' last held. The trailing space separates it from a following unit word.
    ''' </summary>
    Function Tens(ByRef L1 As Short) As Object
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

    ''' <summary>
    ''' Maps 10 through 19 to words. Any other value returns whatever Teens_Word held, which Convert
    ''' has already cleared to empty.
    ''' </summary>
    Function Teens(ByRef L1 As Short) As Object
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

    ''' <summary>
    ''' Maps 1 to 9. Zero matches no case and leaves Units_Word empty, so a zero remainder
    ''' contributes no words.
    ''' </summary>
    Function Units(ByRef Digit As Short) As Object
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
    ''' An input of 0, or text longer than ten characters, matches no case that yields words and
    ''' gives an empty result. For example, 105 splits into "1" and "05" and becomes "One Hundred
    ''' Five".
    ''' </summary>
    Function Convert(ByRef Number As Double) As Object
        ' These fields are shared across calls and recursion. Case 2 appends Tens_Word and Units_Word
        ' together, so it relies on Units_Word being empty for round tens such as 40.
        Word = ""
        Tens_Word = ""
        Teens_Word = ""
        Units_Word = ""
        Dim Head, Rest
        Dim dblSaveNumber
        dblSaveNumber = ""
        Dim Digits As Short
        ' Digits counts the characters of the number's text, and that count chooses the group
        ' split below.
        Digits = Len(Trim(Number))
        Dim L1 As Short
        L1 = 0
        Dim L2 As Short
        L2 = 0
        Dim Two_Digits, Units_Digit As Short
        Dim Tens_Value As Short
        NUM1 = InStr(Trim(Number), ".")
        If NUM1 > 0 Then
            NUM = Mid(Number, 1, (NUM1 - 1))
            dblSaveNumber = NUM
            Digits = Len(Trim(Number))
        End If
        Select Case Digits
            Case 10

                ' Mid takes positions from the number's text. Leading zeros in the remainder
                ' vanish through Val, so "05" becomes 5 and is spelled by the one-digit case.
                Head = Mid(Val(CStr(Number)), 1, 1)
                Rest = Mid(Val(CStr(Number)), 2, 9)
                Word = Convert(Val(Head)) & " Billion " & Convert(Val(Rest))
            Case 9
                Head = Mid(Val(CStr(Number)), 1, 3)
                Rest = Mid(Val(CStr(Number)), 4, 7)
                Units(Val(Head))
                Word = Convert(Val(Head)) & " Million " & Convert(Val(Rest))
            Case 8
                Head = Mid(Val(CStr(Number)), 1, 2)
                Rest = Mid(Val(CStr(Number)), 3, 7)
                Units(Val(Head))
                Word = Convert(Val(Head)) & " Million " & Convert(Val(Rest))
            ' 1234567 splits into 1 and 234567. The remainder recurses into the six-digit case,
            ' giving "One Million Two Hundred Thirty Four Thousand Five Hundred Sixty Seven".
            Case 7
                Head = Mid(Val(CStr(Number)), 1, 1)
                Rest = Mid(Val(CStr(Number)), 2, 6)
                Word = Convert(Val(Head)) & " Million " & Convert(Val(Rest))
            Case 6
                Head = Mid(Val(CStr(Number)), 1, 3)
                Rest = Mid(Val(CStr(Number)), 4, 3)
                Units(Val(Head))
                Word = Convert(Val(Head)) & " Thousand " & Convert(Val(Rest))
            Case 5
                Head = Mid(Val(CStr(Number)), 1, 2)
                Rest = Mid(Val(CStr(Number)), 3, 3)
                Word = Convert(Val(Head)) & " Thousand " & Convert(Val(Rest))
            Case 4
                Head = Mid(Val(CStr(Number)), 1, 1)
                Rest = Mid(Val(CStr(Number)), 2, 3)
                Units(Val(Head))
                Word = Convert(Val(Head)) & " Thousand " & Convert(Val(Rest))
            Case 3
                Head = Mid(Val(CStr(Number)), 1, 1)
                Rest = Mid(Val(CStr(Number)), 2, 2)
                Units(Val(Head))
                Word = Convert(Val(Head)) & " Hundred " & Convert(Val(Rest))
            Case 2
                ' Handles 10 to 99. Teens covers 10 to 19. Larger values split into tens and units:
                ' 47 gives "Forty " and "Seven".
                Two_Digits = Val(Right(Trim(Number), 2))

                If Two_Digits > 19 Then
                    Units_Digit = Two_Digits Mod 10
                    Tens_Value = Two_Digits - Units_Digit

                    If Units_Digit > 0 Then
                        Tens(Tens_Value)
                        Units(Units_Digit)
                    Else
                        Tens(Two_Digits)
                    End If
                    Word = Word + Tens_Word + Units_Word


                Else

                    Teens(Two_Digits)
                    Word = Word + Teens_Word
                End If
            Case 1
                Head = Mid(Val(CStr(Number)), 1, 1)
                Units(Val(Head))
                Word = Units_Word
        End Select
        ' Trim removes the space left after a group word when the remainder is zero. For example,
        ' 500 gives "Five Hundred " before trimming.
        Convert = Trim(Word)
    End Function

    Public Function Convert_WITHPAISA(ByRef Number As Double) As Object
        ' For 1234.5 the text is "1234.50", so the point is at position 5, NUM3 is "1234" and NUM
        ' is "50". The result is "One Thousand Two Hundred Thirty Four And Fifty", then the
        ' default currency and "Only".
        Dim Amount_Text As Object = Format(Number, "#.00")
        NUM1 = InStr(Trim(Amount_Text), ".")
        If NUM1 > 0 Then
            NUM3 = Mid(Amount_Text, 1, (NUM1 - 1))
            NUM = Mid(Trim(Amount_Text), NUM1 + 1, 3)
            ' A zero fraction such as "00" drops the "And" part, leaving only the whole amount.
            If Val(NUM) > 0 Then
                Return Convert(Val(NUM3)) & " And " & Convert(Val(NUM)) & " " & Module1.default_currency & " Only"
            Else
                Return Convert(Val(NUM3)) & " " & Module1.default_currency & " Only"
            End If
        Else
            NUM3 = Amount_Text
            Return Convert(Val(NUM3)) & " " & Module1.default_currency & " Only"
        End If
    End Function
End Class
