''' <summary>
''' Lets the user pick a birth date as an era letter, an era year, a month and a day. It writes the
''' date into the registration form's birth date box as text: the era letter, then the year, a dot,
''' the month, a dot and a two-digit day. It then turns that text into an age on the same form.
''' Picking an era toggle fills the year list and opens it, and choosing a year opens the month
''' list. When OK is pressed, the day is read from the checked day button. OK writes the text,
''' parses the same text back into a Gregorian date, compares it with today, and then resets the
''' dialog through its Load handler before closing. Load and Activated both clear the year and month
''' text, so every showing of the dialog starts empty.
''' </summary>
Public Class BirthdayDialog

    ''' <summary>
    ''' Works in two phases. First it writes the birth date text, then it reads that text back to
    ''' fill the age label. If no day button or era toggle is checked, the box is not rewritten and
    ''' the age is worked out from whatever text the box already held.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim items As RadioButton

        ' The loop variable is typed RadioButton, so each control in grpDays is converted as it is
        ' visited. Any other kind of control in the group would throw InvalidCastException.
        For Each items In grpDays.Controls
            ' Visibility is checked for each control. While the registration form is hidden,
            ' nothing is written and the age step below is skipped too.
            If 利用者登録.Visible Then
                ' Only the checked day button writes the text. With none checked, the box keeps
                ' its previous value.
                If items.Checked Then
                    If tgl明治.Checked Then
                        ' The day number is the button's TabIndex, so each day button's TabIndex
                        ' must equal its day. Values up to 9 get a leading zero so the day is
                        ' always two characters, which the parse below reads with Right(text, 2).
                        ' Example: TabIndex 5 gives ".05" and TabIndex 12 gives ".12".
                        If items.TabIndex <= 9 Then
                            利用者登録.txt生年月日.Text = "M" & cbo年.Text & "." & cbo月.Text & ".0" & items.TabIndex
                        Else
                            利用者登録.txt生年月日.Text = "M" & cbo年.Text & "." & cbo月.Text & "." & items.TabIndex
                        End If
                    End If
                    If tgl大正.Checked Then
                        If items.TabIndex <= 9 Then
                            利用者登録.txt生年月日.Text = "T" & cbo年.Text & "." & cbo月.Text & ".0" & items.TabIndex
                        Else
                            利用者登録.txt生年月日.Text = "T" & cbo年.Text & "." & cbo月.Text & "." & items.TabIndex
                        End If
                    End If
                    ' The three era checks are separate If blocks. If more than one toggle were
                    ' checked, the later block would overwrite the text, so S would win.
                    If tgl昭和.Checked Then
                        If items.TabIndex <= 9 Then
                            利用者登録.txt生年月日.Text = "S" & cbo年.Text & "." & cbo月.Text & ".0" & items.TabIndex
                        Else
                            利用者登録.txt生年月日.Text = "S" & cbo年.Text & "." & cbo月.Text & "." & items.TabIndex
                        End If
                    End If

                End If
            End If
        Next
        '利用者登録画面訂正
        If 利用者登録.Visible Then
            ' The parse picks a branch by where the dots fall, since the year and the month may
            ' each be one or two characters long. The day is always the last two characters. The
            ' era letter sets the number added to the era year: 1867 here, 1911 for T and 1925 for
            ' S, so M41 becomes 1908.
            If Strings.Left(利用者登録.txt生年月日.Text, 1) = "M" Then
                ' A dot in position 3 means a one-character year at position 2. Years picked from
                ' the lists are always two characters, so this branch only serves years typed into
                ' the box.
                If Mid(利用者登録.txt生年月日.Text, 3, 1) = "." Then
                    ' With a one-character year the month starts at position 4. A dot in position
                    ' 5 then means the month is one character long.
                    If Mid(利用者登録.txt生年月日.Text, 5, 1) = "." Then
                        ' Mid returns text. Using + with a number converts that text and adds it,
                        ' while & joins the parts as text; M1 gives 1 + 1867 = 1868. A
                        ' one-character month gets ".0" in front so CDate sees a year.month.day
                        ' string. CDate throws InvalidCastException if the joined string is not a
                        ' real date, such as day 31 in a 30-day month.
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 1) + 1867 & ".0" & Mid(利用者登録.txt生年月日.Text, 4, 1) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        ' Age is counted in whole years. DateDiff with "yyyy" only counts the
                        ' change in calendar year, so one is taken off while the birth month is
                        ' still ahead this year. Example: birth month 11 and current month 4 gives
                        ' DateDiff minus one.
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"

                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            ' From the birth month on, the birth date is moved into the current
                            ' year with AddYears and compared with today. If it is still ahead
                            ' (same month, later day), one is taken off; otherwise DateDiff
                            ' stands. AddYears turns 29 February into 28 February in a non-leap
                            ' year, so such a birthday counts as reached on the 28th.
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    Else
                        ' The month is two characters at positions 4 and 5 and is joined as it is,
                        ' without a padding zero.
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 1) + 1867 & "." & Mid(利用者登録.txt生年月日.Text, 4, 2) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        ' Same age rule as above, reading the two-character month for the
                        ' comparison.
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    End If
                Else
                    ' With a two-character year, the month starts at position 5, and a dot at
                    ' position 6 means a one-character month. Example: "S50.3.05" has dots at
                    ' positions 4 and 6, giving year 50 + 1925 = 1975 and month "03".
                    If Mid(利用者登録.txt生年月日.Text, 6, 1) = "." Then
                        ' Mid(text, 2, 2) takes the two-character year. A list value such as "09"
                        ' converts to 9 before the addition, so the leading zero does no harm.
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 2) + 1867 & ".0" & Mid(利用者登録.txt生年月日.Text, 5, 1) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    Else
                        ' Both year and month are two characters here. Example: "S50.12.05" gives
                        ' year 1975 and month 12, with the dots at positions 4 and 7.
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 2) + 1867 & "." & Mid(利用者登録.txt生年月日.Text, 5, 2) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    End If
                End If
            End If
            ' Same four-way parse for T with 1911 added. T01 becomes 1912 and T15 becomes 1926.
            If Strings.Left(利用者登録.txt生年月日.Text, 1) = "T" Then
                If Mid(利用者登録.txt生年月日.Text, 3, 1) = "." Then
                    If Mid(利用者登録.txt生年月日.Text, 5, 1) = "." Then
                        ' The one-character-year branches are reached only with typed text, since
                        ' T years from the list start at "01".
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 1) + 1911 & ".0" & Mid(利用者登録.txt生年月日.Text, 4, 1) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    Else
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 1) + 1911 & "." & Mid(利用者登録.txt生年月日.Text, 4, 2) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"

                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    End If
                Else
                    ' The dot in position 6 separates a one-character month from a two-character
                    ' year, exactly as in the M block.
                    If Mid(利用者登録.txt生年月日.Text, 6, 1) = "." Then
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 2) + 1911 & ".0" & Mid(利用者登録.txt生年月日.Text, 5, 1) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    Else
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 2) + 1911 & "." & Mid(利用者登録.txt生年月日.Text, 5, 2) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    End If
                End If
            End If
            ' Same parse for S with 1925 added: S01 becomes 1926 and S63 becomes 1988. The checks
            ' compare only the first letter, so empty text or text starting with any other letter
            ' leaves the age label as it was.
            If Strings.Left(利用者登録.txt生年月日.Text, 1) = "S" Then
                If Mid(利用者登録.txt生年月日.Text, 3, 1) = "." Then
                    If Mid(利用者登録.txt生年月日.Text, 5, 1) = "." Then
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 1) + 1925 & ".0" & Mid(利用者登録.txt生年月日.Text, 4, 1) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"

                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 1)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    Else
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 1) + 1925 & "." & Mid(利用者登録.txt生年月日.Text, 4, 2) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"

                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 4, 2)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    End If
                Else
                    ' For list-picked S years, only this branch and the next one can run.
                    If Mid(利用者登録.txt生年月日.Text, 6, 1) = "." Then
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 2) + 1925 & ".0" & Mid(利用者登録.txt生年月日.Text, 5, 1) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 1)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    Else
                        Dim verdate As Date = CDate(Mid(利用者登録.txt生年月日.Text, 2, 2) + 1925 & "." & Mid(利用者登録.txt生年月日.Text, 5, 2) & "." & Strings.Right(利用者登録.txt生年月日.Text, 2))
                        If Month(Now) < Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            '誕生日来ていない場合
                            '→現在の歳=年（現在）－年（誕生日）－１
                            利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                        ElseIf Month(Now) >= Val(Mid(利用者登録.txt生年月日.Text, 5, 2)) Then
                            If Date.Today < verdate.AddYears(Year(Now) - Year(verdate)) Then
                                '同じ月だけども、誕生日来ていない場合
                                '→現在の歳=年（現在）－年（誕生日）－１  
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) - 1 & " 歳"
                            Else
                                '同じ月で誕生日すぎている場合
                                '→現在の歳＝年（現在）－年（誕生日）
                                利用者登録.lbl年齢.Text = DateDiff("yyyy", verdate, Now) & " 歳"
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Clears the month text before the reset that follows.
        cbo月.Text = ""
        ' Calling the Load handler directly reuses its reset of toggles, text and layout.
        ' CheckedChanged is also raised on unchecking, so clearing an era toggle that was on runs
        ' its handler. That handler refills the year list and sets it dropped down.
        BirthdayDialog_Load(sender, e)
        cbo月.Text = ""
        ' Setting DialogResult gives the caller of ShowDialog the OK result. The registration
        ' form's gender list was set to drop down on the line before, so it is open when this
        ' dialog closes.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        利用者登録.cbo性別.DroppedDown = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes with Cancel and writes nothing to the registration form. The year and month text are
    ''' cleared again on the next Activated.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tgl昭和_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        cbo年.Items.Clear()
        With cbo年.Items
            .Add("01")
            .Add("02")
            .Add("03")
            .Add("04")
            .Add("05")
            .Add("06")
            .Add("07")
            .Add("08")
            .Add("09")
            .Add(10)
            .Add(11)
            .Add(12)
            .Add(13)
            .Add(14)
            .Add(15)
            .Add(16)
            .Add(17)
            .Add(18)
            .Add(19)
            .Add(20)
            .Add(21)
            .Add(22)
            .Add(23)
            .Add(24)
            .Add(25)
            .Add(26)
            .Add(27)
            .Add(28)
            .Add(29)
            .Add(30)
            .Add(31)
            .Add(32)
            .Add(33)
            .Add(34)
            .Add(35)
            .Add(36)
            .Add(37)
            .Add(38)
            .Add(39)
            .Add(40)
            .Add(41)
            .Add(42)
            .Add(43)
            .Add(44)
            .Add(45)
            .Add(46)
            .Add(47)
            .Add(48)
            .Add(49)
            .Add(50)
            .Add(51)
            .Add(52)
            .Add(53)
            .Add(54)
            .Add(55)
            .Add(56)
            .Add(57)
            .Add(58)
            .Add(59)
            .Add(60)
            .Add(61)
            .Add(62)
            .Add(63)
        End With
    End Sub

    ''' <summary>
    ''' Runs every time the dialog gains focus, not only on first showing. Any typed year or month
    ''' is therefore dropped whenever the user comes back from another window.
    ''' </summary>
    Private Sub BirthdayDialog_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        cbo年.Text = ""
        cbo月.Text = ""
    End Sub

    ''' <summary>
    ''' Also called from OK to reset the dialog for its next showing. Every era and day toggle is
    ''' set unchecked, and the year and month text are blanked.
    ''' </summary>
    Private Sub BirthdayDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tgl明治.Checked = False
        tgl大正.Checked = False
        tgl昭和.Checked = False
        cbo年.Text = ""
        cbo月.Text = ""
        tglDays1.Checked = False
        tglDays2.Checked = False
        tglDays3.Checked = False
        tglDays4.Checked = False
        tglDays5.Checked = False
        tglDays6.Checked = False
        tglDays7.Checked = False
        tglDays8.Checked = False
        tglDays9.Checked = False
        tglDays10.Checked = False
        tglDays11.Checked = False
        tglDays12.Checked = False
        tglDays13.Checked = False
        tglDays14.Checked = False
        tglDays15.Checked = False
        tglDays16.Checked = False
        tglDays17.Checked = False
        tglDays18.Checked = False
        tglDays19.Checked = False
        tglDays20.Checked = False
        tglDays21.Checked = False
        tglDays22.Checked = False
        tglDays23.Checked = False
        tglDays24.Checked = False
        tglDays25.Checked = False
        tglDays26.Checked = False
        tglDays27.Checked = False
        tglDays28.Checked = False
        tglDays29.Checked = False
        tglDays30.Checked = False
        tglDays31.Checked = False
        ' The 31 day buttons form a 7-column grid: columns 27 pixels apart from x 0, rows 22
        ' pixels apart from y 7. Day n goes to column (n − 1) Mod 7 and row (n − 1) \ 7. Day 10
        ' gives column 2, row 1, so (54, 29), and days 29 to 31 fill the fifth row at y 95.
        tglDays1.Location = New Point(0, 7)
        tglDays8.Location = New Point(0, 29)
        tglDays15.Location = New Point(0, 51)
        tglDays22.Location = New Point(0, 73)
        tglDays29.Location = New Point(0, 95)
        tglDays2.Location = New Point(27, 7)
        tglDays9.Location = New Point(27, 29)
        tglDays16.Location = New Point(27, 51)
        tglDays23.Location = New Point(27, 73)
        tglDays30.Location = New Point(27, 95)
        tglDays3.Location = New Point(54, 7)
        tglDays10.Location = New Point(54, 29)
        tglDays17.Location = New Point(54, 51)
        tglDays24.Location = New Point(54, 73)
        tglDays31.Location = New Point(54, 95)
        tglDays4.Location = New Point(81, 7)
        tglDays11.Location = New Point(81, 29)
        tglDays18.Location = New Point(81, 51)
        tglDays25.Location = New Point(81, 73)
        tglDays5.Location = New Point(108, 7)
        tglDays12.Location = New Point(108, 29)
        tglDays19.Location = New Point(108, 51)
        tglDays26.Location = New Point(108, 73)
        tglDays6.Location = New Point(135, 7)
        tglDays13.Location = New Point(135, 29)
        tglDays20.Location = New Point(135, 51)
        tglDays27.Location = New Point(135, 73)
        tglDays7.Location = New Point(162, 7)
        tglDays14.Location = New Point(162, 29)
        tglDays21.Location = New Point(162, 51)
        tglDays28.Location = New Point(162, 73)
    End Sub

    ''' <summary>
    ''' Refills the year list with 1 to 63 whenever this toggle changes, clearing it first so years
    ''' from another era do not pile up. Years 1 to 9 are added as zero-padded text so every choice
    ''' is two characters long, matching the two-character-year branches in OK.
    ''' </summary>
    Private Sub tgl昭和_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles tgl昭和.CheckedChanged

        cbo年.Items.Clear()
        With cbo年.Items
            .Add("01")
            .Add("02")
            .Add("03")
            .Add("04")
            .Add("05")
            .Add("06")
            .Add("07")
            .Add("08")
            .Add("09")
            .Add(10)
            .Add(11)
            .Add(12)
            .Add(13)
            .Add(14)
            .Add(15)
            .Add(16)
            .Add(17)
            .Add(18)
            .Add(19)
            .Add(20)
            .Add(21)
            .Add(22)
            .Add(23)
            .Add(24)
            .Add(25)
            .Add(26)
            .Add(27)
            .Add(28)
            .Add(29)
            .Add(30)
            .Add(31)
            .Add(32)
            .Add(33)
            .Add(34)
            .Add(35)
            .Add(36)
            .Add(37)
            .Add(38)
            .Add(39)
            .Add(40)
            .Add(41)
            .Add(42)
            .Add(43)
            .Add(44)
            .Add(45)
            .Add(46)
            .Add(47)
            .Add(48)
            .Add(49)
            .Add(50)
            .Add(51)
            .Add(52)
            .Add(53)
            .Add(54)
            .Add(55)
            .Add(56)
            .Add(57)
            .Add(58)
            .Add(59)
            .Add(60)
            .Add(61)
            .Add(62)
            .Add(63)
        End With

        ' The year list opens at once. Choosing a year then opens the month list through the year
        ' handler.
        cbo年.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Years 1 to 15 for tgl大正, built the same way: cleared, padded to two characters and then
    ''' opened.
    ''' </summary>
    Private Sub tgl大正_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl大正.CheckedChanged
        cbo年.Items.Clear()

        With cbo年.Items
            .Add("01")
            .Add("02")
            .Add("03")
            .Add("04")
            .Add("05")
            .Add("06")
            .Add("07")
            .Add("08")
            .Add("09")
            .Add(10)
            .Add(11)
            .Add(12)
            .Add(13)
            .Add(14)
            .Add(15)
        End With

        cbo年.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Only years 41 to 45 are offered here, all two digits, so M years from the list always take
    ''' the two-character branches in OK.
    ''' </summary>
    Private Sub tgl明治_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl明治.CheckedChanged
        cbo年.Items.Clear()

        With cbo年.Items
            .Add(41)
            .Add(42)
            .Add(43)
            .Add(44)
            .Add(45)
        End With

        cbo年.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Choosing a year opens the month list and blanks any month picked before, so the month is
    ''' always chosen after the year that goes with it.
    ''' </summary>
    Private Sub cbo年_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo年.SelectedIndexChanged
        cbo月.DroppedDown = True
        If cbo月.Text <> "" Then
            cbo月.Text = ""
        End If
    End Sub
End Class
