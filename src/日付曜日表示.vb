''' <summary>
''' Keeps a row of 31 weekday labels on the form 提供サービス_実績フォロー in step with the month chosen in its
''' DateTimePicker1. It writes one weekday character per day of that month, colours Saturdays blue,
''' and colours Sundays and listed dates red. The single routine keeps no state of its own: it reads
''' only the picker and the clock, and writes straight onto the form's lbl and DayofWeek controls,
''' so each run overwrites what the previous one left. One local date, dt, serves as scratch, first
''' for the weekday of the 1st and then for each date the later checks test. Colour steps overwrite
''' one another, so for every label the last step that touches it decides its colour.
''' </summary>
Module 日付曜日表示
    ''' <summary>
    ''' Rebuilds the weekday row for the month held by DateTimePicker1 on 提供サービス_実績フォロー. The order
    ''' is fixed: clear, show or hide days 29 to 31, write weekday texts, colour weekends, colour
    ''' holidays, then set positions.
    ''' </summary>
    Public Sub 表示()
        ' Every picker read and label write in the routine goes through this one With target. The
        ' routine returns nothing; its whole result is the text, colour, visibility and position
        ' left on these controls when it ends.
        With 提供サービス_実績フォロー
            '色クリア
            .lbl1.ForeColor = Color.Black
            .lbl2.ForeColor = Color.Black
            .lbl3.ForeColor = Color.Black
            .lbl4.ForeColor = Color.Black
            .lbl5.ForeColor = Color.Black
            .lbl6.ForeColor = Color.Black
            .lbl7.ForeColor = Color.Black
            .lbl8.ForeColor = Color.Black
            .lbl9.ForeColor = Color.Black
            .lbl10.ForeColor = Color.Black
            .lbl11.ForeColor = Color.Black
            .lbl12.ForeColor = Color.Black
            .lbl13.ForeColor = Color.Black
            .lbl14.ForeColor = Color.Black
            .lbl15.ForeColor = Color.Black
            .lbl16.ForeColor = Color.Black
            .lbl17.ForeColor = Color.Black
            .lbl18.ForeColor = Color.Black
            .lbl19.ForeColor = Color.Black
            .lbl20.ForeColor = Color.Black
            .lbl21.ForeColor = Color.Black
            .lbl22.ForeColor = Color.Black
            .lbl23.ForeColor = Color.Black
            .lbl24.ForeColor = Color.Black
            .lbl25.ForeColor = Color.Black
            .lbl26.ForeColor = Color.Black
            .lbl27.ForeColor = Color.Black
            .lbl28.ForeColor = Color.Black
            .lbl29.ForeColor = Color.Black
            .lbl30.ForeColor = Color.Black
            .lbl31.ForeColor = Color.Black
            '曜日表示
            .DayofWeek1.Text = ""
            .DayofWeek2.Text = ""
            .DayofWeek3.Text = ""
            .DayofWeek4.Text = ""
            .DayofWeek5.Text = ""
            .DayofWeek6.Text = ""
            .DayofWeek7.Text = ""
            .DayofWeek8.Text = ""
            .DayofWeek9.Text = ""
            .DayofWeek10.Text = ""
            .DayofWeek11.Text = ""
            .DayofWeek12.Text = ""
            .DayofWeek13.Text = ""
            .DayofWeek14.Text = ""
            .DayofWeek15.Text = ""
            .DayofWeek16.Text = ""
            .DayofWeek17.Text = ""
            .DayofWeek18.Text = ""
            .DayofWeek19.Text = ""
            .DayofWeek20.Text = ""
            .DayofWeek21.Text = ""
            .DayofWeek22.Text = ""
            .DayofWeek23.Text = ""
            .DayofWeek24.Text = ""
            .DayofWeek25.Text = ""
            .DayofWeek26.Text = ""
            .DayofWeek27.Text = ""
            .DayofWeek28.Text = ""
            .DayofWeek29.Text = ""
            .DayofWeek30.Text = ""
            .DayofWeek31.Text = ""
            ' Colours go back to black before the weekday and holiday passes. Those passes only
            ' ever set blue or red, so without this reset a colour from an earlier call would
            ' remain on a day that is now a weekday.
            .DayofWeek1.ForeColor = Color.Black
            .DayofWeek2.ForeColor = Color.Black
            .DayofWeek3.ForeColor = Color.Black
            .DayofWeek4.ForeColor = Color.Black
            .DayofWeek5.ForeColor = Color.Black
            .DayofWeek6.ForeColor = Color.Black
            .DayofWeek7.ForeColor = Color.Black
            .DayofWeek8.ForeColor = Color.Black
            .DayofWeek9.ForeColor = Color.Black
            .DayofWeek10.ForeColor = Color.Black
            .DayofWeek11.ForeColor = Color.Black
            .DayofWeek12.ForeColor = Color.Black
            .DayofWeek13.ForeColor = Color.Black
            .DayofWeek14.ForeColor = Color.Black
            .DayofWeek15.ForeColor = Color.Black
            .DayofWeek16.ForeColor = Color.Black
            .DayofWeek17.ForeColor = Color.Black
            .DayofWeek18.ForeColor = Color.Black
            .DayofWeek19.ForeColor = Color.Black
            .DayofWeek20.ForeColor = Color.Black
            .DayofWeek21.ForeColor = Color.Black
            .DayofWeek22.ForeColor = Color.Black
            .DayofWeek23.ForeColor = Color.Black
            .DayofWeek24.ForeColor = Color.Black
            .DayofWeek25.ForeColor = Color.Black
            .DayofWeek26.ForeColor = Color.Black
            .DayofWeek27.ForeColor = Color.Black
            .DayofWeek28.ForeColor = Color.Black
            .DayofWeek29.ForeColor = Color.Black
            .DayofWeek30.ForeColor = Color.Black
            .DayofWeek31.ForeColor = Color.Black

            ' Exactly one of these four blocks matches for any month. The two month lists cover
            ' the 31-day and 30-day months. February is settled by DaysInMonth, which returns 29
            ' in a leap year and 28 otherwise. The weekday labels 29 to 31 are not hidden here;
            ' for missing days they stay visible with the empty text set above.
            If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                ' Visibility is set explicitly in every branch, never left as it was, so a label
                ' hidden for a shorter month shows again when a longer month is picked. Example:
                ' going from a 28-day February to March turns lbl29, lbl30 and lbl31 back on here.
                .lbl29.Visible = True
                .lbl30.Visible = True
                .lbl31.Visible = True
            End If
            ' In the four 30-day months lbl31 is hidden while lbl29 and lbl30 are shown. These
            ' months and the seven above together make up the eleven months other than February,
            ' so both month lists must stay consistent with the 31-day lists repeated in every
            ' weekday block.
            If Month(.DateTimePicker1.Value) = 4 Or Month(.DateTimePicker1.Value) = 6 Or Month(.DateTimePicker1.Value) = 9 Or Month(.DateTimePicker1.Value) = 11 Then
                .lbl29.Visible = True
                .lbl30.Visible = True
                .lbl31.Visible = False
            End If
            ' For any month but February, DaysInMonth returns 30 or 31, so this block and the next
            ' can only match February. The leap-year rule comes entirely from DaysInMonth on the
            ' picker's year; the routine does no year arithmetic of its own.
            If DateTime.DaysInMonth(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value)) = 29 Then
                .lbl29.Visible = True
                .lbl30.Visible = False
                .lbl31.Visible = False
            End If
            ' A 28-day February hides all three trailing number labels. Together with the three
            ' blocks above, this means each of lbl29, lbl30 and lbl31 receives a Visible value on
            ' every call.
            If DateTime.DaysInMonth(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value)) = 28 Then
                .lbl29.Visible = False
                .lbl30.Visible = False
                .lbl31.Visible = False
            End If

            ' dt is the 1st of the selected month. Its weekday picks exactly one of the seven
            ' blocks below, and that block fixes every day's weekday from there. Example: when the
            ' 1st is a Wednesday, a day n is a Sunday when n mod 7 = 5, so Saturdays are 4, 11,
            ' 18, 25 and Sundays are 5, 12, 19, 26.
            Dim dt As Date = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 1)

            ' With the 1st on a Sunday, day n falls (n − 1) mod 7 days after Sunday. Days 1, 8,
            ' 15, 22 and 29 read 日, and days 7, 14, 21 and 28 read 土. Only one of the seven
            ' weekday blocks runs, because dt.DayOfWeek has exactly one value.
            If dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek1.Text = "日"
                .DayofWeek2.Text = "月"
                .DayofWeek3.Text = "火"
                .DayofWeek4.Text = "水"
                .DayofWeek5.Text = "木"
                .DayofWeek6.Text = "金"
                .DayofWeek7.Text = "土"
                .DayofWeek8.Text = "日"
                .DayofWeek9.Text = "月"
                .DayofWeek10.Text = "火"
                .DayofWeek11.Text = "水"
                .DayofWeek12.Text = "木"
                .DayofWeek13.Text = "金"
                .DayofWeek14.Text = "土"
                .DayofWeek15.Text = "日"
                .DayofWeek16.Text = "月"
                .DayofWeek17.Text = "火"
                .DayofWeek18.Text = "水"
                .DayofWeek19.Text = "木"
                .DayofWeek20.Text = "金"
                .DayofWeek21.Text = "土"
                .DayofWeek22.Text = "日"
                .DayofWeek23.Text = "月"
                .DayofWeek24.Text = "火"
                .DayofWeek25.Text = "水"
                .DayofWeek26.Text = "木"
                .DayofWeek27.Text = "金"
                .DayofWeek28.Text = "土"
                ' Day 29 exists in every month except a 28-day February. Day 30 exists in every
                ' month except February. Day 31 exists only in the seven 31-day months. These
                ' three guards repeat in each weekday block, and labels they skip keep the empty
                ' text set at the top.
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.Text = "日"
                End If
                ' Day 30 needs only the February test: even a leap-year February stops at 29, and
                ' every other month has at least 30 days.
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.Text = "月"
                End If
                ' The 31-day test repeats the same seven-month list that decided lbl31's
                ' visibility. If that list is edited in one place only, the text of DayofWeek31
                ' and the visibility of lbl31 stop agreeing, so every copy has to change together.
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.Text = "火"
                End If
                '色付け
                .DayofWeek7.ForeColor = Color.Blue
                .DayofWeek14.ForeColor = Color.Blue
                .DayofWeek21.ForeColor = Color.Blue
                .DayofWeek28.ForeColor = Color.Blue
                ' The four Sundays up to day 28 go red after the Saturdays go blue. Within a block
                ' the blue days and red days never coincide, so their order here has no effect.
                ' Only the later holiday pass can overwrite these colours, and it only ever sets
                ' red.
                .DayofWeek1.ForeColor = Color.Red
                .DayofWeek8.ForeColor = Color.Red
                .DayofWeek15.ForeColor = Color.Red
                .DayofWeek22.ForeColor = Color.Red
                ' Colour guards for days 29 to 31 follow the same rule, so only a weekend day the
                ' month really has turns blue or red. With the 1st on a Sunday, day 29 is the only
                ' weekend day past 28.
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.ForeColor = Color.Red
                End If
            End If

            ' With the 1st on a Monday, Tuesday or Wednesday, days 29 to 31 all fall on weekdays.
            ' These blocks therefore need no guarded colour after day 28.
            If dt.DayOfWeek = DayOfWeek.Monday Then
                ' With the 1st on a Monday, each label gets the text that the Sunday block gives
                ' the label one number higher. Example: DayofWeek1 here is 月, as DayofWeek2 is
                ' there, and the Saturdays move from 7, 14, 21, 28 to 6, 13, 20, 27.
                .DayofWeek1.Text = "月"
                .DayofWeek2.Text = "火"
                .DayofWeek3.Text = "水"
                .DayofWeek4.Text = "木"
                .DayofWeek5.Text = "金"
                .DayofWeek6.Text = "土"
                .DayofWeek7.Text = "日"
                .DayofWeek8.Text = "月"
                .DayofWeek9.Text = "火"
                .DayofWeek10.Text = "水"
                .DayofWeek11.Text = "木"
                .DayofWeek12.Text = "金"
                .DayofWeek13.Text = "土"
                .DayofWeek14.Text = "日"
                .DayofWeek15.Text = "月"
                .DayofWeek16.Text = "火"
                .DayofWeek17.Text = "水"
                .DayofWeek18.Text = "木"
                .DayofWeek19.Text = "金"
                .DayofWeek20.Text = "土"
                .DayofWeek21.Text = "日"
                .DayofWeek22.Text = "月"
                .DayofWeek23.Text = "火"
                .DayofWeek24.Text = "水"
                .DayofWeek25.Text = "木"
                .DayofWeek26.Text = "金"
                .DayofWeek27.Text = "土"
                .DayofWeek28.Text = "日"
                ' Day 29 always repeats day 1's weekday, because 28 days are exactly four weeks.
                ' The same holds in every block, so day 29 here is 月 like day 1.
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.Text = "月"
                End If
                ' Likewise day 30 repeats day 2's weekday and day 31 repeats day 3's, here 火 and
                ' 水. The guards decide only whether the month has the day at all, never which
                ' weekday it is.
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.Text = "火"
                End If
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.Text = "水"
                End If
                '色付け
                .DayofWeek6.ForeColor = Color.Blue
                .DayofWeek13.ForeColor = Color.Blue
                .DayofWeek20.ForeColor = Color.Blue
                .DayofWeek27.ForeColor = Color.Blue
                ' Sundays 7, 14, 21 and 28 go red. Day 28 is the last weekend day when the month
                ' starts on a Monday, since day 29 is again a Monday.
                .DayofWeek7.ForeColor = Color.Red
                .DayofWeek14.ForeColor = Color.Red
                .DayofWeek21.ForeColor = Color.Red
                .DayofWeek28.ForeColor = Color.Red
            End If

            ' When the 1st is a Tuesday, the first Saturday is day 5 and the first Sunday day 6.
            ' Adding 7 three times reaches 26 and 27, and the next pair, 33 and 34, lies beyond
            ' any month, so this block colours only fixed labels.
            If dt.DayOfWeek = DayOfWeek.Tuesday Then
                .DayofWeek1.Text = "火"
                .DayofWeek2.Text = "水"
                .DayofWeek3.Text = "木"
                .DayofWeek4.Text = "金"
                .DayofWeek5.Text = "土"
                .DayofWeek6.Text = "日"
                .DayofWeek7.Text = "月"
                .DayofWeek8.Text = "火"
                .DayofWeek9.Text = "水"
                .DayofWeek10.Text = "木"
                .DayofWeek11.Text = "金"
                .DayofWeek12.Text = "土"
                .DayofWeek13.Text = "日"
                .DayofWeek14.Text = "月"
                .DayofWeek15.Text = "火"
                .DayofWeek16.Text = "水"
                .DayofWeek17.Text = "木"
                .DayofWeek18.Text = "金"
                .DayofWeek19.Text = "土"
                .DayofWeek20.Text = "日"
                .DayofWeek21.Text = "月"
                .DayofWeek22.Text = "火"
                .DayofWeek23.Text = "水"
                .DayofWeek24.Text = "木"
                .DayofWeek25.Text = "金"
                .DayofWeek26.Text = "土"
                .DayofWeek27.Text = "日"
                .DayofWeek28.Text = "月"
                ' These are the same three guards as in every other block; here they give 火, 水 and
                ' 木 for days 29 to 31, repeating days 1 to 3.
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.Text = "火"
                End If
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.Text = "水"
                End If
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.Text = "木"
                End If
                '色付け
                .DayofWeek5.ForeColor = Color.Blue
                .DayofWeek12.ForeColor = Color.Blue
                .DayofWeek19.ForeColor = Color.Blue
                .DayofWeek26.ForeColor = Color.Blue
                .DayofWeek6.ForeColor = Color.Red
                .DayofWeek13.ForeColor = Color.Red
                .DayofWeek20.ForeColor = Color.Red
                .DayofWeek27.ForeColor = Color.Red
            End If

            ' Days 29 to 31 fall on Wednesday, Thursday and Friday in this block, so the colour
            ' section below names no label higher than 26.
            If dt.DayOfWeek = DayOfWeek.Wednesday Then
                .DayofWeek1.Text = "水"
                .DayofWeek2.Text = "木"
                .DayofWeek3.Text = "金"
                .DayofWeek4.Text = "土"
                .DayofWeek5.Text = "日"
                .DayofWeek6.Text = "月"
                .DayofWeek7.Text = "火"
                .DayofWeek8.Text = "水"
                .DayofWeek9.Text = "木"
                .DayofWeek10.Text = "金"
                .DayofWeek11.Text = "土"
                .DayofWeek12.Text = "日"
                .DayofWeek13.Text = "月"
                .DayofWeek14.Text = "火"
                .DayofWeek15.Text = "水"
                .DayofWeek16.Text = "木"
                .DayofWeek17.Text = "金"
                .DayofWeek18.Text = "土"
                .DayofWeek19.Text = "日"
                .DayofWeek20.Text = "月"
                .DayofWeek21.Text = "火"
                .DayofWeek22.Text = "水"
                .DayofWeek23.Text = "木"
                .DayofWeek24.Text = "金"
                .DayofWeek25.Text = "土"
                .DayofWeek26.Text = "日"
                .DayofWeek27.Text = "月"
                .DayofWeek28.Text = "火"
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.Text = "水"
                End If
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.Text = "木"
                End If
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.Text = "金"
                End If
                '色付け
                .DayofWeek4.ForeColor = Color.Blue
                .DayofWeek11.ForeColor = Color.Blue
                .DayofWeek18.ForeColor = Color.Blue
                .DayofWeek25.ForeColor = Color.Blue
                .DayofWeek5.ForeColor = Color.Red
                .DayofWeek12.ForeColor = Color.Red
                .DayofWeek19.ForeColor = Color.Red
                .DayofWeek26.ForeColor = Color.Red
            End If

            ' With the 1st on a Thursday, the first Saturday is day 3, and 3 + 28 = 31, so a
            ' 31-day month gets a fifth Saturday. The first Sunday is day 4, and 4 + 28 = 32 lies
            ' beyond every month, so the red list stops at 25.
            If dt.DayOfWeek = DayOfWeek.Thursday Then
                .DayofWeek1.Text = "木"
                .DayofWeek2.Text = "金"
                .DayofWeek3.Text = "土"
                .DayofWeek4.Text = "日"
                .DayofWeek5.Text = "月"
                .DayofWeek6.Text = "火"
                .DayofWeek7.Text = "水"
                .DayofWeek8.Text = "木"
                .DayofWeek9.Text = "金"
                .DayofWeek10.Text = "土"
                .DayofWeek11.Text = "日"
                .DayofWeek12.Text = "月"
                .DayofWeek13.Text = "火"
                .DayofWeek14.Text = "水"
                .DayofWeek15.Text = "木"
                .DayofWeek16.Text = "金"
                .DayofWeek17.Text = "土"
                .DayofWeek18.Text = "日"
                .DayofWeek19.Text = "月"
                .DayofWeek20.Text = "火"
                .DayofWeek21.Text = "水"
                .DayofWeek22.Text = "木"
                .DayofWeek23.Text = "金"
                .DayofWeek24.Text = "土"
                .DayofWeek25.Text = "日"
                .DayofWeek26.Text = "月"
                .DayofWeek27.Text = "火"
                .DayofWeek28.Text = "水"
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.Text = "木"
                End If
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.Text = "金"
                End If
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.Text = "土"
                End If
                '色付け
                .DayofWeek3.ForeColor = Color.Blue
                .DayofWeek10.ForeColor = Color.Blue
                .DayofWeek17.ForeColor = Color.Blue
                .DayofWeek24.ForeColor = Color.Blue
                ' Day 31 turns blue under the same seven-month test that writes its 土 text. In a
                ' 30-day month or February the label stays black with the empty text set at the
                ' top of the routine.
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.ForeColor = Color.Blue
                End If
                .DayofWeek4.ForeColor = Color.Red
                .DayofWeek11.ForeColor = Color.Red
                .DayofWeek18.ForeColor = Color.Red
                .DayofWeek25.ForeColor = Color.Red
            End If

            ' When the 1st is a Friday, day 30 is a Saturday and day 31 a Sunday. Both fall past
            ' day 28, so both colours need the same guards as their texts, while the unguarded
            ' lists stop at 23 and 24.
            If dt.DayOfWeek = DayOfWeek.Friday Then
                .DayofWeek1.Text = "金"
                .DayofWeek2.Text = "土"
                .DayofWeek3.Text = "日"
                .DayofWeek4.Text = "月"
                .DayofWeek5.Text = "火"
                .DayofWeek6.Text = "水"
                .DayofWeek7.Text = "木"
                .DayofWeek8.Text = "金"
                .DayofWeek9.Text = "土"
                .DayofWeek10.Text = "日"
                .DayofWeek11.Text = "月"
                .DayofWeek12.Text = "火"
                .DayofWeek13.Text = "水"
                .DayofWeek14.Text = "木"
                .DayofWeek15.Text = "金"
                .DayofWeek16.Text = "土"
                .DayofWeek17.Text = "日"
                .DayofWeek18.Text = "月"
                .DayofWeek19.Text = "火"
                .DayofWeek20.Text = "水"
                .DayofWeek21.Text = "木"
                .DayofWeek22.Text = "金"
                .DayofWeek23.Text = "土"
                .DayofWeek24.Text = "日"
                .DayofWeek25.Text = "月"
                .DayofWeek26.Text = "火"
                .DayofWeek27.Text = "水"
                .DayofWeek28.Text = "木"
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.Text = "金"
                End If
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.Text = "土"
                End If
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.Text = "日"
                End If
                '色付け
                .DayofWeek2.ForeColor = Color.Blue
                .DayofWeek9.ForeColor = Color.Blue
                .DayofWeek16.ForeColor = Color.Blue
                .DayofWeek23.ForeColor = Color.Blue
                ' Day 30 is blue in any month but February, the same test that writes its 土 text.
                ' In a leap-year February the row ends with day 29, a Friday, which gets no extra
                ' colour.
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.ForeColor = Color.Blue
                End If
                .DayofWeek3.ForeColor = Color.Red
                .DayofWeek10.ForeColor = Color.Red
                .DayofWeek17.ForeColor = Color.Red
                .DayofWeek24.ForeColor = Color.Red
                ' Day 31 is red only in the seven 31-day months. In a 30-day month starting on a
                ' Friday, the row ends with the Saturday on day 30, made blue by the check just
                ' above.
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.ForeColor = Color.Red
                End If
            End If

            ' When the 1st is a Saturday, day 29 (土) and day 30 (日) are both weekend days, so this
            ' block carries two guarded colours. Day 31, a Monday, needs none.
            If dt.DayOfWeek = DayOfWeek.Saturday Then
                .DayofWeek1.Text = "土"
                .DayofWeek2.Text = "日"
                .DayofWeek3.Text = "月"
                .DayofWeek4.Text = "火"
                .DayofWeek5.Text = "水"
                .DayofWeek6.Text = "木"
                .DayofWeek7.Text = "金"
                .DayofWeek8.Text = "土"
                .DayofWeek9.Text = "日"
                .DayofWeek10.Text = "月"
                .DayofWeek11.Text = "火"
                .DayofWeek12.Text = "水"
                .DayofWeek13.Text = "木"
                .DayofWeek14.Text = "金"
                .DayofWeek15.Text = "土"
                .DayofWeek16.Text = "日"
                .DayofWeek17.Text = "月"
                .DayofWeek18.Text = "火"
                .DayofWeek19.Text = "水"
                .DayofWeek20.Text = "木"
                .DayofWeek21.Text = "金"
                .DayofWeek22.Text = "土"
                .DayofWeek23.Text = "日"
                .DayofWeek24.Text = "月"
                .DayofWeek25.Text = "火"
                .DayofWeek26.Text = "水"
                .DayofWeek27.Text = "木"
                .DayofWeek28.Text = "金"
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.Text = "土"
                End If
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.Text = "日"
                End If
                If Month(.DateTimePicker1.Value) = 1 Or Month(.DateTimePicker1.Value) = 3 Or Month(.DateTimePicker1.Value) = 5 Or Month(.DateTimePicker1.Value) = 7 Or Month(.DateTimePicker1.Value) = 8 Or Month(.DateTimePicker1.Value) = 10 Or Month(.DateTimePicker1.Value) = 12 Then
                    .DayofWeek31.Text = "月"
                End If
                '色付け
                .DayofWeek1.ForeColor = Color.Blue
                .DayofWeek8.ForeColor = Color.Blue
                .DayofWeek15.ForeColor = Color.Blue
                .DayofWeek22.ForeColor = Color.Blue
                ' Day 29 is blue in every month except a 28-day February, the same test that
                ' writes its 土 text. Example: a leap-year February starting on a Saturday ends on
                ' a blue day 29.
                If .DateTimePicker1.Value.Month <> 2 Or DateTime.DaysInMonth(.DateTimePicker1.Value.Year, .DateTimePicker1.Value.Month) = 29 Then
                    .DayofWeek29.ForeColor = Color.Blue
                End If
                .DayofWeek2.ForeColor = Color.Red
                .DayofWeek9.ForeColor = Color.Red
                .DayofWeek16.ForeColor = Color.Red
                .DayofWeek23.ForeColor = Color.Red
                ' Day 30 is red unless the month is February. Example: a 30-day month starting on
                ' a Saturday shows day 29 blue and day 30 red, and lbl31 is hidden.
                If .DateTimePicker1.Value.Month <> 2 Then
                    .DayofWeek30.ForeColor = Color.Red
                End If
            End If

            ' From here on only red is set, and always after the weekday blocks. A holiday that
            ' falls on a Saturday therefore turns from blue to red. Moving these checks above the
            ' weekday blocks would let blue win.
            If Year(.DateTimePicker1.Value) = Year(Now) And Month(.DateTimePicker1.Value) = 1 And DateAndTime.Day(.DateTimePicker1.Value) = 1 Then
                ' The test compares the picker's year with the year of Now, so January 1st turns
                ' red only when the selected January lies in the current year. In any other year,
                ' day 1 keeps the colour its weekday block gave it. None of the other date checks
                ' below looks at the year.
                .DayofWeek1.ForeColor = Color.Red
            End If

            ' The second Monday of January always falls on one of days 8 to 14, and exactly one of
            ' those seven days is a Monday. Exactly one label in this run turns red. Example: if
            ' the 1st is a Thursday, the 5th is the first Monday and the 12th the second.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 8)
            ' Each check in this run builds day 8 to 14 of whatever month is selected, which
            ' exists in every month, and only January passes the month test. For other months dt
            ' is still reassigned each time, but no colour changes.
            If Month(.DateTimePicker1.Value) = 1 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek8.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 9)
            If Month(.DateTimePicker1.Value) = 1 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek9.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 10)
            If Month(.DateTimePicker1.Value) = 1 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek10.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 11)
            If Month(.DateTimePicker1.Value) = 1 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek11.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 12)
            If Month(.DateTimePicker1.Value) = 1 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek12.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 13)
            If Month(.DateTimePicker1.Value) = 1 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek13.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 14)
            If Month(.DateTimePicker1.Value) = 1 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek14.ForeColor = Color.Red
            End If

            ' dt is rebuilt here because the January run left it on day 14 of the selected month,
            ' and the February pair below must read day 11.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 11)
            ' DateSerial keeps day 11 in every month, so dt.Day = 11 holds and the test reduces to
            ' the month check. The same holds for the other fixed-day checks below, since each
            ' such day exists in the month it is tested for.
            If Month(.DateTimePicker1.Value) = 2 And dt.Day = 11 Then
                .DayofWeek11.ForeColor = Color.Red
            End If

            ' Reads dt from the 11 February line just above. If that day is a Sunday, the
            ' following Monday, day 12, is marked red as the substitute holiday. Every fixed-day
            ' pair below works the same way, so dt must not be reassigned between the two checks
            ' of a pair.
            If Month(.DateTimePicker1.Value) = 2 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek12.ForeColor = Color.Red
            End If

            ' March's day 21 follows the same pair pattern. Example: if March 1st is a Sunday, the
            ' 21st is a Saturday, blue from its weekday block, and turns red here. The 22nd is
            ' already red as a Sunday, and this pair adds nothing more, because the 21st itself is
            ' not a Sunday.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 21)
            If Month(.DateTimePicker1.Value) = 3 And dt.Day = 21 Then
                .DayofWeek21.ForeColor = Color.Red
            End If

            If Month(.DateTimePicker1.Value) = 3 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek22.ForeColor = Color.Red
            End If

            ' April has 30 days, so both day 29 and day 30 exist. Day 29 is red every April, and
            ' day 30 turns red when the 29th is a Sunday. Example: if April 1st is a Sunday, the
            ' 29th is a Sunday too, since 29 − 1 = 28.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 29)
            If Month(.DateTimePicker1.Value) = 4 And dt.Day = 29 Then
                .DayofWeek29.ForeColor = Color.Red
            End If

            If Month(.DateTimePicker1.Value) = 4 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek30.ForeColor = Color.Red
            End If

            ' Each of the three May days gets its own Sunday check. A Sunday on the 3rd or 4th
            ' reddens a day that is already red. Only a Sunday on the 5th adds a new red day, the
            ' 6th.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 3)
            If Month(.DateTimePicker1.Value) = 5 And dt.Day = 3 Then
                .DayofWeek3.ForeColor = Color.Red
            End If

            If Month(.DateTimePicker1.Value) = 5 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek4.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 4)
            If Month(.DateTimePicker1.Value) = 5 And dt.Day = 4 Then
                .DayofWeek4.ForeColor = Color.Red
            End If

            If Month(.DateTimePicker1.Value) = 5 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek5.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 5)
            If Month(.DateTimePicker1.Value) = 5 And dt.Day = 5 Then
                .DayofWeek5.ForeColor = Color.Red
            End If

            ' Example: if May 1st is a Wednesday, the 3rd is a Friday, the 4th a Saturday and the
            ' 5th a Sunday. The three fixed days end red, the Saturday changing from blue, and
            ' this check adds the 6th, a Monday.
            If Month(.DateTimePicker1.Value) = 5 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek6.ForeColor = Color.Red
            End If

            ' Exactly one of days 17 to 23 is a Monday, so exactly one label in the July run turns
            ' red. The September run below uses the same range.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 17)
            ' Example: if July 1st is a Monday, the Mondays fall on 8, 15, 22 and 29, and the 22nd
            ' is the only day from 17 to 23 that turns red.
            If Month(.DateTimePicker1.Value) = 7 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek17.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 18)
            If Month(.DateTimePicker1.Value) = 7 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek18.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 19)
            If Month(.DateTimePicker1.Value) = 7 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek19.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 20)
            If Month(.DateTimePicker1.Value) = 7 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek20.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 21)
            If Month(.DateTimePicker1.Value) = 7 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek21.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 22)
            If Month(.DateTimePicker1.Value) = 7 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek22.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 23)
            If Month(.DateTimePicker1.Value) = 7 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek23.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 17)
            ' The September run repeats the July run with the month test changed to 9. Each check
            ' rebuilds dt for its own day, so no check depends on where the July run left it.
            If Month(.DateTimePicker1.Value) = 9 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek17.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 18)
            If Month(.DateTimePicker1.Value) = 9 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek18.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 19)
            If Month(.DateTimePicker1.Value) = 9 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek19.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 20)
            If Month(.DateTimePicker1.Value) = 9 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek20.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 21)
            If Month(.DateTimePicker1.Value) = 9 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek21.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 22)
            If Month(.DateTimePicker1.Value) = 9 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek22.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 23)
            If Month(.DateTimePicker1.Value) = 9 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek23.ForeColor = Color.Red
            End If

            ' This day can already be red from the September Monday run above. Setting red again
            ' changes nothing.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 23)
            If Month(.DateTimePicker1.Value) = 9 And dt.Day = 23 Then
                .DayofWeek23.ForeColor = Color.Red
            End If

            ' This Sunday check reads dt as the 23rd built just above. Example: when September
            ' 23rd is a Sunday, the 24th is a Monday, and the Monday run has already reddened the
            ' 17th. This check adds the 24th, so days 17, 23 and 24 are red.
            If Month(.DateTimePicker1.Value) = 9 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek24.ForeColor = Color.Red
            End If

            ' October uses the same 8-to-14 Monday range as January, so exactly one of these
            ' labels turns red.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 8)
            ' Example: if October 1st is a Tuesday, Mondays fall on the 7th and the 14th. Only the
            ' 14th is in the range, so DayofWeek14 turns red.
            If Month(.DateTimePicker1.Value) = 10 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek8.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 9)
            If Month(.DateTimePicker1.Value) = 10 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek9.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 10)
            If Month(.DateTimePicker1.Value) = 10 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek10.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 11)
            If Month(.DateTimePicker1.Value) = 10 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek11.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 12)
            If Month(.DateTimePicker1.Value) = 10 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek12.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 13)
            If Month(.DateTimePicker1.Value) = 10 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek13.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 14)
            If Month(.DateTimePicker1.Value) = 10 And dt.DayOfWeek = DayOfWeek.Monday Then
                .DayofWeek14.ForeColor = Color.Red
            End If

            ' November has two fixed days, 3 and 23. dt is reassigned between them so each Sunday
            ' check reads its own day.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 3)
            If Month(.DateTimePicker1.Value) = 11 And dt.Day = 3 Then
                .DayofWeek3.ForeColor = Color.Red
            End If

            ' Reads dt as November 3rd. A Sunday 3rd makes the 4th red. A Saturday 3rd is made red
            ' by the check above, overriding its blue, and no extra day is added.
            If Month(.DateTimePicker1.Value) = 11 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek4.ForeColor = Color.Red
            End If

            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 23)
            If Month(.DateTimePicker1.Value) = 11 And dt.Day = 23 Then
                .DayofWeek23.ForeColor = Color.Red
            End If

            If Month(.DateTimePicker1.Value) = 11 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek24.ForeColor = Color.Red
            End If

            ' December's pair tests day 23 again, rebuilding dt even though the November pair
            ' already left it on day 23, so this pair does not depend on the blocks above. These
            ' are the last colour writes of the routine, so nothing after them can undo a red.
            dt = DateSerial(Year(.DateTimePicker1.Value), Month(.DateTimePicker1.Value), 23)
            If Month(.DateTimePicker1.Value) = 12 And dt.Day = 23 Then
                .DayofWeek23.ForeColor = Color.Red
            End If

            If Month(.DateTimePicker1.Value) = 12 And dt.DayOfWeek = DayOfWeek.Sunday Then
                .DayofWeek24.ForeColor = Color.Red
            End If

            ' Every label sits on y = 42. x advances by 26 per day, except for 25-pixel steps into
            ' labels 7, 16 and 27. Moving one label means shifting all later ones to keep the
            ' spacing.
            .DayofWeek1.Location = New Point(6, 42)
            .DayofWeek2.Location = New Point(32, 42)
            .DayofWeek3.Location = New Point(58, 42)
            .DayofWeek4.Location = New Point(84, 42)
            .DayofWeek5.Location = New Point(110, 42)
            .DayofWeek6.Location = New Point(136, 42)
            .DayofWeek7.Location = New Point(161, 42)
            .DayofWeek8.Location = New Point(187, 42)
            .DayofWeek9.Location = New Point(213, 42)
            .DayofWeek10.Location = New Point(239, 42)

            ' Day 11's x is ten 26-pixel steps from day 1, less one pixel for the short step into
            ' day 7: 6 + 260 − 1 = 265.
            .DayofWeek11.Location = New Point(265, 42)
            .DayofWeek12.Location = New Point(291, 42)
            .DayofWeek13.Location = New Point(317, 42)
            .DayofWeek14.Location = New Point(343, 42)
            .DayofWeek15.Location = New Point(369, 42)
            .DayofWeek16.Location = New Point(394, 42)
            .DayofWeek17.Location = New Point(420, 42)
            .DayofWeek18.Location = New Point(446, 42)
            .DayofWeek19.Location = New Point(472, 42)
            .DayofWeek20.Location = New Point(498, 42)

            ' Day 21's x counts twenty steps, two of them short, into days 7 and 16: 6 + 520 − 2 =
            ' 524.
            .DayofWeek21.Location = New Point(524, 42)
            .DayofWeek22.Location = New Point(550, 42)
            .DayofWeek23.Location = New Point(576, 42)
            .DayofWeek24.Location = New Point(602, 42)
            .DayofWeek25.Location = New Point(628, 42)
            .DayofWeek26.Location = New Point(654, 42)
            .DayofWeek27.Location = New Point(679, 42)
            .DayofWeek28.Location = New Point(705, 42)
            .DayofWeek29.Location = New Point(731, 42)
            .DayofWeek30.Location = New Point(757, 42)

            ' Day 31's x counts thirty steps with all three short ones: 6 + 780 − 3 = 783.
            ' Positions are set on every call whatever the month, so this label is placed even
            ' when its day does not exist and its text is empty.
            .DayofWeek31.Location = New Point(783, 42)

        End With
    End Sub

End Module
