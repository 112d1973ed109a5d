' Converts a Japanese-era birth date typed into 利用者登録.txt生年月日 into a Western date and shows the
' age in whole years on 利用者登録.lbl年齢. The one procedure reads the text box directly and picks a
' Meiji, Taisho or Showa block by the first letter. Each block splits out the era year, month and
' day by character position, builds a yyyy/MM/dd string and parses it with CDate. The same age
' rule then runs and writes the label. Input whose first letter is none of M, T or S leaves the
' label as it was.
Partial Module 提供サービス表示

    ''' <summary>
    ''' The only result is the text written to lbl年齢, nothing is returned. The three era blocks
    ''' differ only in the offset added to the era year (1867, 1911, 1925) and in which separators
    ''' they accept at position 6.
    ''' </summary>
    Public Sub 年齢表示()
        '利用者情報入力画面での年齢表示
        Dim dtDate As Date
        ' strC is the Western date string built from the era fields, always in year/month/day
        ' order with the month padded to two digits, before CDate parses it.
        Dim strC As String
        ' Age starts as the calendar-year difference from DateDiff and is lowered by one when this
        ' year's birthday has not yet come.
        Dim Age As Long
        ' An empty text box skips every block, so the label keeps whatever it showed before.
        If 利用者登録.txt生年月日.Text <> "" Then
            ' The M, T and S tests are separate If blocks rather than ElseIf, but each checks a
            ' different first character, so at most one of them runs for any input.
            If Left(利用者登録.txt生年月日.Text, 1) = "M" Then
                ' A slash at position 3 means a one-digit era year at position 2. Otherwise the
                ' era year is read from the two characters at positions 2 and 3.
                If Mid(利用者登録.txt生年月日.Text, 3, 1) = "/" Then
                    ' With a one-digit era year, a slash at position 5 marks a one-digit month at
                    ' position 4, which is padded with a leading 0. Any other character there
                    ' sends the input to the branch that reads positions 4 and 5 as the month.
                    If Mid(利用者登録.txt生年月日.Text, 5, 1) = "/" Then
                        'M950/9/1 --- 例
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 1) + 1867 & "/0" & _
                        Mid(利用者登録.txt生年月日.Text, 4, 1) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        ' Mid returns a string, and + with the numeric offset adds them as numbers
                        ' before & joins the rest, so M9/5/10 becomes 9+1867 = 1876 and
                        ' 1876/05/10. The day is always the last two characters of the input.
                        ' CDate throws when strC does not parse, and this method does not catch
                        ' it.
                        dtDate = CDate(strC)
                        ' DateDiff with "yyyy" only counts calendar-year boundaries. So when the
                        ' birth month is still ahead this year, the birthday cannot have passed
                        ' and one is taken off.
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                ' In the birth month or later, dtDate moved forward by the year
                                ' difference is this year's birthday. If today is still before it,
                                ' one is subtracted: a year difference of 58 with the birthday
                                ' five days ahead shows 57.
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                ' Date.Today and dtDate both have no time part, so on the birthday
                                ' itself they are equal, the < test fails and the full difference
                                ' is shown. For a 29 February birth date, AddYears lands on 28
                                ' February in a non-leap year, so the age rises on that day.
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    Else
                        'M4/11/9　　　2/4/12　--- 例
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 1) + 1867 & "/" & _
                        Mid(利用者登録.txt生年月日.Text, 4, 2) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        ' A two-digit month at positions 4 and 5 goes into strC without padding,
                        ' so M4/11/20 gives 4+1867 = 1871 and 1871/11/20.
                        dtDate = CDate(strC)
                        ' Same age rule as the one-digit-month branch, with Val reading the month
                        ' from positions 4 and 5.
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    End If
                Else
                    ' For Meiji and Taisho, a "." or "/" in the sixth position marks a one-digit month
                    ' at position 5. Any other character there sends the input to the
                    ' two-digit-month branch, which reads positions 5 and 6. The separator at
                    ' position 4 is not checked.
                    If Mid(利用者登録.txt生年月日.Text, 6, 1) = "." OrElse Mid(利用者登録.txt生年月日.Text, 6, 1) = "/" Then
                        'M41.11.1
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 2) + 1867 & "/0" & _
                        Mid(利用者登録.txt生年月日.Text, 5, 1) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        ' The era year is the two digits at positions 2 and 3, so M41.1.15 gives
                        ' 41+1867 = 1908 and 1908/01/15. The dots never reach strC because only
                        ' the digit fields are copied.
                        dtDate = CDate(strC)
                        ' The month compared with the current month is the single digit at
                        ' position 5, the same one padded into strC.
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    Else
                        'M41.11.15
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 2) + 1867 & "/" & _
                        Mid(利用者登録.txt生年月日.Text, 5, 2) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        ' Two-digit era year and two-digit month: M41.11.15 gives 1908/11/15.
                        dtDate = CDate(strC)
                        ' The month for the comparison comes from positions 5 and 6, the same two
                        ' characters placed in strC.
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    End If
                End If
            End If
            ' The Taisho block repeats the Meiji layout position for position and changes only the
            ' offset, to 1911.
            If Left(利用者登録.txt生年月日.Text, 1) = "T" Then
                If Mid(利用者登録.txt生年月日.Text, 3, 1) = "/" Then
                    If Mid(利用者登録.txt生年月日.Text, 5, 1) = "/" Then

                        ' T5/3/10 gives 5+1911 = 1916 and the string 1916/03/10.
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 1) + 1911 & "/0" & _
                        Mid(利用者登録.txt生年月日.Text, 4, 1) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        dtDate = CDate(strC)
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    Else
                        ' T9/12/25 gives 9+1911 = 1920 and 1920/12/25. Positions 4 and 5 are taken
                        ' as the month.
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 1) + 1911 & "/" & _
                        Mid(利用者登録.txt生年月日.Text, 4, 2) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        dtDate = CDate(strC)
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    End If
                Else
                    ' As in the Meiji block, either a dot or a slash at position 6 selects the
                    ' one-digit-month layout for two-digit Taisho years.
                    If Mid(利用者登録.txt生年月日.Text, 6, 1) = "." OrElse Mid(利用者登録.txt生年月日.Text, 6, 1) = "/" Then

                        ' T12.4.18 gives 12+1911 = 1923 and 1923/04/18.
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 2) + 1911 & "/0" & _
                       Mid(利用者登録.txt生年月日.Text, 5, 1) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        dtDate = CDate(strC)
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    Else
                        ' T14/10/20 gives 14+1911 = 1925 and 1925/10/20.
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 2) + 1911 & "/" & _
                        Mid(利用者登録.txt生年月日.Text, 5, 2) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        dtDate = CDate(strC)
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    End If
                End If
            End If
            ' Showa uses the offset 1925, so era year 1 maps to 1926 and era year 41 to 1966.
            If Left(利用者登録.txt生年月日.Text, 1) = "S" Then

                ' One-digit Showa years go through the same slash tests at positions 3 and 5 as
                ' the other eras.
                If Mid(利用者登録.txt生年月日.Text, 3, 1) = "/" Then
                    If Mid(利用者登録.txt生年月日.Text, 5, 1) = "/" Then

                        ' S5/7/30 gives 5+1925 = 1930 and 1930/07/30.
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 1) + 1925 & "/0" & _
                        Mid(利用者登録.txt生年月日.Text, 4, 1) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        dtDate = CDate(strC)
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    Else
                        ' S8/10/30 gives 8+1925 = 1933 and 1933/10/30.
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 1) + 1925 & "/" & _
                        Mid(利用者登録.txt生年月日.Text, 4, 2) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        dtDate = CDate(strC)
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    End If
                Else
                    ' Unlike the Meiji and Taisho blocks, the one-digit-month test for Showa looks
                    ' only for "/" in the sixth position, so S41/3/25 becomes 1966/03/25.
                    If Mid(利用者登録.txt生年月日.Text, 6, 1) = "/" Then


                        ' A dotted one-digit month such as S41.3.25 does not match the slash test
                        ' and reaches the two-digit-month branch below instead.
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 2) + 1925 & "/0" & _
                                             Mid(利用者登録.txt生年月日.Text, 5, 1) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        dtDate = CDate(strC)
                        ' The month test reads position 5 alone, the same digit that was padded
                        ' with 0 in strC.
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    Else

                        ' S45/11/30 gives 45+1925 = 1970 and 1970/11/30. Positions 5 and 6 are
                        ' copied as the month without checking that both are digits.
                        strC = Mid(利用者登録.txt生年月日.Text, 2, 2) + 1925 & "/" & _
                                             Mid(利用者登録.txt生年月日.Text, 5, 2) & "/" & Right(利用者登録.txt生年月日.Text, 2)
                        dtDate = CDate(strC)
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '当該年月に到達していない場合
                            Age = DateDiff("yyyy", dtDate, Now) - 1
                            利用者登録.lbl年齢.Text = Age & "歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '当該年月に到達している場合
                            If Date.Today < dtDate.AddYears(Year(Now) - Year(dtDate)) Then
                                Age = DateDiff("yyyy", dtDate, Now) - 1
                                利用者登録.lbl年齢.Text = Age & "歳"
                            Else
                                ' Whichever era and layout matched, the label ends up showing the
                                ' count followed by 歳, and nothing after this block changes it.
                                Age = DateDiff("yyyy", dtDate, Now)
                                利用者登録.lbl年齢.Text = Age & "歳"
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Module
