' Shows a month as a 6-by-7 grid of day labels and lets the user move between months and years.
' When a day is clicked, it writes the chosen date to other open forms and, for some fields, to
' the .mdb database through the Jet OLE DB provider. Calendar_Load builds the labels once and
' draws the current month. The arrow labels and the two combo boxes change the shared currentYear,
' currentMonth and currentDay fields, then call UpdateCalendar to redraw. A day click turns the
' date into a string such as H27.05.03 and fills the field that matches the registration form's
' tab and focused control. It also sets a cell in the expense grid if that form is visible, then
' closes the dialog.
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Data
Public Class CalendarDialog
    ''' <summary>
    ''' Index into lblDays of the cell that has the border; UpdateCalendar sets it and lblDays_Click
    ''' moves it.
    ''' </summary>
    Dim curPosCalendar As Integer

    ''' <summary>
    ''' The date the grid is drawn around; every navigation handler first builds a Date from these
    ''' three, so together they must always form a real date.
    ''' </summary>
    Dim currentYear As Integer
    Dim currentMonth As Integer
    Dim currentDay As Integer

    ''' <summary>
    ''' Day cells in row-major order, seven per week starting on Sunday; only indexes 0 to 41 are
    ''' created and used.
    ''' </summary>
    Dim lblDays(42) As Label

    ''' <summary>
    ''' Builds the controls before drawing, because UpdateCalendar writes into every lblDays element
    ''' and would fail on empty slots.
    ''' </summary>
    Private Sub Calendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'カレンダコントロールを追加
        Call AddCalendarControls()

        'カレンダーを表示
        currentYear = Date.Now.Year
        ' Starting on today's date means today's cell is the first one to get the border.
        currentMonth = Date.Now.Month
        currentDay = Date.Now.Day

        Call UpdateCalendar()

    End Sub

    ''' <summary>
    ''' Creates the weekday header row and 42 day labels once, on a 30 by 20 pixel grid with its
    ''' left edge at 20, the header at 30 and the day rows from 50 down. It also wires the arrow
    ''' labels, so calling it twice would attach their handlers twice.
    ''' </summary>
    Private Sub AddCalendarControls()

        Const x As Integer = 20
        Const y As Integer = 10
        Const controlWidth As Integer = 30
        Const controlHeight As Integer = 20
        Const dayLblWidth As Integer = 100

        Dim ft1 As Font = New Font("MS UI Gothic", 9)
        Dim ft2 As Font = New Font("MS UI Gothic", 12)

        Dim ft3 As Font = New Font("Arial", 8)
        Dim ft4 As Font = New Font("Arial", 12)


        Dim FtClr1 As Color = Color.SteelBlue

        Dim BkClr1 As Color = Color.Gainsboro
        Dim BkClr2 As Color = Color.MistyRose
        Dim BkClr3 As Color = Color.Lavender

        '各コントロールの位置計算変数
        Dim X1 As Integer
        Dim Y1 As Integer

        Dim i As Integer


        lblPrevMonth.Cursor = Cursors.PanWest
        AddHandler lblPrevMonth.Click, AddressOf lblPrevMonth_Click

        lblNextMonth.Cursor = Cursors.PanEast
        AddHandler lblNextMonth.Click, AddressOf lblNextMonth_Click


        Dim strDay() As String = {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
        Dim lblWeek(7) As Label

        '******************
        '*    曜日を表示
        '******************
        For i = 0 To 6
            lblWeek(i) = New Label
            With lblWeek(i)
                .Text = strDay(i)
                .Font = ft3
                .ForeColor = FtClr1
                .Width = controlWidth
                .Height = controlHeight
                .TextAlign = ContentAlignment.MiddleCenter
                .Location = New Point(x + controlWidth * i, y + controlHeight)
            End With
            Me.Controls.Add(lblWeek(i))

        Next i

        '******************
        '*    各ＩＤをコントロール
        '******************
        For i = 0 To 41

            lblDays(i) = New Label
            With lblDays(i)
                .Font = ft4
                .ForeColor = FtClr1
                .Width = controlWidth
                .Height = controlHeight
                ' Column is i Mod 7 and row is i \ 7, so i = 9 lands in column 2, row 1: X =
                ' 30*2+20 = 80, Y = 20*1+10+40 = 70.
                X1 = controlWidth * ((i Mod 7)) + x
                Y1 = controlHeight * ((i \ 7)) + y + controlHeight * 2
                .Location = New Point(X1, Y1)
                .BackColor = BkClr1
                ' The Sunday and Saturday columns get their own shades; lblDays_MouseLeave
                ' recomputes these same colors from Tag.
                If i Mod 7 = 0 Then .BackColor = BkClr2
                If i Mod 7 = 6 Then .BackColor = BkClr3
                ' Tag keeps the cell index as text; lblDays_Click reads it back into
                ' curPosCalendar, and MouseLeave uses it to pick the column color.
                .Tag = i.ToString
                .Cursor = Cursors.Hand

            End With
            Me.Controls.Add(lblDays(i))
            AddHandler lblDays(i).Click, AddressOf lblDays_Click
            AddHandler lblDays(i).MouseEnter, AddressOf lblDays_MouseEnter
            AddHandler lblDays(i).MouseLeave, AddressOf lblDays_MouseLeave

        Next i

    End Sub

    ''' <summary>
    ''' Fills cells from the month's first weekday onward and hides the rest; DayOfWeek counts
    ''' Sunday as 0, matching column 0 of the grid.
    ''' </summary>
    Private Sub UpdateCalendar()

        Dim toDay As Date = Date.Today
        Dim MonthFirstDay As Date = New Date(currentYear, currentMonth, 1)
        Dim weekDay As Integer = MonthFirstDay.DayOfWeek
        Dim monthMaxDay As Integer = Date.DaysInMonth(currentYear, currentMonth)
        Dim Day As Integer

        Dim lblFixedBkColor As Color = Color.Tomato
        Dim BkClr1 As Color = Color.SteelBlue
        Dim BkClr2 As Color = Color.Gainsboro
        Day = 0

        ' Setting the combo text can select a matching item and raise the SelectedIndexChanged
        ' handlers below, which rebuild the same date and redraw.
        cbo年.Text = currentYear.ToString()
        cbo月.Text = currentMonth.ToString()
        '******************
        '*    日付を表示
        '******************
        For i As Integer = 0 To 41
            With lblDays(i)

                ' Day holds the last number written, so once it reaches monthMaxDay no later cell
                ' qualifies. May 2015 starts on a Friday (weekDay 5, 31 days), so cells 5 to 35
                ' show 1 to 31, and cells 0 to 4 and 36 to 41 are hidden.
                If i >= weekDay And Day < monthMaxDay Then
                    Day = i - weekDay + 1
                    .Text = Day.ToString
                    .TextAlign = ContentAlignment.MiddleCenter
                    .ForeColor = BkClr1

                    ' Each shown cell first gets the normal color, so a cell reused from a
                    ' previous month loses any highlight before today or a fixed date colors it
                    ' again.
                    If Day = toDay.Day And currentYear = toDay.Year And currentMonth = toDay.Month Then
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 1 And currentYear = cbo年.Text And currentMonth = 1 Then '元日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 14 And currentYear = cbo年.Text And currentMonth = 1 Then '成人の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 11 And currentYear = cbo年.Text And currentMonth = 2 Then '建国記念日
                        .ForeColor = lblFixedBkColor
                    End If
                    ' This check and the one for November 24 compare with today's year, so they
                    ' color the date only while the current year is shown; the others compare with
                    ' the year combo.
                    If Day = 20 And currentYear = toDay.Year And currentMonth = 3 Then '春分の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 29 And currentYear = cbo年.Text And currentMonth = 4 Then '昭和の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 3 And currentYear = cbo年.Text And currentMonth = 5 Then '憲法記念日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 4 And currentYear = cbo年.Text And currentMonth = 5 Then 'みどりの日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 5 And currentYear = cbo年.Text And currentMonth = 5 Then 'こどもの日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 21 And currentYear = cbo年.Text And currentMonth = 7 Then '海の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 15 And currentYear = cbo年.Text And currentMonth = 9 Then '敬老の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 23 And currentYear = cbo年.Text And currentMonth = 9 Then '秋分の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 13 And currentYear = cbo年.Text And currentMonth = 10 Then '体育の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 3 And currentYear = cbo年.Text And currentMonth = 11 Then '文化の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 24 And currentYear = toDay.Year And currentMonth = 11 Then '勤労感謝の日
                        .ForeColor = lblFixedBkColor
                    End If
                    If Day = 23 And currentYear = cbo年.Text And currentMonth = 12 Then '天皇誕生日
                        .ForeColor = lblFixedBkColor
                    End If
                    ' Clears any border left from a previous draw; the current day's cell gets its
                    ' border after the loop.
                    .BorderStyle = BorderStyle.None
                    .Visible = True

                Else
                    .Visible = False
                End If

            End With

        Next i

        ' Index of the current day's cell. For May 3, 2015 it is 3 + 5 - 1 = 7; the largest
        ' possible value is 31 + 6 - 1 = 36, still inside the 42 cells.
        curPosCalendar = currentDay + weekDay - 1

        lblDays(curPosCalendar).BorderStyle = BorderStyle.FixedSingle


    End Sub
    ''' <summary>
    ''' AddMonths keeps the day when it fits and otherwise uses the last day of the target month, so
    ''' March 31 becomes February 28 or 29 and currentDay changes with it.
    ''' </summary>
    Private Sub lblPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim d As Date = New Date(currentYear, currentMonth, currentDay)
        d = d.AddMonths(-1)
        currentYear = d.Year
        currentMonth = d.Month
        currentDay = d.Day
        Call UpdateCalendar()

    End Sub

    ''' <summary>
    ''' Works like the previous-month handler, going forward; January 31, 2015 becomes February 28,
    ''' 2015.
    ''' </summary>
    Private Sub lblNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim d As Date = New Date(currentYear, currentMonth, currentDay)
        d = d.AddMonths(1)
        currentYear = d.Year
        currentMonth = d.Month
        currentDay = d.Day
        Call UpdateCalendar()

    End Sub
    ''' <summary>
    ''' Moves the border, builds the date strings, writes the date to whichever targets the
    ''' registration and expense forms call for, then removes the day labels and closes.
    ''' </summary>
    Private Sub lblDays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Only visible cells can be clicked, so the label text is always a day number of the shown
        ' month.
        currentDay = CInt(CType(sender, Label).Text)

        lblDays(curPosCalendar).BorderStyle = BorderStyle.None

        CType(sender, Label).BorderStyle = BorderStyle.FixedSingle

        ' Tag is text; the assignment converts it to the Integer index.
        curPosCalendar = CType(sender, Label).Tag

        Dim accessConnection As OleDbConnection
        Dim accessAdapter As OleDbDataAdapter
        Dim accessDataTable As DataTable
        Dim H_date As String
        Dim seireki_date As String
        Dim enddate As String

        ' The four-digit year string is converted back to a number and 1988 is subtracted, so May
        ' 3, 2015 gives H27.05.03.
        H_date = "H" & (CStr(currentYear.ToString("0000") - 1988)) & "." & CStr(currentMonth.ToString("00")) & "." & CStr(currentDay.ToString("00"))
        '日付計算式　西暦→和暦
        seireki_date = "" & CStr(currentYear.ToString("0000")) & "." & CStr(currentMonth.ToString("00")) & "." & CStr(currentDay.ToString("00"))
        ' Takes the first day of the month six months later and subtracts one day. May 3, 2015
        ' gives October 31, 2015; for November, DateSerial rolls month 17 into May of the next
        ' year, giving April 30.
        enddate = DateAdd("d", -1, DateSerial(Year(CDate(seireki_date)), Month(CDate(seireki_date)) + 6, 1))

        ' Loads the stored 共通項目 rows for the number in txt整理番号; on tab 1 the row count decides
        ' between inserting and updating. Val gives 0 when the box holds no leading number.
        accessConnection = New OleDbConnection("Provider=" + "Microsoft.Jet.OLEDB.4.0" + ";Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        accessAdapter = New OleDbDataAdapter("SELECT * FROM 共通項目 " _
                                             & " WHERE 整理番号 =" + CStr(Val(利用者登録.txt整理番号.Text)), accessConnection)

        accessDataTable = New DataTable()
        accessAdapter.Fill(accessDataTable)

        Dim dr As 介護給付費請求業務_H27FYTrialDataSet.共通項目Row
        ' Fields are filled only while the registration form is shown. Tab 0 sets both start and
        ' end, tab 1 depends on the box and the visible panel, and tab 4 saves at once.
        If 利用者登録.Visible Then
            ' The end-date text is cut into characters 1-4, 6-7 and the last two, which expects a
            ' year-first form such as 2015/10/31, written as H27.10.31.
            If 利用者登録.TabControl1.SelectedIndex = 0 Then
                利用者登録.txt認定有効期間開始.Text = H_date
                利用者登録.txt認定有効期間終了.Text = "H" & (CStr((Strings.Left(enddate, 4) - 1988))) & "." & (CStr(Mid(enddate, 6, 2))) & "." & (CStr(Strings.Right(enddate, 2)))
            End If

            ' On tab 1 the admission date and the stop date take the day they were opened from; the
            ' panel's other date (discharge, start) takes it otherwise.
            If 利用者登録.TabControl1.SelectedIndex = 1 AndAlso (利用者登録.ActiveControl Is 利用者登録.txt入所日 OrElse 利用者登録.ActiveControl Is 利用者登録.txt受給中止日) Then
                利用者登録.ActiveControl.Text = H_date
            ElseIf 利用者登録.TabControl1.SelectedIndex = 1 Then
                ' If both panels are visible, both blocks run.
                If 利用者登録.pnl入所期間.Visible = True Then
                    利用者登録.txt退所日.Text = H_date
                    ' A new typed row carrying only the number and this date is added to the
                    ' form's dataset and saved through its TableAdapter.
                    If accessDataTable.Rows.Count = 0 Then 'データがない場合は行を追加
                        dr = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.共通項目.New共通項目Row
                        Try
                            dr.整理番号 = Val(利用者登録.txt整理番号.Text)
                            dr.退所年月日 = 利用者登録.txt退所日.Text
                            利用者登録.介護給付費請求業務_H27FYTrialDataSet.共通項目.Add共通項目Row(dr)
                            '明細データに更新
                            利用者登録.共通項目TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.共通項目)
                        Catch ex As Exception
                            ' A failed insert stops the handler here, so the dialog stays open and
                            ' no later target is written.
                            MsgBox(ex.Message, , Me.Text)
                            Exit Sub
                        End Try
                    Else
                        ' An existing row is updated with a parameterized command; OleDb binds ?
                        ' placeholders by position.
                        Using acConnection As New OleDbConnection("Provider=" + "Microsoft.Jet.OLEDB.4.0" + ";Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Try

                                Dim acCommand As OleDbCommand = acConnection.CreateCommand()

                                If acConnection.State = ConnectionState.Closed Then
                                    acConnection.Open()
                                End If

                                acCommand.CommandText = "UPDATE 共通項目 SET 退所年月日 = ? WHERE 整理番号=" & CStr(Val(利用者登録.txt整理番号.Text))
                                acCommand.Parameters.AddWithValue("?", 利用者登録.txt退所日.Text)
                                acCommand.ExecuteNonQuery()
                            Catch ex As Exception
                                ' A failed update is only reported; the handler goes on and still
                                ' closes the dialog.
                                MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                            End Try
                        End Using

                    End If
                End If
                ' Same insert-or-update choice as above, for the start date of the other panel.
                If 利用者登録.pnl受給期間.Visible = True Then
                    利用者登録.txt受給開始日.Text = H_date
                    If accessDataTable.Rows.Count = 0 Then 'データがない場合は行を追加
                        dr = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.共通項目.New共通項目Row
                        Try
                            dr.整理番号 = Val(利用者登録.txt整理番号.Text)
                            dr.受給開始日 = 利用者登録.txt受給開始日.Text
                            利用者登録.介護給付費請求業務_H27FYTrialDataSet.共通項目.Add共通項目Row(dr)
                            '明細データに更新
                            利用者登録.共通項目TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.共通項目)
                        Catch ex As Exception
                            MsgBox(ex.Message, , Me.Text)
                            Exit Sub
                        End Try
                    Else
                        Using acConnection As New OleDbConnection("Provider=" + "Microsoft.Jet.OLEDB.4.0" + ";Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Try

                                Dim acCommand As OleDbCommand = acConnection.CreateCommand()

                                If acConnection.State = ConnectionState.Closed Then
                                    acConnection.Open()
                                End If
                                acCommand.CommandText = "UPDATE 共通項目 SET 受給開始日 = ? WHERE 整理番号=" & CStr(Val(利用者登録.txt整理番号.Text))
                                acCommand.Parameters.AddWithValue("?", 利用者登録.txt受給開始日.Text)
                                acCommand.ExecuteNonQuery()
                            Catch ex As Exception
                                MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                            End Try
                        End Using

                    End If
                End If

            End If
            ' Tab 4 writes the date into the bound box and saves the whole 共通項目 table, without the
            ' insert-or-update query used on tab 1.
            If 利用者登録.TabControl1.SelectedIndex = 4 Then
                利用者登録.居宅サービス計画作成依頼届出月日.Text = H_date
                ' Under .NET, EndEdit first writes every bound box into the row; Mono's does not, and
                ' would put the row's old values back into the boxes not yet left.
                For Each b As Binding In 利用者登録.BindingContext(利用者登録.共通項目BindingSource).Bindings : b.WriteValue() : Next
                利用者登録.共通項目BindingSource.EndEdit()
                利用者登録.共通項目TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.共通項目)

            End If

        End If

        ' Looked up by name among open forms and held as Object, so its members are resolved at
        ' run time; if the form is absent or hidden, nothing is written.
        Dim 自費支出記録 As Object = My.Application.OpenForms("自費支出記録")
        If 自費支出記録 IsNot Nothing AndAlso 自費支出記録.Visible Then
            Dim RowIndex As Integer
            ' The date goes into the second column of whichever grid row is current.
            RowIndex = 自費支出記録.自費支出記録DataGridView.CurrentRow.Index
            自費支出記録.自費支出記録DataGridView.Rows(RowIndex).Cells(1).Value = H_date

        End If
        Dim i As Integer

        ' Takes the 42 day labels off the form before closing it.
        For i = 0 To 41
            Me.Controls().Remove(lblDays(i))
        Next

        Me.Close()

    End Sub

    ''' <summary>
    ''' Hovering turns the cell white; MouseLeave restores the column colors.
    ''' </summary>
    Private Sub lblDays_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim lbdMouse As Label = CType(sender, Label)
        lbdMouse.BackColor = Color.White

    End Sub
    ''' <summary>
    ''' Restores every cell, not just the one left, by recomputing each column color from Tag Mod 7
    ''' as AddCalendarControls set it.
    ''' </summary>
    Private Sub lblDays_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim BkClr1 As Color = Color.Gainsboro
        Dim BkClr2 As Color = Color.MistyRose
        Dim BkClr3 As Color = Color.Lavender

        For i As Integer = 0 To 41

            Dim lblFixedLeave As Label = lblDays(i)
            Select Case CType(lblFixedLeave.Tag, Integer) Mod 7
                Case 0
                    lblFixedLeave.BackColor = BkClr2
                Case 6
                    lblFixedLeave.BackColor = BkClr3
                Case Else
                    lblFixedLeave.BackColor = BkClr1
            End Select

        Next

    End Sub
    ''' <summary>
    ''' Changes the cursor of the whole form, not of the button.
    ''' </summary>
    Private Sub Cancel_Button_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub OK_Button_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Cursor = Cursors.Hand

    End Sub

    ''' <summary>
    ''' Closes without writing the date anywhere.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    Private Sub cbo月_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo月.SelectedIndexChanged
        Dim d As Date = New Date(currentYear, currentMonth, currentDay)
        ' DateSerial rolls an overlong day into the next month, so the day is first limited to the
        ' last day of the chosen month. With currentDay 31, choosing 2 in 2015 gives 2015.02.28.
        d = DateSerial(cbo年.Text, cbo月.Text, Math.Min(currentDay, Date.DaysInMonth(CInt(cbo年.Text), CInt(cbo月.Text))))
        currentYear = d.Year
        currentMonth = d.Month
        currentDay = d.Day
        Call UpdateCalendar()

    End Sub

    ''' <summary>
    ''' DateSerial gets the stored day unchanged, so a day missing from the new year rolls forward:
    ''' February 29, 2016 with 2015 chosen becomes March 1, 2015.
    ''' </summary>
    Private Sub cbo年_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo年.SelectedIndexChanged

        Dim d As Date = New Date(currentYear, currentMonth, currentDay)
        d = DateSerial(cbo年.Text, currentMonth, currentDay)

        currentYear = d.Year
        currentMonth = d.Month
        currentDay = d.Day
        Call UpdateCalendar()
    End Sub
End Class
