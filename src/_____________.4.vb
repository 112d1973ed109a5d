Imports System.Data.SqlClient

''' <summary>
''' These four subs share one rule. The picker's day of month (1 to 31) selects exactly one slot
''' among the lbl計 and lbl実 labels, and only that slot changes. The picker's month, year and time
''' are ignored, so 5 March and 5 April both land in slot 5. Every other slot keeps whatever text it
''' already had.
''' </summary>
Module 実績フォロー2

    ''' <summary>
    ''' Writes NumericUpDown計画's value into the planned slot for the picked day. Value is a Decimal
    ''' and goes into Text by implicit conversion, which compiles only with Option Strict off. A
    ''' zero count still writes text, so a planned zero stays visible, unlike a slot cleared by
    ''' 計画削除.
    ''' </summary>
    Public Sub 計画入力()

        ' These checks are separate Ifs rather than ElseIf, and each reads the picker again. Day
        ' is always 1 to 31 and nothing here changes the picker, so exactly one branch runs and no
        ' fallback branch is needed. The form and its controls are reached by type name, not
        ' passed in, so these subs act on that one instance of the screen.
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
        ' Days 29 to 31 can be picked only in months that have them. In shorter months, the slots
        ' past month end are never written here and keep any earlier text.
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 29 Then
            提供サービス_実績フォロー.lbl計29.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 30 Then
            提供サービス_実績フォロー.lbl計30.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If
        ' Slot 31 is the last label. The controls lbl計1 to lbl計31 must all exist, or this module
        ' will not compile.
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 31 Then
            提供サービス_実績フォロー.lbl計31.Text = 提供サービス_実績フォロー.NumericUpDown計画.Value
        End If


    End Sub
    ''' <summary>
    ''' Mirrors 計画入力 for actual counts: NumericUpDown実績 goes into the lbl実 slot of the picked day.
    ''' The planned slot for that day is not touched, so planned and actual counts for one day are
    ''' set independently and may differ.
    ''' </summary>
    Public Sub 実績入力()

        ' As in 計画入力, only one of these branches can match, because the picker's day falls in 1 to
        ' 31.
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
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 31 Then
            提供サービス_実績フォロー.lbl実31.Text = 提供サービス_実績フォロー.NumericUpDown実績.Value
        End If
    End Sub

    ''' <summary>
    ''' Clears the planned slot for the picked day by setting it to the empty string, not "0". Any
    ''' code that reads the slots back must treat "" as no entry, since a numeric conversion such as
    ''' CInt throws on it. The actual slot for the same day is left as it is.
    ''' </summary>
    Public Sub 計画削除()
        ' Clearing an already empty slot just writes "" again. Deleting twice is harmless.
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
        If 提供サービス_実績フォロー.DateTimePicker1.Value.Day = 31 Then
            提供サービス_実績フォロー.lbl計31.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Mirrors 計画削除 for actual counts. Only the lbl実 slot of the picked day becomes empty, and the
    ''' planned entry stays.
    ''' </summary>
    Public Sub 実績削除()
        ' Same day-to-slot mapping as 実績入力. A slot cleared here can be filled again by 実績入力 for
        ' the same day.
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
End Module
