Class Converter_Million
    Dim Word As String
    Dim XL1, XL2, XL3
    Dim NUM, NUM1
    Dim NUM2
    Dim NUM3 As String


    ''' <summary>
    ''' Returns the tens word for multiples of ten only. Any other value returns whatever XL1 last
    ''' held. The trailing space separates it from a following unit word.
    ''' </summary>
    Function TT(ByRef L1 As Short) As Object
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

    Function Tt1(ByRef L1 As Short) As Object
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

    Function xyx(ByRef tik As Short) As Object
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

    Function Convert(ByRef NXCC As Double) As Object
        ' These fields are shared across calls and recursion. Case 2 appends XL1 and XL3 together,
        ' so it relies on XL3 being empty for round tens such as 40.
        Word = ""
        XL1 = ""
        XL2 = ""
        XL3 = ""
        Dim L5, L4
        Dim dblSaveNumber
        dblSaveNumber = ""
        Dim tmpNo As Short
        tmpNo = Len(Trim(NXCC))
        Dim L1 As Short
        L1 = 0
        Dim L2 As Short
        L2 = 0
        Dim xcc, xcc1 As Short
        Dim xcc2 As Short
        NUM1 = InStr(Trim(NXCC), ".")
        If NUM1 > 0 Then
            NUM = Mid(NXCC, 1, (NUM1 - 1))
            dblSaveNumber = NUM
            tmpNo = Len(Trim(NXCC))
        End If
        ' Dispatches on the digit count. Each case splits off the leading group and recurses on
        ' the rest: 45678 becomes 45 " Thousand " 678. A count above 10 matches no case and gives
        ' an empty result.
        Select Case tmpNo
            Case 10

                ' Only one digit sits before "Billion", so the top value is 9,999,999,999.
                L5 = Mid(Val(CStr(NXCC)), 1, 1)
                L4 = Mid(Val(CStr(NXCC)), 2, 9)
                Word = Convert(Val(L5)) & " Billion " & Convert(Val(L4))
            Case 9
                L5 = Mid(Val(CStr(NXCC)), 1, 3)
                L4 = Mid(Val(CStr(NXCC)), 4, 7)
                xyx(Val(L5))
                Word = Convert(Val(L5)) & " Million " & Convert(Val(L4))
            Case 8
                L5 = Mid(Val(CStr(NXCC)), 1, 2)
                L4 = Mid(Val(CStr(NXCC)), 3, 7)
                xyx(Val(L5))
                Word = Convert(Val(L5)) & " Million " & Convert(Val(L4))
            Case 7
                L5 = Mid(Val(CStr(NXCC)), 1, 1)
                L4 = Mid(Val(CStr(NXCC)), 2, 6)
                Word = Convert(Val(L5)) & " Million " & Convert(Val(L4))
            Case 6
                L5 = Mid(Val(CStr(NXCC)), 1, 3)
                L4 = Mid(Val(CStr(NXCC)), 4, 3)
                xyx(Val(L5))
                Word = Convert(Val(L5)) & " Thousand " & Convert(Val(L4))
            Case 5
                L5 = Mid(Val(CStr(NXCC)), 1, 2)
                L4 = Mid(Val(CStr(NXCC)), 3, 3)
                Word = Convert(Val(L5)) & " Thousand " & Convert(Val(L4))
            Case 4
                L5 = Mid(Val(CStr(NXCC)), 1, 1)
                L4 = Mid(Val(CStr(NXCC)), 2, 3)
                xyx(Val(L5))
                Word = Convert(Val(L5)) & " Thousand " & Convert(Val(L4))
            Case 3
                L5 = Mid(Val(CStr(NXCC)), 1, 1)
                L4 = Mid(Val(CStr(NXCC)), 2, 2)
                xyx(Val(L5))
                Word = Convert(Val(L5)) & " Hundred " & Convert(Val(L4))
            Case 2
                ' Handles 10 to 99. Tt1 covers 10 to 19. Larger values split into tens and units:
                ' 47 gives "Forty " and "Seven".
                xcc = Val(Right(Trim(NXCC), 2))

                If xcc > 19 Then
                    xcc1 = xcc Mod 10
                    xcc2 = xcc - xcc1

                    If xcc1 > 0 Then
                        TT(xcc2)
                        xyx(xcc1)
                    Else
                        TT(xcc)
                    End If
                    Word = Word + XL1 + XL3


                Else

                    Tt1(xcc)
                    Word = Word + XL2
                End If
            Case 1
                L5 = Mid(Val(CStr(NXCC)), 1, 1)
                xyx(Val(L5))
                Word = XL3
        End Select
        ' Trim drops the space left when a remainder converts to empty, e.g. 300 gives "Three
        ' Hundred ".
        Convert = Trim(Word)
    End Function

    Public Function Convert_WITHPAISA(ByRef Number As Double) As Object
        ' "#.00" rounds to exactly two fraction digits, so NUM holds hundredths. 1234.5 gives
        ' "1234.50", read as 1234 and 50.
        Dim NumberA As Object = Format(Number, "#.00")
        NUM1 = InStr(Trim(NumberA), ".")
        If NUM1 > 0 Then
            NUM3 = Mid(NumberA, 1, (NUM1 - 1))
            NUM = Mid(Trim(NumberA), NUM1 + 1, 3)
            ' With zero hundredths, the "And" clause is left out. 12.00 gives "Twelve", then the
            ' currency, then "Only".
            If Val(NUM) > 0 Then
                Return Convert(Val(NUM3)) & " And " & Convert(Val(NUM)) & " " & Module1.default_currency & " Only"
            Else
                Return Convert(Val(NUM3)) & " " & Module1.default_currency & " Only"
            End If
        Else
            NUM3 = NumberA
            Return Convert(Val(NUM3)) & " " & Module1.default_currency & " Only"
        End If
    End Function
End Class
