''' <summary>
''' Turns numbers into Arabic words. DateTafqeet spells a duration of years, months and days by
''' passing each part through the private instance helper ConvertDateToString and joining the
''' non-empty parts with " و ". MoneyTafqeet spells an amount's whole part and its three-digit
''' fraction, each followed by a counted noun. It repeats the same digit-to-word rules inline over
''' ten digit slots. The two methods share no state: every word table is a local that is rebuilt on
''' each call. In both, a unit digit is written before its tens word and joined with " و ", and a
''' value of one or two is replaced by a dedicated noun form.
''' </summary>
Public Class TafqeetCls
    ''' <summary>
    ''' Each argument is a digit string of at most four characters, handled by ConvertDateToString.
    ''' Parts that convert to an empty string (a value of zero) are left out along with their
    ''' separator. For example, years "2", months "0" and days "5" give strYearTwo, then " و ", then
    ''' strOne(5) followed by strDayMulti.
    ''' </summary>
    Public Shared Function DateTafqeet(strYearsValue As String, strMonthsValue As String, strDaysValue As String) As String

        Dim strResult As String = ""

        ' Each unit has four noun forms, and ConvertDateToString picks one by value: strOneFormat
        ' for exactly 1, strTwoFormat for 2, strMultiFormat for 3 to 10 and some larger values,
        ' and strFormat for the rest.
        Dim strDayOne As String = "يوم"
        Dim strDay As String = "يوماً"
        Dim strDayTwo As String = "يومان"
        Dim strDayMulti As String = "ايام"


        Dim strMonthOne As String = "شهر"
        Dim strMonth As String = "شهراً"
        Dim strMonthTwo As String = "شهران"
        Dim strMonthMulti As String = "اشهر"


        ' strYearOne and strYear hold the same word, so the form for exactly one year and the
        ' general form read alike.
        Dim strYearOne As String = "سنة"
        Dim strYear As String = "سنة"
        Dim strYearTwo As String = "سنتان"
        Dim strYearMulti As String = "سنوات"

        ' An instance is needed only because ConvertDateToString is a private instance method; the
        ' instance holds no fields.
        Dim clasTaf As New TafqeetCls()
        ' Years come first and need no separator, because strResult is still empty here.
        strResult = strResult & clasTaf.ConvertDateToString(strYearsValue,
                                strOneFormat:=strYearOne,
                                strFormat:=strYear,
                                strTwoFormat:=strYearTwo,
                                strMultiFormat:=strYearMulti)

        ' The months text is computed once to test it for emptiness and again to append it. Both
        ' calls get the same arguments and the helper depends only on them, so the two results
        ' match.
        If clasTaf.ConvertDateToString(strMonthsValue,
          strOneFormat:=strMonthOne,
          strFormat:=strMonth,
          strTwoFormat:=strMonthTwo,
          strMultiFormat:=strMonthMulti) <> "" Then
            ' A " و " separator goes in only when years already produced text. Months "3" with
            ' years "0" therefore start the result with no leading separator.
            If strResult <> "" Then
                strResult = strResult & " و " & clasTaf.ConvertDateToString(strMonthsValue,
                                                        strOneFormat:=strMonthOne,
                                                        strFormat:=strMonth,
                                                        strTwoFormat:=strMonthTwo,
                                                        strMultiFormat:=strMonthMulti)

            Else
                strResult = clasTaf.ConvertDateToString(strMonthsValue,
                                                        strOneFormat:=strMonthOne,
                                                        strFormat:=strMonth,
                                                        strTwoFormat:=strMonthTwo,
                                                        strMultiFormat:=strMonthMulti)

            End If
        End If

        ' Days follow the same rule as months, so a separator appears only if years or months
        ' already contributed text.
        If clasTaf.ConvertDateToString(strDaysValue,
                                       strOneFormat:=strDayOne,
                                       strFormat:=strDay,
                                       strTwoFormat:=strDayTwo,
                                       strMultiFormat:=strDayMulti) <> "" Then
            If strResult <> "" Then

                strResult = strResult & " و " & clasTaf.ConvertDateToString(strDaysValue,
                                                                            strOneFormat:=strDayOne,
                                                                            strFormat:=strDay,
                                                                            strTwoFormat:=strDayTwo,
                                                                            strMultiFormat:=strDayMulti)
            Else
                strResult = clasTaf.ConvertDateToString(strDaysValue,
                                                        strOneFormat:=strDayOne,
                                                        strFormat:=strDay,
                                                        strTwoFormat:=strDayTwo,
                                                        strMultiFormat:=strDayMulti)
            End If
        End If
        ' The result is an empty string when all three values are zero.
        Return strResult
    End Function
    ''' <summary>
    ''' Spells a value from 0 to 9999 as Arabic words followed by the chosen noun form. It has no
    ''' declared return type, so it returns an Object holding the string, and callers compare and
    ''' concatenate it through implicit conversion.
    ''' </summary>
    Private Function ConvertDateToString(strValue As String, strOneFormat As String, strFormat As String, strTwoFormat As String, strMultiFormat As String)
        Dim strResult = ""
        ' Second define these all words
        Dim strHundred As String = "مائة"
        Dim strThousand As String = "ألف"
        Dim strTwoThousand As String = "الفان"
        Dim strThousands As String = "آلاف"
        Dim strAnd As String = " و "
        ' Only indices 1 to 20 and the multiples of ten up to 90 are filled. Every lookup below is
        ' built so that it lands on one of these: a unit, a teen (10 to 19) or a tens word.
        Dim strOne(90) As String
        strOne(1) = "واحد"
        strOne(2) = "إثنان"
        strOne(3) = "ثلاثة"
        strOne(4) = "أربعة"
        strOne(5) = "خمسة"
        strOne(6) = "ستة"
        strOne(7) = "سبعة"
        strOne(8) = "ثمانية"
        strOne(9) = "تسعة"
        strOne(10) = "عشرة"
        strOne(11) = "أحد عشر"
        strOne(12) = "إثنا عشر"
        strOne(13) = "ثلاثة عشر"
        strOne(14) = "أربعة عشر"
        strOne(15) = "خمسة عشر"
        strOne(16) = "ستة عشر"
        strOne(17) = "سبعة عشر"
        strOne(18) = "ثمانية عشر"
        strOne(19) = "تسعة عشر"
        strOne(20) = "عشرون"
        strOne(30) = "ثلاثون"
        strOne(40) = "أربعون"
        strOne(50) = "خمسون"
        strOne(60) = "ستون"
        strOne(70) = "سبعون"
        strOne(80) = "ثمانون"
        strOne(90) = "تسعون"

        ' Third checking the number by length makeing equal four numbers 
        ' (Ex. 1 => 0001) , (Ex. 11 => 0011)
        If strValue.Length < 1 Then
            strValue = "0000" & strValue
        ElseIf strValue.Length < 2 Then
            strValue = "000" & strValue
        ElseIf strValue.Length < 3 Then
            strValue = "00" & strValue
        ElseIf strValue.Length < 4 Then
            strValue = "0" & strValue
        End If
        ' Now long = 4 and its value from 0000 to 9999

        ' Fourth split the string into four parts and convert each part into an integer
        Dim int1 As Integer = strValue.ToString.Substring(0, 1)
        Dim int2 As Integer = strValue.ToString.Substring(1, 1)
        Dim int3 As Integer = strValue.ToString.Substring(2, 1)
        Dim int4 As Integer = strValue.ToString.Substring(3, 1)

        ' Thousands digit [0-9]
        Select Case int1
            Case 1
                strResult = strThousand
            Case 2
                strResult = strTwoThousand
            Case 3 To 9
                strResult = strResult & strOne(int1) & " " & strThousands
        End Select

        ' Hundreds digit [0-9]
        Select Case int2
            ' When there is no hundreds digit, the tens and units are written here, because the
            ' later tens/units block runs only when int2 <> 0.
            Case 0
                ' A tens digit of 1 selects a teen word by index 10 + int4. For example, "0013"
                ' looks up strOne(13), and "0010" looks up strOne(10).
                If int3 = 1 Then
                    If strResult <> "" Then
                        strResult = strResult & strAnd & strOne(int3 * 10 + int4)
                    Else
                        strResult = strResult & strOne(int3 * 10 + int4)
                    End If
                ElseIf int3 = 0 Then
                    If int4 <> 0 Then
                        If strResult <> "" Then
                            strResult = strResult & strAnd & strOne(int4) & " "
                        Else
                            strResult = strResult & strOne(int4) & " "
                        End If
                    End If
                ElseIf int3 > 1 And int4 = 0 Then
                    If strResult <> "" Then
                        strResult = strResult & strAnd & strOne(int3 * 10) & " "
                    Else
                        strResult = strResult & strOne(int3 * 10) & " "
                    End If

                ElseIf int3 > 1 And int4 <> 0 Then
                    If strResult <> "" Then
                        strResult = strResult & strAnd & strOne(int4) & strAnd & strOne(int3 * 10)
                    Else
                        strResult = strResult & strOne(int4) & strAnd & strOne(int3 * 10)
                    End If
                End If
            Case 1
                If strResult <> "" Then
                    strResult = strResult & strAnd & strHundred
                Else
                    strResult = strResult & strHundred
                End If

            Case 2
                If strResult <> "" Then
                    strResult = strResult & strAnd & "مائتان"
                Else
                    strResult = strResult & "مائتان"
                End If

            ' For 3 to 9 hundreds, the last character of the unit word is dropped and strHundred
            ' is appended with no space. For example, 300 uses strOne(3) without its final letter,
            ' then strHundred.
            Case 3 To 9

                If strResult <> "" Then
                    strResult = strResult & strAnd & strOne(int2).Substring(0, strOne(int2).Length - 1) & strHundred
                Else
                    strResult = strResult & strOne(int2).Substring(0, strOne(int2).Length - 1) & strHundred
                End If
        End Select

        ' Tens and units after the hundreds
        If int2 <> 0 Then
            Select Case int3
                Case 0
                    If int4 <> 0 Then
                        strResult = strResult & strAnd & strOne(int3 * 10 + int4)
                    End If
                Case 1
                    strResult = strResult & strAnd & strOne(int3 * 10 + int4)
                Case 2 To 9
                    If int4 = 0 Then
                        strResult = strResult & strAnd & strOne(int3 * 10)
                    ElseIf int4 <> 0 Then
                        strResult = strResult & strAnd & strOne(int4) & strAnd & strOne(int3 * 10)
                    End If

            End Select
        End If

        ' Chooses the noun form. A zero value also enters this block, so it returns "" rather than
        ' a bare noun.
        If strResult <> "" Or CDbl(strValue) <= 0 Then

            ' The case is chosen by the whole padded string as a number, not by the individual
            ' digits.
            Select Case CInt(strValue)

                Case Is < 0
                    strResult = "خطأ: يجب ان يكون الرقم اكبر من صفر"
                Case 0
                    strResult = ""
                ' For exactly 1 or 2, the spelled number is thrown away and only the one or two
                ' noun form is returned. So "1" with the month forms gives just strMonthOne.
                Case 1
                    strResult = strOneFormat
                Case 2
                    strResult = strTwoFormat
                ' Values 3 to 10 keep their spelled number and take the plural strMultiFormat,
                ' with a space before it.
                Case 3, 4, 5, 6, 7, 8, 9, 10
                    strResult = strResult & " " & strMultiFormat
                Case Else
                    ' Larger values take the plural only when their last two digits are 03 to 09,
                    ' as in 103 or 1005.
                    If int3 = 0 And int4 > 2 And int4 < 10 Then
                        strResult = strResult & " " & strMultiFormat
                    ElseIf int3 = 1 And int4 = 0 Then
                        strResult = strResult & " " & strMultiFormat
                    Else
                        strResult = strResult & " " & strFormat

                    End If
            End Select
        End If
        ' ----End text value
        Return strResult

    End Function
    ''' <summary>
    ''' Rounds the input to three decimal places. It spells the whole part (up to the billions, plus
    ''' one extra leading digit in int1) followed by a noun form, then the three-digit fraction and
    ''' its own noun form. The input must parse with CDbl. For example, 1234.5 gives thousand, two
    ''' hundred, four and thirty, then strDinar, then five hundred, then strFils.
    ''' </summary>
    Public Shared Function MoneyTafqeet(strNumberToConvert As String) As String
        Dim strOut As String

        ' Second define the words which will help to convert number into string
        Dim int1 As Integer
        Dim strHundred As String = "مائة"
        Dim strThousand As String = "ألف"
        Dim strTwoThousand As String = "الفان"
        Dim strThousands As String = "آلاف"
        Dim strMillion As String = "مليون"
        Dim strMillions As String = "ملايين"
        ' strDinar starts with a space and is appended without one, while strDinars is appended
        ' after an explicit space. strMilliard and strMilliards carry spaces on both sides.
        Dim strDinar As String = " ديناراً"
        Dim strDinarOne As String = "دينار"
        Dim strDinarTwo As String = "ديناران"
        Dim strDinars As String = "دنانير"
        Dim strFils As String = "فلساً"
        Dim strFilsOne As String = "فلس"
        Dim strFilsTwo As String = "فلسان"
        Dim strFils2 As String = "فلسات"
        Dim strAnd As String = " و "
        Dim strMilliard As String = " مليار "
        Dim strMilliards As String = " مليارات "
        Dim strOne(90) As String
        ' n(1) to n(10) hold the whole part's digits from billions down to units, filled by the
        ' loop below. Slot 0 is unused.
        Dim n(10) As Integer
        Dim l As Long
        Dim num As Long
        Dim y As Int16
        ' x is the place value of the current digit, starting at 10^9 for n(1) and divided by 10
        ' after each digit.
        Dim x As Long = 1000000000
        Dim strResult As String = ""

        strOne(1) = "واحد"
        strOne(2) = "إثنان"
        strOne(3) = "ثلاثة"
        strOne(4) = "أربعة"
        strOne(5) = "خمسة"
        strOne(6) = "ستة"
        strOne(7) = "سبعة"
        strOne(8) = "ثمانية"
        strOne(9) = "تسعة"
        strOne(10) = "عشرة"
        strOne(11) = "أحد عشر"
        strOne(12) = "إثنا عشر"
        strOne(13) = "ثلاثة عشر"
        strOne(14) = "أربعة عشر"
        strOne(15) = "خمسة عشر"
        strOne(16) = "ستة عشر"
        strOne(17) = "سبعة عشر"
        strOne(18) = "ثمانية عشر"
        strOne(19) = "تسعة عشر"
        strOne(20) = "عشرون"
        strOne(30) = "ثلاثون"
        strOne(40) = "أربعون"
        strOne(50) = "خمسون"
        strOne(60) = "ستون"
        strOne(70) = "سبعون"
        strOne(80) = "ثمانون"
        strOne(90) = "تسعون"
        y = 0

        Dim strFils3 As String
        ' Rounding to three places limits the fraction to thousandths, which become the three
        ' characters of strFils3.
        Dim dblNumber As Double = Math.Round(CDbl(strNumberToConvert), 3)
        ' num is the whole part. Math.Floor rounds down, so a negative input stays negative and
        ' reaches the error branch at the end.
        num = Math.Floor(dblNumber)


        '------------------- get int1
        If num.ToString.Length > 10 Then
            int1 = num.ToString.Substring(0, 1)
            num = Convert.ToInt64(num.ToString.Substring(1))
            dblNumber = Convert.ToDouble(dblNumber.ToString.Substring(1))
        End If

        ' Subtracting the whole part leaves the fraction, and rounding again removes binary error.
        ' For example, 1234.56 - 1234 is slightly under 0.56 but rounds to 0.56. Invariant culture
        ' guarantees a "." as the decimal separator.
        strFils3 = Math.Round(dblNumber - Math.Floor(num), 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
        ' Only the digits after the point are kept. With no fraction, the string is "0" and
        ' IndexOf returns -1, so the whole "0" is kept.
        strFils3 = strFils3.Substring(strFils3.IndexOf(".") + 1)


        ' Right-pads to three digits so that each position is a place value: "5" becomes "500",
        ' "56" becomes "560" and "0" becomes "000".
        If strFils3.Length < 3 Then
            If strFils3.Length = 1 Then
                strFils3 = strFils3 & "00"
            ElseIf strFils3.Length = 2 Then
                strFils3 = strFils3 & "0"
            Else
                If strFils3.IndexOf(".") < 0 Then
                    strFils3 = ""
                End If


            End If
        End If

        l = num
        ' The loop stops early once the remainder reaches zero, and the unvisited slots keep their
        ' default of 0. For example, 1234 fills n(1) to n(6) with 0, then n(7)=1, n(8)=2, n(9)=3
        ' and n(10)=4.
        Do While x >= 1 And l > 0
            y += 1
            n(y) = l \ x
            l = l - n(y) * x
            x = x \ 10
        Loop

        ' Billions come first, so strResult is always empty inside this block and the branches
        ' that add a separator do not run. With int1 = 0, a single billions digit is spelled: 1
        ' alone, 2 with strOne(2), and 3 to 9 with the plural.
        If int1 = 0 And n(1) > 0 Then

            Select Case n(1)

                Case 1
                    strResult = strMilliard
                Case 2
                    strResult = strOne(n(1)) & " " & strMilliard
                Case 3 To 9
                    strResult = strResult & strOne(n(1)) & " " & strMilliards

            End Select
        ElseIf int1 = 1 Then

            Select Case n(1)
                Case 0

                    If strResult <> "" Then
                        strResult = strResult & strAnd & strOne(int1 * 10 + n(1)) & " " & strMilliards
                    Else
                        strResult = strResult & strOne(int1 * 10 + n(1)) & " " & strMilliards
                    End If

                Case Else

                    If strResult <> "" Then
                        strResult = strResult & strAnd & strOne(int1 * 10 + n(1)) & " " & strMilliard
                    Else
                        strResult = strResult & strOne(int1 * 10 + n(1)) & " " & strMilliard
                    End If


            End Select
        ElseIf int1 > 1 And n(1) = 0 Then
            ' no unit and tens
            If strResult <> "" Then
                strResult = strResult & strAnd & strOne(int1 * 10) & " " & strMilliard
            Else
                strResult = strResult & strOne(int1 * 10) & " " & strMilliard
            End If


        ElseIf int1 > 1 And n(1) <> 0 Then
            If strResult <> "" Then
                strResult = strResult & strAnd & strOne(n(1)) & strAnd & strOne(int1 * 10) & " " & strMilliard
            Else
                strResult = strResult & strOne(n(1)) & strAnd & strOne(int1 * 10) & " " & strMilliard
            End If
        End If


        '-----millions
        If n(2) = 0 Then
            ' A lone millions digit follows the billions pattern: 1 alone, 2 with strOne(2) and
            ' the singular, 3 to 9 with the plural.
            If n(3) = 0 And n(4) <> 0 Then
                Select Case n(4)
                    Case 1

                        If strResult <> "" Then
                            strResult = strResult & strAnd & strMillion
                        Else
                            strResult = strResult & strMillion
                        End If

                    Case 2
                        If strResult <> "" Then
                            strResult = strResult & strAnd & strOne(n(4)) & " " & strMillion
                        Else
                            strResult = strResult & strOne(n(4)) & " " & strMillion
                        End If
                    Case Else

                        If strResult <> "" Then
                            strResult = strResult & strAnd & strOne(n(4)) & " " & strMillions
                        Else
                            strResult = strResult & strOne(n(4)) & " " & strMillions
                        End If

                End Select
            ElseIf n(3) = 1 Then
                Select Case n(4)
                    Case 0
                        If strResult <> "" Then

                            strResult = strResult & strAnd & strOne(n(3) * 10 + n(4)) & " " & strMillions

                        Else
                            strResult = strResult & (strOne(n(3) * 10 + n(4))) & " " & strMillions

                        End If
                    Case Else
                        If strResult <> "" Then
                            strResult = strResult & strAnd & strOne(n(3) * 10 + n(4)) & " " & strMillion
                        Else
                            strResult = strResult & strOne(n(3) * 10 + n(4)) & " " & strMillion
                        End If

                End Select
            ElseIf n(3) > 1 And n(4) = 0 Then
                If strResult <> "" Then

                    strResult = strResult & strAnd & strOne(n(3) * 10) & " " & strMillion

                Else
                    strResult = strResult & strOne(n(3) * 10) & " " & strMillion

                End If
            ElseIf n(3) > 1 And n(4) <> 0 Then
                If strResult <> "" Then

                    strResult = strResult & strAnd & strOne(n(4)) & strAnd & strOne(n(3) * 10) & " " & strMillion
                Else

                    strResult = strResult & strOne(n(4)) & strAnd & strOne(n(3) * 10) & " " & strMillion
                End If

            End If
        ElseIf n(2) = 1 Then
            If strResult <> "" Then

                strResult = strResult & strAnd & strHundred
            Else

                strResult = strResult & strHundred
            End If
        ElseIf n(2) = 2 Then
            If strResult <> "" Then

                strResult = strResult & strAnd & "مائتان"
            Else

                strResult = strResult & "مائتان"
            End If
        ElseIf n(2) > 2 And n(2) < 10 Then
            If strResult <> "" Then
                strResult = strResult & strAnd & strOne(n(2)).Substring(0, strOne(n(2)).Length - 1) & strHundred

            Else
                strResult = strResult & strOne(n(2)).Substring(0, strOne(n(2)).Length - 1) & strHundred

            End If
        End If

        ' Tens and units of millions after the hundreds
        If n(2) <> 0 Then
            Select Case n(3)
                Case 0
                    If n(4) <> 0 Then
                        If n(4) = 1 Or n(4) = 2 Then
                            strResult = strResult & strAnd & strOne(n(4)) & " " & strMillion
                        ElseIf n(4) > 2 And n(4) < 10 Then
                            strResult = strResult & strAnd & strOne(n(4)) & " " & strMillions
                        End If

                    ElseIf n(4) = 0 Then
                        strResult = strResult & " " & strMillion
                    End If
                Case 1
                    If n(4) = 0 Then
                        strResult = strResult & strAnd & strOne(n(3) * 10 + n(4)) & " " & strMillions
                    Else
                        strResult = strResult & strAnd & strOne(n(3) * 10 + n(4)) & " " & strMillion
                    End If
                Case 2 To 9
                    If n(4) = 0 Then
                        ' When n(4) = 0, strOne(0) is never assigned and concatenates as nothing,
                        ' so only the tens word is added.
                        strResult = strResult & strAnd & strOne(n(4)) & strOne(n(3) * 10) & " " & strMillion
                    Else
                        strResult = strResult & strAnd & strOne(n(4)) & strAnd & strOne(n(3) * 10) & " " & strMillion
                    End If


            End Select
        End If
        '-----thousands
        If n(5) = 0 Then
            If n(6) = 0 And n(7) <> 0 Then
                Select Case n(7)
                    Case 1
                        If strResult <> "" Then
                            strResult = strResult & strAnd & strThousand
                        Else
                            strResult = strResult & strThousand
                        End If
                    Case 2
                        If strResult <> "" Then
                            strResult = strResult & strAnd & " " & strTwoThousand
                        Else
                            strResult = strResult & " " & strTwoThousand
                        End If
                    Case Else
                        If strResult <> "" Then
                            strResult = strResult & strAnd & strOne(n(7)) & " " & strThousands
                        Else
                            strResult = strResult & strOne(n(7)) & " " & strThousands
                        End If
                End Select
            ElseIf n(6) = 1 Then
                Select Case n(7)
                    Case 0
                        If strResult <> "" Then
                            strResult = strResult & strAnd & strOne(n(6) * 10 + n(7)) & " " & strThousands
                        Else
                            strResult = strResult & strOne(n(6) * 10 + n(7)) & " " & strThousands
                        End If
                    Case Else
                        If strResult <> "" Then
                            strResult = strResult & strAnd & strOne(n(6) * 10 + n(7)) & " " & strThousand
                        Else
                            strResult = strResult & strOne(n(6) * 10 + n(7)) & " " & strThousand
                        End If
                End Select
            ElseIf n(6) > 1 And n(7) = 0 Then
                If strResult <> "" Then
                    strResult = strResult & strAnd & strOne(n(6) * 10) & " " & strThousand
                Else
                    strResult = strResult & strOne(n(6) * 10) & " " & strThousand
                End If
            ElseIf n(6) > 1 And n(7) <> 0 Then
                If strResult <> "" Then
                    strResult = strResult & strAnd & strOne(n(7)) & strAnd & strOne(n(6) * 10) & " " & strThousand
                Else
                    strResult = strResult & strOne(n(7)) & strAnd & strOne(n(6) * 10) & " " & strThousand
                End If
            End If
        ElseIf n(5) = 1 Then
            If strResult <> "" Then
                strResult = strResult & strAnd & strHundred
            Else
                strResult = strResult & strHundred
            End If
        ElseIf n(5) = 2 Then
            If strResult <> "" Then
                strResult = strResult & strAnd & "مائتان"
            Else
                strResult = strResult & "مائتان"
            End If
        ElseIf n(5) > 2 And n(5) < 10 Then
            If strResult <> "" Then
                strResult = strResult & strAnd & strOne(n(5)).Substring(0, strOne(n(5)).Length - 1) & strHundred

            Else
                strResult = strResult & strOne(n(5)).Substring(0, strOne(n(5)).Length - 1) & strHundred

            End If
        End If


        ' Tens and units of thousands after the hundreds
        If n(5) <> 0 Then
            Select Case n(6)
                Case 0
                    If n(7) <> 0 Then
                        If n(7) = 1 Or n(7) = 2 Then
                            strResult = strResult & strAnd & strOne(n(7)) & " " & strThousand
                        ElseIf n(7) > 2 And n(7) < 10 Then
                            strResult = strResult & strAnd & strOne(n(7)) & " " & strThousands
                        End If
                    ElseIf n(7) = 0 Then
                        strResult = strResult & " " & strThousand
                    End If
                Case 1
                    If n(7) = 0 Then
                        strResult = strResult & strAnd & strOne(n(6) * 10 + n(7)) & " " & strThousands
                    Else
                        strResult = strResult & strAnd & strOne(n(6) * 10 + n(7)) & " " & strThousand
                    End If
                Case 2 To 9
                    If n(7) = 0 Then
                        strResult = strResult & strAnd & strOne(n(7)) & strOne(n(6) * 10) & " " & strThousand
                    Else
                        strResult = strResult & strAnd & strOne(n(7)) & strAnd & strOne(n(6) * 10) & " " & strThousand
                    End If


            End Select
        End If
        ' Units [0-999]
        If n(8) = 0 Then
            If n(9) = 1 Then
                If strResult <> "" Then
                    strResult = strResult & strAnd & strOne(n(9) * 10 + n(10))
                Else
                    strResult = strResult & strOne(n(9) * 10 + n(10))
                End If
            ElseIf n(9) = 0 Then
                If n(10) <> 0 Then
                    If strResult <> "" Then

                        strResult = strResult & strAnd & strOne(n(10)) & " "
                    Else

                        strResult = strResult & strOne(n(10)) & " "
                    End If
                End If
            ElseIf n(9) > 1 And n(10) = 0 Then

                If strResult <> "" Then

                    strResult = strResult & strAnd & strOne(n(9) * 10) & " "
                Else

                    strResult = strResult & strOne(n(9) * 10) & " "
                End If
            ElseIf n(9) > 1 And n(10) <> 0 Then

                If strResult <> "" Then

                    strResult = strResult & strAnd & strOne(n(10)) & strAnd & strOne(n(9) * 10)
                Else

                    strResult = strResult & strOne(n(10)) & strAnd & strOne(n(9) * 10)
                End If

            End If
        ElseIf n(8) = 1 Then
            If strResult <> "" Then

                strResult = strResult & strAnd & strHundred
            Else

                strResult = strResult & strHundred
            End If
        ElseIf n(8) = 2 Then
            If strResult <> "" Then

                strResult = strResult & strAnd & "مائتان"
            Else

                strResult = strResult & "مائتان"
            End If
        ElseIf n(8) > 2 And n(8) < 10 Then
            If strResult <> "" Then
                strResult = strResult & strAnd & strOne(n(8)).Substring(0, strOne(n(8)).Length - 1) & strHundred

            Else
                strResult = strResult & strOne(n(8)).Substring(0, strOne(n(8)).Length - 1) & strHundred

            End If
        End If
        ' Tens and units after the hundreds
        If n(8) <> 0 Then
            Select Case n(9)
                Case 0
                    If n(10) <> 0 Then
                        strResult = strResult & strAnd & strOne(n(9) * 10 + n(10))
                    End If
                Case 1
                    strResult = strResult & strAnd & strOne(n(9) * 10 + n(10))
                Case 2 To 9
                    If n(10) = 0 Then

                        strResult = strResult & strAnd & strOne(n(9) * 10)

                    ElseIf n(10) <> 0 Then
                        strResult = strResult & strAnd & strOne(n(10)) & strAnd & strOne(n(9) * 10)
                    End If


            End Select
        End If

        ' At the end of the convert process
        If strResult <> "" Or num <= 0 Then
            Select Case num
                ' A negative amount returns the error text at once, skipping the fraction.
                Case Is < 0
                    strResult = "خطأ: يجب ان يكون الرقم اكبر من صفر"
                    Return strResult
                ' num is 0 either when only a fraction exists or when the leading digit was moved
                ' to int1 and the rest is zero, as in 10,000,000,000. In that second case,
                ' strDinar is appended to the billions text.
                Case 0

                    If CDbl(strFils3) = 0 And strResult = "" Then
                        strResult = ""
                    ElseIf strResult <> "" Then
                        strResult = strResult & strDinar
                    End If
                ' For 1, the units branch produced strOne(1) plus a space, which matches this
                ' literal, so the result becomes strDinarOne alone.
                Case 1
                    If strResult = "واحد " Then
                        strResult = strDinarOne
                    Else
                        strResult = strResult & strDinarOne
                    End If
                ' For 2, the units branch output matches this literal, so the result becomes
                ' strDinarTwo alone.
                Case 2
                    If strResult = "إثنان " Then
                        strResult = strDinarTwo
                    Else
                        strResult = strResult & strDinar
                    End If
                Case 3, 4, 5, 6, 7, 8, 9, 10
                    strResult = strResult & " " & strDinars
                ' The same plural test as ConvertDateToString: last two digits 03 to 09 or exactly
                ' 10 take strDinars, and anything else takes strDinar.
                Case Else
                    If n(9) = 0 And n(10) > 2 And n(10) < 10 Then
                        strResult = strResult & " " & strDinars
                    ElseIf n(9) = 1 And n(10) = 0 Then
                        strResult = strResult & " " & strDinars
                    Else
                        strResult = strResult & strDinar

                    End If
            End Select


            ' The fraction is spelled from the three characters of strFils3 (hundreds, tens,
            ' units), using the rules for the whole part. Each character is converted implicitly
            ' when compared or used in arithmetic.
            If CDbl(strFils3.Substring(0, 1)) = 0 Then

                If CDbl(strFils3.Substring(1, 1)) = 1 Then
                    If strResult <> "" Then
                        ' The index relies on implicit conversion of the strings to numbers. For
                        ' "013", "1" * 10 + "3" gives 13.
                        strResult = strResult & strAnd & strOne(strFils3.Substring(1, 1) * 10 + strFils3.Substring(2, 1))
                    Else
                        strResult = strResult & strOne(strFils3.Substring(1, 1) * 10 + strFils3.Substring(2, 1))
                    End If
                ElseIf CDbl(strFils3.Substring(1, 1)) = 0 Then
                    If strFils3.Substring(2, 1) <> 0 Then
                        If strResult <> "" Then
                            strResult = strResult & strAnd & strOne(strFils3.Substring(2, 1)) & " "
                        Else

                            strResult = strResult & strOne(strFils3.Substring(2, 1)) & " "
                        End If
                    End If
                ElseIf CDbl(strFils3.Substring(1, 1)) > 1 And CDbl(strFils3.Substring(2, 1)) = 0 Then
                    If strResult <> "" Then
                        strResult = strResult & strAnd & strOne(strFils3.Substring(1, 1) * 10) & " "
                    Else
                        strResult = strResult & strOne(strFils3.Substring(1, 1) * 10) & " "
                    End If
                ElseIf CDbl(strFils3.Substring(1, 1)) > 1 And CDbl(strFils3.Substring(2, 1)) <> 0 Then
                    If strResult <> "" Then
                        strResult = strResult & strAnd & strOne(strFils3.Substring(2, 1)) & strAnd & strOne(strFils3.Substring(1, 1) * 10)
                    Else
                        strResult = strResult & strOne(strFils3.Substring(2, 1)) & strAnd & strOne(strFils3.Substring(1, 1) * 10)
                    End If

                End If
            ElseIf CDbl(strFils3.Substring(0, 1)) = 1 Then
                If strResult <> "" Then
                    strResult = strResult & strAnd & strHundred
                Else
                    strResult = strResult & strHundred
                End If

            ElseIf CDbl(strFils3.Substring(0, 1)) = 2 Then
                If strResult <> "" Then
                    strResult = strResult & strAnd & "مائتان"
                Else
                    strResult = strResult & "مائتان"
                End If

            ElseIf CDbl(strFils3.Substring(0, 1)) > 2 And CDbl(strFils3.Substring(0, 1)) < 10 Then
                If strResult <> "" Then

                    strResult = strResult & strAnd & strOne(strFils3.Substring(0, 1)).Substring(0, strOne(strFils3.Substring(0, 1)).Length - 1) & strHundred
                Else
                    strResult = strResult & strOne(strFils3.Substring(0, 1)).Substring(0, strOne(strFils3.Substring(0, 1)).Length - 1) & strHundred

                End If

            End If

            '-------------------
            If CDbl(strFils3.Substring(0, 1)) <> 0 Then
                If CDbl(strFils3.Substring(1, 1)) = 0 Then
                    If CDbl(strFils3.Substring(2, 1)) <> 0 Then
                        strResult = strResult & strAnd & strOne(strFils3.Substring(1, 1) * 10 + strFils3.Substring(2, 1))
                    End If
                ElseIf CDbl(strFils3.Substring(1, 1)) = 1 Then
                    strResult = strResult & strAnd & strOne(strFils3.Substring(1, 1) * 10 + strFils3.Substring(2, 1))
                ElseIf CDbl(strFils3.Substring(1, 1)) > 1 And CDbl(strFils3.Substring(1, 1)) < 10 Then
                    If CDbl(strFils3.Substring(2, 1)) = 0 Then
                        strResult = strResult & strAnd & strOne(strFils3.Substring(1, 1) * 10)
                    ElseIf CDbl(strFils3.Substring(2, 1)) <> 0 Then
                        strResult = strResult & strAnd & strOne(strFils3.Substring(2, 1)) & strAnd & strOne(strFils3.Substring(1, 1) * 10)
                    End If
                End If

            End If
        End If
        '-----------remains part 
        If CDbl(strFils3) > 0 Then


            If CDbl(strFils3) = 1 Or CDbl(strFils3) = 2 Then
                ' This matches only when there is no whole part and the fraction is "001". Then
                ' strFilsOne is placed before the number word.
                If strResult = "واحد " Then
                    strOut = strFilsOne & " " & strResult
                ElseIf strResult = "إثنان " Then
                    strOut = strFilsTwo

                Else
                    strOut = strResult & " " & If(CDbl(strFils3) = 2, strFilsTwo, strFilsOne)
                End If

            ElseIf CDbl(strFils3) >= 3 And CDbl(strFils3) <= 10 Then
                strOut = strResult & " " & strFils2
            ElseIf CDbl(strFils3.Substring(1, 1)) = 0 And CDbl(strFils3.Substring(2, 1)) > 2 And CDbl(strFils3.Substring(2, 1)) < 10 Then
                strOut = strResult & " " & strFils2

            ElseIf CDbl(strFils3.Substring(1, 1)) = 1 And CDbl(strFils3.Substring(2, 1)) = 0 Then
                strOut = strResult & " " & strFils2
            Else
                strOut = strResult & " " & strFils
            End If
        Else
            ' With no fraction, the whole-part text is returned as is, and it is empty when the
            ' input is zero.
            strOut = strResult
        End If

        Return strOut
    End Function
End Class
