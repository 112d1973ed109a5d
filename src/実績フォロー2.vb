' Keeps a form's 31 daily plan labels (lbl計) and actual labels (lbl実) in step with the user's
' entry. Two subs copy a NumericUpDown value into the slot for the picked day, two blank that
' slot, and one reloads all 31 pairs from an Access table. The four per-day subs read and write
' only controls and never touch the database. 計画実績表示 overwrites every slot from the stored row, so
' it replaces whatever the other subs put on screen. All shared state lives in the controls of
' 提供サービス_実績フォロー.
Imports System.Data.SqlClient

''' <summary>
''' The first four subs share one rule. The picker's day of month (1 to 31) selects exactly one slot
''' among the lbl計 and lbl実 labels, and only that slot changes. The picker's month, year and time
''' are ignored, so 5 March and 5 April both land in slot 5. Every other slot keeps whatever text it
''' already had.
''' </summary>
Module 実績フォロー2

    ''' <summary>
    ''' Copies NumericUpDown計画.Value into the lbl計 label whose number equals the picker's day, so
    ''' day 14 with a value of 3 sets lbl計14 to "3". Value is a Decimal, so Text receives its string
    ''' form through implicit conversion. The result stays on screen only, because nothing here
    ''' writes to the table that 計画実績表示 reads.
    ''' </summary>
    Public Sub 計画入力()

        ' All 31 tests run on every call, but Day holds a single value, so at most one assignment
        ' happens. The blocks are independent Ifs rather than ElseIf, so their order does not
        ' change the result.
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 1 Then
            提供サービス_実績フォロー.lbl計1.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 2 Then
            提供サービス_実績フォロー.lbl計2.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 3 Then
            提供サービス_実績フォロー.lbl計3.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 4 Then
            提供サービス_実績フォロー.lbl計4.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 5 Then
            提供サービス_実績フォロー.lbl計5.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 6 Then
            提供サービス_実績フォロー.lbl計6.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 7 Then
            提供サービス_実績フォロー.lbl計7.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 8 Then
            提供サービス_実績フォロー.lbl計8.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 9 Then
            提供サービス_実績フォロー.lbl計9.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 10 Then
            提供サービス_実績フォロー.lbl計10.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 11 Then
            提供サービス_実績フォロー.lbl計11.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 12 Then
            提供サービス_実績フォロー.lbl計12.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 13 Then
            提供サービス_実績フォロー.lbl計13.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 14 Then
            提供サービス_実績フォロー.lbl計14.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 15 Then
            提供サービス_実績フォロー.lbl計15.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 16 Then
            提供サービス_実績フォロー.lbl計16.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 17 Then
            提供サービス_実績フォロー.lbl計17.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 18 Then
            提供サービス_実績フォロー.lbl計18.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 19 Then
            提供サービス_実績フォロー.lbl計19.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 20 Then
            提供サービス_実績フォロー.lbl計20.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 21 Then
            提供サービス_実績フォロー.lbl計21.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 22 Then
            提供サービス_実績フォロー.lbl計22.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 23 Then
            提供サービス_実績フォロー.lbl計23.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 24 Then
            提供サービス_実績フォロー.lbl計24.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 25 Then
            提供サービス_実績フォロー.lbl計25.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 26 Then
            提供サービス_実績フォロー.lbl計26.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 27 Then
            提供サービス_実績フォロー.lbl計27.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 28 Then
            提供サービス_実績フォロー.lbl計28.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        ' Slots 29 to 31 are reachable only when the picked month has those days, because Value is
        ' always a real date. In a 28-day February, lbl計29 to lbl計31 can never be set by this sub.
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 29 Then
            提供サービス_実績フォロー.lbl計29.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 30 Then
            提供サービス_実績フォロー.lbl計30.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 31 Then
            提供サービス_実績フォロー.lbl計31.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If


    End Sub
    ''' <summary>
    ''' Does the same for the actual row, sending NumericUpDown実績.Value to the lbl実 label for the
    ''' picker's day. Day 3 with a value of 2 sets lbl実3 to "2", and every lbl計 label is left
    ''' untouched.
    ''' </summary>
    Public Sub 実績入力()

        ' Nothing in these bodies changes the picker, so reading Day again in each test sees the
        ' same day every time.
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 1 Then
            提供サービス_実績フォロー.lbl実1.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 2 Then
            提供サービス_実績フォロー.lbl実2.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 3 Then
            提供サービス_実績フォロー.lbl実3.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 4 Then
            提供サービス_実績フォロー.lbl実4.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 5 Then
            提供サービス_実績フォロー.lbl実5.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 6 Then
            提供サービス_実績フォロー.lbl実6.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 7 Then
            提供サービス_実績フォロー.lbl実7.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 8 Then
            提供サービス_実績フォロー.lbl実8.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 9 Then
            提供サービス_実績フォロー.lbl実9.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 10 Then
            提供サービス_実績フォロー.lbl実10.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 11 Then
            提供サービス_実績フォロー.lbl実11.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 12 Then
            提供サービス_実績フォロー.lbl実12.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 13 Then
            提供サービス_実績フォロー.lbl実13.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 14 Then
            提供サービス_実績フォロー.lbl実14.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 15 Then
            提供サービス_実績フォロー.lbl実15.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 16 Then
            提供サービス_実績フォロー.lbl実16.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 17 Then
            提供サービス_実績フォロー.lbl実17.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 18 Then
            提供サービス_実績フォロー.lbl実18.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 19 Then
            提供サービス_実績フォロー.lbl実19.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 20 Then
            提供サービス_実績フォロー.lbl実20.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 21 Then
            提供サービス_実績フォロー.lbl実21.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 22 Then
            提供サービス_実績フォロー.lbl実22.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 23 Then
            提供サービス_実績フォロー.lbl実23.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 24 Then
            提供サービス_実績フォロー.lbl実24.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 25 Then
            提供サービス_実績フォロー.lbl実25.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 26 Then
            提供サービス_実績フォロー.lbl実26.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 27 Then
            提供サービス_実績フォロー.lbl実27.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 28 Then
            提供サービス_実績フォロー.lbl実28.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 29 Then
            提供サービス_実績フォロー.lbl実29.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 30 Then
            提供サービス_実績フォロー.lbl実30.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
        ' lbl実31 is written only when the picked month has 31 days, because in a 30-day month Day
        ' never reaches 31.
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 31 Then
            提供サービス_実績フォロー.lbl実31.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
    End Sub

    ''' <summary>
    ''' Clears the plan label for the picker's day to an empty string. That is the same text 計画実績表示
    ''' shows for a stored 0 or a missing row, so a cleared slot and a zero slot look identical on
    ''' screen.
    ''' </summary>
    Public Sub 計画削除()
        ' The slot is blanked with "" rather than "0". Code that later passes this label's text to
        ' Val therefore gets 0.
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 1 Then
            提供サービス_実績フォロー.lbl計1.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 2 Then
            提供サービス_実績フォロー.lbl計2.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 3 Then
            提供サービス_実績フォロー.lbl計3.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 4 Then
            提供サービス_実績フォロー.lbl計4.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 5 Then
            提供サービス_実績フォロー.lbl計5.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 6 Then
            提供サービス_実績フォロー.lbl計6.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 7 Then
            提供サービス_実績フォロー.lbl計7.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 8 Then
            提供サービス_実績フォロー.lbl計8.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 9 Then
            提供サービス_実績フォロー.lbl計9.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 10 Then
            提供サービス_実績フォロー.lbl計10.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 11 Then
            提供サービス_実績フォロー.lbl計11.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 12 Then
            提供サービス_実績フォロー.lbl計12.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 13 Then
            提供サービス_実績フォロー.lbl計13.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 14 Then
            提供サービス_実績フォロー.lbl計14.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 15 Then
            提供サービス_実績フォロー.lbl計15.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 16 Then
            提供サービス_実績フォロー.lbl計16.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 17 Then
            提供サービス_実績フォロー.lbl計17.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 18 Then
            提供サービス_実績フォロー.lbl計18.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 19 Then
            提供サービス_実績フォロー.lbl計19.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 20 Then
            提供サービス_実績フォロー.lbl計20.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 21 Then
            提供サービス_実績フォロー.lbl計21.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 22 Then
            提供サービス_実績フォロー.lbl計22.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 23 Then
            提供サービス_実績フォロー.lbl計23.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 24 Then
            提供サービス_実績フォロー.lbl計24.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 25 Then
            提供サービス_実績フォロー.lbl計25.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 26 Then
            提供サービス_実績フォロー.lbl計26.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 27 Then
            提供サービス_実績フォロー.lbl計27.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 28 Then
            提供サービス_実績フォロー.lbl計28.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 29 Then
            提供サービス_実績フォロー.lbl計29.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 30 Then
            提供サービス_実績フォロー.lbl計30.Text = ""
        End If
        ' Clearing a slot that is already blank just assigns "" again, so repeated calls leave the
        ' same result.
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 31 Then
            提供サービス_実績フォロー.lbl計31.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clears only the actual label for the picker's day, so deleting the actual for day 9 leaves
    ''' lbl計9 and every other slot as they were.
    ''' </summary>
    Public Sub 実績削除()
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 1 Then
            提供サービス_実績フォロー.lbl実1.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 2 Then
            提供サービス_実績フォロー.lbl実2.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 3 Then
            提供サービス_実績フォロー.lbl実3.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 4 Then
            提供サービス_実績フォロー.lbl実4.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 5 Then
            提供サービス_実績フォロー.lbl実5.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 6 Then
            提供サービス_実績フォロー.lbl実6.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 7 Then
            提供サービス_実績フォロー.lbl実7.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 8 Then
            提供サービス_実績フォロー.lbl実8.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 9 Then
            提供サービス_実績フォロー.lbl実9.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 10 Then
            提供サービス_実績フォロー.lbl実10.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 11 Then
            提供サービス_実績フォロー.lbl実11.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 12 Then
            提供サービス_実績フォロー.lbl実12.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 13 Then
            提供サービス_実績フォロー.lbl実13.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 14 Then
            提供サービス_実績フォロー.lbl実14.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 15 Then
            提供サービス_実績フォロー.lbl実15.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 16 Then
            提供サービス_実績フォロー.lbl実16.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 17 Then
            提供サービス_実績フォロー.lbl実17.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 18 Then
            提供サービス_実績フォロー.lbl実18.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 19 Then
            提供サービス_実績フォロー.lbl実19.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 20 Then
            提供サービス_実績フォロー.lbl実20.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 21 Then
            提供サービス_実績フォロー.lbl実21.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 22 Then
            提供サービス_実績フォロー.lbl実22.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 23 Then
            提供サービス_実績フォロー.lbl実23.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 24 Then
            提供サービス_実績フォロー.lbl実24.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 25 Then
            提供サービス_実績フォロー.lbl実25.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 26 Then
            提供サービス_実績フォロー.lbl実26.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 27 Then
            提供サービス_実績フォロー.lbl実27.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 28 Then
            提供サービス_実績フォロー.lbl実28.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 29 Then
            提供サービス_実績フォロー.lbl実29.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 30 Then
            提供サービス_実績フォロー.lbl実30.Text = ""
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 31 Then
            提供サービス_実績フォロー.lbl実31.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Shows in the lbl計 and lbl実 slots the counts saved for the month, service code and 整理番号 on
    ''' the screen. The saves write a blank slot as 0, so 0 and nothing saved both show blank.
    ''' </summary>
    Public Sub 計画実績表示()
        ' Everything below reaches the form's controls through this With block. Every label write
        ' in the loop lands on 提供サービス_実績フォロー.
        With 提供サービス_実績フォロー
            ' Packs the 31 plan labels into an array in day order so that index 日 - 1 holds day 日.
            ' Swapping two entries here would show one day's count under another day.
            Dim 計() As Label = {.lbl計1, .lbl計2, .lbl計3, .lbl計4, .lbl計5, .lbl計6, .lbl計7, .lbl計8, .lbl計9, .lbl計10, .lbl計11, .lbl計12, .lbl計13, .lbl計14, .lbl計15, .lbl計16, .lbl計17, .lbl計18, .lbl計19, .lbl計20, .lbl計21, .lbl計22, .lbl計23, .lbl計24, .lbl計25, .lbl計26, .lbl計27, .lbl計28, .lbl計29, .lbl計30, .lbl計31}
            ' Built in the same order as 計, so both arrays share one index rule: index 0 is day 1
            ' and index 30 is day 31.
            Dim 実() As Label = {.lbl実1, .lbl実2, .lbl実3, .lbl実4, .lbl実5, .lbl実6, .lbl実7, .lbl実8, .lbl実9, .lbl実10, .lbl実11, .lbl実12, .lbl実13, .lbl実14, .lbl実15, .lbl実16, .lbl実17, .lbl実18, .lbl実19, .lbl実20, .lbl実21, .lbl実22, .lbl実23, .lbl実24, .lbl実25, .lbl実26, .lbl実27, .lbl実28, .lbl実29, .lbl実30, .lbl実31}
            ' Uses the Jet 4.0 OLE DB provider on a fixed file path. If that file is absent, Fill
            ' throws, and nothing in this sub catches the exception, so it reaches the caller.
            Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            ' OleDb binds ? placeholders by position, not by name. The three AddWithValue calls
            ' below must stay in the order 実施年月, サービスコード, 整理番号, and the @ names act only as
            ' labels.
            Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月 = ? AND サービスコード = ? AND 整理番号 = ?", cn)
            ' The combo box text is passed as a string, so the month is matched exactly as typed
            ' or selected.
            da.SelectCommand.Parameters.AddWithValue("@実施年月", .cbo実施年月.Text)
            da.SelectCommand.Parameters.AddWithValue("@サービスコード", .cboサービスコード.Text)
            ' Val reads leading digits and stops at the first character it cannot use. "105" and
            ' "105a" both give 105, and an empty box gives 0, so the parameter carries a Double
            ' rather than text.
            da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(.txt整理番号.Text))
            Dim dt As New DataTable
            ' Fill opens the closed connection, runs the query and closes it again. When no record
            ' matches, dt ends up with zero rows.
            da.Fill(dt)
            ' Every slot is blanked before any value is written. If no row matches, all 31 pairs
            ' end up blank instead of keeping the previous record's numbers.
            For 日 As Integer = 1 To 31
                計(日 - 1).Text = ""
                実(日 - 1).Text = ""
                ' Only the first row is read, so if several rows share the same three keys, the
                ' others have no effect on the display.
                If dt.Rows.Count > 0 Then
                    ' The column name is built from the day, so 日 = 12 reads column 計12. A DBNull
                    ' becomes an empty string and Val of that is 0, so nulls stay blank. A stored
                    ' "4" shows as 4, and a stored 0 stays blank.
                    If Val(dt.Rows(0)("計" & 日).ToString) <> 0 Then 計(日 - 1).Text = dt.Rows(0)("計" & 日).ToString
                    ' Applies the same test to column 実 & 日. A nonzero stored value such as 2
                    ' appears as its own text, whatever the plan column holds for that day.
                    If Val(dt.Rows(0)("実" & 日).ToString) <> 0 Then 実(日 - 1).Text = dt.Rows(0)("実" & 日).ToString
                End If
            Next
        End With
    End Sub

End Module
