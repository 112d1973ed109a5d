' Fills the multi-public-funding service provision certificate workbook for one client and service
' month with figures from the Access table 様式第二, then saves it back in place. 様式第二複数公費4 opens the
' workbook named after the client and month, queries the record that matches the 実施年月 and 整理番号 on
' the 提供サービス_実績フォロー form, and writes the values character by character into boxed cells on the
' first worksheet. Each block writes the same values into two copies of the form that sit 64 rows
' apart. The exception is the rate boxes, which differ per copy and are read from the 利用者登録 form,
' so both forms must be populated before the call. Excel is quit in the Finally block whether or
' not the filling succeeds.
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書1複数公費2作成

    Sub 様式第二複数公費4()

        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        Dim xlBooks As Excel.Workbooks
        Dim xlSheets As Excel.Sheets
        Dim filePath As String

        ' Connects to the Access database file through the Jet OLE DB provider. The connection is
        ' opened inside the Try block just before the query, and the normal path closes it after
        ' the save.
        Dim cnn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        ' The loops below each use one of these counters, and the counter's value, 1 or 2, picks
        ' which copy of the form gets written.
        Dim i, i1, i2, i3, i4, i5, i6, i7, i8 As Integer
        Dim CommandText As String

        ' Excel is started before the Try block, so the Finally block can always call Quit on it.
        ' Every later step that can fail, from opening the file to saving it, runs inside Try.
        xlApp = New Excel.Application
        Try
        xlBooks = xlApp.Workbooks
        ' Opens a workbook from Documents whose name is built from the client name and the
        ' service month. That file must already exist. The save step further down reuses the same
        ' name pattern in the Documents folder.
        filePath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument of Workbooks.Open is ReadOnly. Passing False opens the file for
        ' writing, so the later SaveAs to the same path can replace it.
        xlBook = xlBooks.Open(filePath, , False)
        xlSheets = xlBook.Worksheets
        ' Every cell write below goes to the first worksheet of the workbook, whatever that sheet
        ' is called.
        xlSheet = xlSheets.Item(1)

        ' Excel runs without a visible window while the cells are filled, so the user sees only
        ' the saved file.
        xlApp.Visible = False
        xlApp.Visible = False

        cnn.Open()

        ' The 整理番号 filter is built into the SQL text through Val, so only the leading numeric part
        ' of the text box reaches the query, and empty text becomes 0. 実施年月 goes in as a parameter
        ' instead.
        CommandText = "SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)


        ' The adapter gets a connection that is already open, so Fill leaves it open afterwards.
        da = New OleDb.OleDbDataAdapter(CommandText, cnn)
        ' OLE DB parameters bind by position, not by name, so this value fills the single ? in the
        ' SQL text. Adding another ? would need another parameter added here in the same order.
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable()

        ' Only the first row of the result is read below, so at least one 様式第二 record must exist
        ' for this month and number.
        da.Fill(dt)


        ' Each row number follows row + 64 * (copy - 1): the first copy uses rows 41 to 50 and the
        ' second the same layout at rows 105 to 114. Digit boxes sit four columns apart. The four
        ' service slots start at columns 25, 49, 73 and 97, and each spans six boxes ending at
        ' column 45, 69, 93 or 117.
        With xlSheet

            ' Row 41 takes the service type code and the name for each of the four slots. For a
            ' two-character code such as "15", Left puts "1" in the slot's first box and Right
            ' puts "5" in its second; a one-character value lands in both boxes. A DBNull field
            ' becomes an empty string through ToString, so both boxes receive blanks.
            For i = 1 To 2
                If Not IsDBNull(dt(0).Item("サービス種類1").ToString) Then
                    .Cells(41 + (64 * (i - 1)), 25) = Left(dt(0).Item("サービス種類1").ToString, 1)
                    .Cells(41 + (64 * (i - 1)), 29) = Right(dt(0).Item("サービス種類1").ToString, 1)
                Else
                    .Cells(41 + (64 * (i - 1)), 25) = ""
                    .Cells(41 + (64 * (i - 1)), 29) = ""
                End If
                If Not IsDBNull(dt(0).Item("サービス種類2").ToString) Then
                    .Cells(41 + (64 * (i - 1)), 49) = Left(dt(0).Item("サービス種類2").ToString, 1)
                    .Cells(41 + (64 * (i - 1)), 53) = Right(dt(0).Item("サービス種類2").ToString, 1)
                Else
                    .Cells(41 + (64 * (i - 1)), 49) = ""
                    .Cells(41 + (64 * (i - 1)), 53) = ""
                End If
                If Not IsDBNull(dt(0).Item("サービス種類3").ToString) Then
                    .Cells(41 + (64 * (i - 1)), 73) = Left(dt(0).Item("サービス種類3").ToString, 1)
                    .Cells(41 + (64 * (i - 1)), 77) = Right(dt(0).Item("サービス種類3").ToString, 1)
                Else
                    .Cells(41 + (64 * (i - 1)), 73) = ""
                    .Cells(41 + (64 * (i - 1)), 77) = ""
                End If
                If Not IsDBNull(dt(0).Item("サービス種類4").ToString) Then
                    .Cells(41 + (64 * (i - 1)), 97) = Left(dt(0).Item("サービス種類4").ToString, 1)
                    .Cells(41 + (64 * (i - 1)), 101) = Right(dt(0).Item("サービス種類4").ToString, 1)
                Else
                    .Cells(41 + (64 * (i - 1)), 97) = ""
                    .Cells(41 + (64 * (i - 1)), 101) = ""
                End If
                ' The name goes into the third box of its slot (column 33, 57, 81 or 105), right
                ' after the two code boxes, and is written whole rather than split into
                ' characters.
                If Not IsDBNull(dt(0).Item("名称1").ToString) Then
                    .Cells(41 + (64 * (i - 1)), 33) = dt(0).Item("名称1").ToString
                Else
                    .Cells(41 + (64 * (i - 1)), 33) = ""
                End If
                If Not IsDBNull(dt(0).Item("名称2").ToString) Then
                    .Cells(41 + (64 * (i - 1)), 57) = dt(0).Item("名称2").ToString
                Else
                    .Cells(41 + (64 * (i - 1)), 57) = ""
                End If
                If Not IsDBNull(dt(0).Item("名称3").ToString) Then
                    .Cells(41 + (64 * (i - 1)), 81) = dt(0).Item("名称3").ToString
                Else
                    .Cells(41 + (64 * (i - 1)), 81) = ""
                End If
                If Not IsDBNull(dt(0).Item("名称4").ToString) Then
                    .Cells(41 + (64 * (i - 1)), 105) = dt(0).Item("名称4").ToString
                Else
                    .Cells(41 + (64 * (i - 1)), 105) = ""
                End If
            Next

            ' Row 42 holds the actual service days as two boxes per slot, tens and units; a
            ' one-digit count leaves the tens box blank.
            For i1 = 1 To 2

                If Not IsDBNull(dt(0).Item("サービス実日数1").ToString) Then
                    ' Example: "15" writes 1 and 5, while "7" has length 1, so the tens box gets
                    ' "" and the units box gets 7. An empty field blanks both boxes.
                    .Cells(42 + (64 * (i1 - 1)), 25) = IIf(Len(dt(0).Item("サービス実日数1").ToString) = 2, Left(dt(0).Item("サービス実日数1").ToString, 1), "")
                    .Cells(42 + (64 * (i1 - 1)), 29) = Right(dt(0).Item("サービス実日数1").ToString, 1)
                Else
                    .Cells(42 + (64 * (i1 - 1)), 25) = ""
                    .Cells(42 + (64 * (i1 - 1)), 29) = ""
                End If
                If Not IsDBNull(dt(0).Item("サービス実日数2").ToString) Then
                    .Cells(42 + (64 * (i1 - 1)), 49) = IIf(Len(dt(0).Item("サービス実日数2").ToString) = 2, Left(dt(0).Item("サービス実日数2").ToString, 1), "")
                    .Cells(42 + (64 * (i1 - 1)), 53) = Right(dt(0).Item("サービス実日数2").ToString, 1)
                Else
                    .Cells(42 + (64 * (i1 - 1)), 49) = ""
                    .Cells(42 + (64 * (i1 - 1)), 53) = ""
                End If
                If Not IsDBNull(dt(0).Item("サービス実日数3").ToString) Then
                    .Cells(42 + (64 * (i1 - 1)), 73) = IIf(Len(dt(0).Item("サービス実日数3").ToString) = 2, Left(dt(0).Item("サービス実日数3").ToString, 1), "")
                    .Cells(42 + (64 * (i1 - 1)), 77) = Right(dt(0).Item("サービス実日数3").ToString, 1)
                Else
                    .Cells(42 + (64 * (i1 - 1)), 73) = ""
                    .Cells(42 + (64 * (i1 - 1)), 77) = ""
                End If
                If Not IsDBNull(dt(0).Item("サービス実日数4").ToString) Then
                    .Cells(42 + (64 * (i1 - 1)), 97) = IIf(Len(dt(0).Item("サービス実日数4").ToString) = 2, Left(dt(0).Item("サービス実日数4").ToString, 1), "")
                    .Cells(42 + (64 * (i1 - 1)), 101) = Right(dt(0).Item("サービス実日数4").ToString, 1)
                Else
                    .Cells(42 + (64 * (i1 - 1)), 97) = ""
                    .Cells(42 + (64 * (i1 - 1)), 101) = ""
                End If
            Next

            ' Row 43 takes the planned units, right-aligned in six boxes per slot: the last
            ' character goes to the sixth box and unused leading boxes are blanked.
            For i2 = 1 To 2
                ' Slot 1, like slots 2 to 4, also covers lengths 1 and 2.
                If Not IsDBNull(dt(0).Item("計画単位数1").ToString) Then
                    ' Slot 1 picks one of five If blocks by the value's length. Example: "12345"
                    ' has length 5, so column 25 is blanked and columns 29, 33, 37, 41 and 45 get
                    ' 1, 2, 3, 4 and 5. A value longer than six characters matches none of the
                    ' blocks and leaves the boxes as they were.
                    If Len(dt(0).Item("計画単位数1").ToString) = 6 Then
                        .Cells(43 + (64 * (i2 - 1)), 25) = Left(dt(0).Item("計画単位数1").ToString, 1)
                        .Cells(43 + (64 * (i2 - 1)), 29) = Mid(dt(0).Item("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (64 * (i2 - 1)), 33) = Mid(dt(0).Item("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (64 * (i2 - 1)), 37) = Mid(dt(0).Item("計画単位数1").ToString, 4, 1)
                        .Cells(43 + (64 * (i2 - 1)), 41) = Mid(dt(0).Item("計画単位数1").ToString, 5, 1)
                        .Cells(43 + (64 * (i2 - 1)), 45) = Right(dt(0).Item("計画単位数1").ToString, 1)
                    End If
                    If Len(dt(0).Item("計画単位数1").ToString) = 5 Then
                        .Cells(43 + (64 * (i2 - 1)), 25) = ""
                        .Cells(43 + (64 * (i2 - 1)), 29) = Left(dt(0).Item("計画単位数1").ToString, 1)
                        .Cells(43 + (64 * (i2 - 1)), 33) = Mid(dt(0).Item("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (64 * (i2 - 1)), 37) = Mid(dt(0).Item("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (64 * (i2 - 1)), 41) = Mid(dt(0).Item("計画単位数1").ToString, 4, 1)
                        .Cells(43 + (64 * (i2 - 1)), 45) = Right(dt(0).Item("計画単位数1").ToString, 1)
                    End If
                    If Len(dt(0).Item("計画単位数1").ToString) = 4 Then
                        .Cells(43 + (64 * (i2 - 1)), 25) = ""
                        .Cells(43 + (64 * (i2 - 1)), 29) = ""
                        .Cells(43 + (64 * (i2 - 1)), 33) = Left(dt(0).Item("計画単位数1").ToString, 1)
                        .Cells(43 + (64 * (i2 - 1)), 37) = Mid(dt(0).Item("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (64 * (i2 - 1)), 41) = Mid(dt(0).Item("計画単位数1").ToString, 3, 1)
                        .Cells(43 + (64 * (i2 - 1)), 45) = Right(dt(0).Item("計画単位数1").ToString, 1)
                    End If
                    If Len(dt(0).Item("計画単位数1").ToString) = 3 Then
                        .Cells(43 + (64 * (i2 - 1)), 25) = ""
                        .Cells(43 + (64 * (i2 - 1)), 29) = ""
                        .Cells(43 + (64 * (i2 - 1)), 33) = ""
                        .Cells(43 + (64 * (i2 - 1)), 37) = Left(dt(0).Item("計画単位数1").ToString, 1)
                        .Cells(43 + (64 * (i2 - 1)), 41) = Mid(dt(0).Item("計画単位数1").ToString, 2, 1)
                        .Cells(43 + (64 * (i2 - 1)), 45) = Right(dt(0).Item("計画単位数1").ToString, 1)
                    End If
                    If Len(dt(0).Item("計画単位数1").ToString) < 3 Then
                        .Cells(43 + (64 * (i2 - 1)), 25) = ""
                        .Cells(43 + (64 * (i2 - 1)), 29) = ""
                        .Cells(43 + (64 * (i2 - 1)), 33) = ""
                        .Cells(43 + (64 * (i2 - 1)), 37) = ""
                        ' Example: "42" puts 4 in column 41 and 2 in column 45. A one-character
                        ' value leaves column 41 blank, and an empty one blanks both boxes.
                        .Cells(43 + (64 * (i2 - 1)), 41) = IIf(Len(dt(0).Item("計画単位数1").ToString) = 2, Left(dt(0).Item("計画単位数1").ToString, 1), "")
                        .Cells(43 + (64 * (i2 - 1)), 45) = Right(dt(0).Item("計画単位数1").ToString, 1)
                    End If
                End If

                ' Slots 2 to 4 get the same layout through nested IIf per box: box k of six holds
                ' character k - (6 - length), or a blank when that position is below 1. For "1234"
                ' in slot 2, columns 49 and 53 are blank and columns 57, 61, 65 and 69 get 1, 2, 3
                ' and 4. IIf evaluates every argument, and Left and Mid return an empty or shorter
                ' string for short input, so no branch throws. A value longer than six characters
                ' gets blanks in the first five boxes and its last character in the sixth.
                If Not IsDBNull(dt(0).Item("計画単位数2").ToString) Then
                    .Cells(43 + (64 * (i2 - 1)), 49).Value = IIf(Len(dt(0).Item("計画単位数2").ToString) = 6, Left(dt(0).Item("計画単位数2").ToString, 1), "")
                    .Cells(43 + (64 * (i2 - 1)), 53).Value = IIf(Len(dt(0).Item("計画単位数2").ToString) = 6, Mid(dt(0).Item("計画単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 5, Left(dt(0).Item("計画単位数2").ToString, 1), ""))
                    .Cells(43 + (64 * (i2 - 1)), 57).Value = IIf(Len(dt(0).Item("計画単位数2").ToString) = 6, Mid(dt(0).Item("計画単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 5, Mid(dt(0).Item("計画単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 4, Left(dt(0).Item("計画単位数2").ToString, 1), "")))
                    .Cells(43 + (64 * (i2 - 1)), 61).Value = IIf(Len(dt(0).Item("計画単位数2").ToString) = 6, Mid(dt(0).Item("計画単位数2").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 5, Mid(dt(0).Item("計画単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 4, Mid(dt(0).Item("計画単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 3, Left(dt(0).Item("計画単位数2").ToString, 1), ""))))
                    .Cells(43 + (64 * (i2 - 1)), 65).Value = IIf(Len(dt(0).Item("計画単位数2").ToString) = 6, Mid(dt(0).Item("計画単位数2").ToString, 5, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 5, Mid(dt(0).Item("計画単位数2").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 4, Mid(dt(0).Item("計画単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 3, Mid(dt(0).Item("計画単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数2").ToString) = 2, Left(dt(0).Item("計画単位数2").ToString, 1), "")))))
                    ' The sixth box takes Right on its own because the final character belongs
                    ' there for any length up to six.
                    .Cells(43 + (64 * (i2 - 1)), 69) = Right(dt(0).Item("計画単位数2").ToString, 1)
                End If
                If Not IsDBNull(dt(0).Item("計画単位数3").ToString) Then
                    .Cells(43 + (64 * (i2 - 1)), 73).Value = IIf(Len(dt(0).Item("計画単位数3").ToString) = 6, Left(dt(0).Item("計画単位数3").ToString, 1), "")
                    .Cells(43 + (64 * (i2 - 1)), 77).Value = IIf(Len(dt(0).Item("計画単位数3").ToString) = 6, Mid(dt(0).Item("計画単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 5, Left(dt(0).Item("計画単位数3").ToString, 1), ""))
                    .Cells(43 + (64 * (i2 - 1)), 81).Value = IIf(Len(dt(0).Item("計画単位数3").ToString) = 6, Mid(dt(0).Item("計画単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 5, Mid(dt(0).Item("計画単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 4, Left(dt(0).Item("計画単位数3").ToString, 1), "")))
                    .Cells(43 + (64 * (i2 - 1)), 85).Value = IIf(Len(dt(0).Item("計画単位数3").ToString) = 6, Mid(dt(0).Item("計画単位数3").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 5, Mid(dt(0).Item("計画単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 4, Mid(dt(0).Item("計画単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 3, Left(dt(0).Item("計画単位数3").ToString, 1), ""))))
                    .Cells(43 + (64 * (i2 - 1)), 89).Value = IIf(Len(dt(0).Item("計画単位数3").ToString) = 6, Mid(dt(0).Item("計画単位数3").ToString, 5, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 5, Mid(dt(0).Item("計画単位数3").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 4, Mid(dt(0).Item("計画単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 3, Mid(dt(0).Item("計画単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数3").ToString) = 2, Left(dt(0).Item("計画単位数3").ToString, 1), "")))))
                    .Cells(43 + (64 * (i2 - 1)), 93) = Right(dt(0).Item("計画単位数3").ToString, 1)
                End If
                If Not IsDBNull(dt(0).Item("計画単位数4").ToString) Then
                    .Cells(43 + (64 * (i2 - 1)), 97).Value = IIf(Len(dt(0).Item("計画単位数4").ToString) = 6, Left(dt(0).Item("計画単位数4").ToString, 1), "")
                    .Cells(43 + (64 * (i2 - 1)), 101).Value = IIf(Len(dt(0).Item("計画単位数4").ToString) = 6, Mid(dt(0).Item("計画単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 5, Left(dt(0).Item("計画単位数4").ToString, 1), ""))
                    .Cells(43 + (64 * (i2 - 1)), 105).Value = IIf(Len(dt(0).Item("計画単位数4").ToString) = 6, Mid(dt(0).Item("計画単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 5, Mid(dt(0).Item("計画単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 4, Left(dt(0).Item("計画単位数4").ToString, 1), "")))
                    .Cells(43 + (64 * (i2 - 1)), 109).Value = IIf(Len(dt(0).Item("計画単位数4").ToString) = 6, Mid(dt(0).Item("計画単位数4").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 5, Mid(dt(0).Item("計画単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 4, Mid(dt(0).Item("計画単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 3, Left(dt(0).Item("計画単位数4").ToString, 1), ""))))
                    .Cells(43 + (64 * (i2 - 1)), 113).Value = IIf(Len(dt(0).Item("計画単位数4").ToString) = 6, Mid(dt(0).Item("計画単位数4").ToString, 5, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 5, Mid(dt(0).Item("計画単位数4").ToString, 4, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 4, Mid(dt(0).Item("計画単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 3, Mid(dt(0).Item("計画単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("計画単位数4").ToString) = 2, Left(dt(0).Item("計画単位数4").ToString, 1), "")))))
                    .Cells(43 + (64 * (i2 - 1)), 117) = Right(dt(0).Item("計画単位数4").ToString, 1)
                End If
            Next

            For i3 = 1 To 2
                ' Row 44 repeats the planned-units layout for the limit-managed units: slot 1 is
                ' chosen by If blocks on length, slots 2 to 4 use nested IIf, and the right
                ' alignment is the same.
                If Not IsDBNull(dt(0).Item("限度額管理対象単位数1").ToString) Then
                    If Len(dt(0).Item("限度額管理対象単位数1").ToString) = 6 Then
                        .Cells(44 + (64 * (i3 - 1)), 25) = Left(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (64 * (i3 - 1)), 29) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (64 * (i3 - 1)), 33) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (64 * (i3 - 1)), 37) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + (64 * (i3 - 1)), 41) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 5, 1)
                        .Cells(44 + (64 * (i3 - 1)), 45) = Right(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt(0).Item("限度額管理対象単位数1").ToString) = 5 Then
                        .Cells(44 + (64 * (i3 - 1)), 25) = ""
                        .Cells(44 + (64 * (i3 - 1)), 29) = Left(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (64 * (i3 - 1)), 33) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (64 * (i3 - 1)), 37) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (64 * (i3 - 1)), 41) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 4, 1)
                        .Cells(44 + (64 * (i3 - 1)), 45) = Right(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt(0).Item("限度額管理対象単位数1").ToString) = 4 Then
                        .Cells(44 + (64 * (i3 - 1)), 25) = ""
                        .Cells(44 + (64 * (i3 - 1)), 29) = ""
                        .Cells(44 + (64 * (i3 - 1)), 33) = Left(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (64 * (i3 - 1)), 37) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (64 * (i3 - 1)), 41) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 3, 1)
                        .Cells(44 + (64 * (i3 - 1)), 45) = Right(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt(0).Item("限度額管理対象単位数1").ToString) = 3 Then
                        .Cells(44 + (64 * (i3 - 1)), 25) = ""
                        .Cells(44 + (64 * (i3 - 1)), 29) = ""
                        .Cells(44 + (64 * (i3 - 1)), 33) = ""
                        .Cells(44 + (64 * (i3 - 1)), 37) = Left(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                        .Cells(44 + (64 * (i3 - 1)), 41) = Mid(dt(0).Item("限度額管理対象単位数1").ToString, 2, 1)
                        .Cells(44 + (64 * (i3 - 1)), 45) = Right(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                    If Len(dt(0).Item("限度額管理対象単位数1").ToString) < 3 Then
                        .Cells(44 + (64 * (i3 - 1)), 25) = ""
                        .Cells(44 + (64 * (i3 - 1)), 29) = ""
                        .Cells(44 + (64 * (i3 - 1)), 33) = ""
                        .Cells(44 + (64 * (i3 - 1)), 37) = ""
                        .Cells(44 + (64 * (i3 - 1)), 41) = IIf(Len(dt(0).Item("限度額管理対象単位数1").ToString) = 2, Left(dt(0).Item("限度額管理対象単位数1").ToString, 1), "")
                        .Cells(44 + (64 * (i3 - 1)), 45) = Right(dt(0).Item("限度額管理対象単位数1").ToString, 1)
                    End If
                End If

                If Not IsDBNull(dt(0).Item("限度額管理対象単位数2").ToString) Then
                    .Cells(44 + (64 * (i3 - 1)), 49).Value = IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 6, Left(dt(0).Item("限度額管理対象単位数2").ToString, 1), "")
                    .Cells(44 + (64 * (i3 - 1)), 53).Value = IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 5, Left(dt(0).Item("限度額管理対象単位数2").ToString, 1), ""))
                    .Cells(44 + (64 * (i3 - 1)), 57).Value = IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 4, Left(dt(0).Item("限度額管理対象単位数2").ToString, 1), "")))
                    .Cells(44 + (64 * (i3 - 1)), 61).Value = IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 3, Left(dt(0).Item("限度額管理対象単位数2").ToString, 1), ""))))
                    .Cells(44 + (64 * (i3 - 1)), 65).Value = IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 3, Mid(dt(0).Item("限度額管理対象単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数2").ToString) = 2, Left(dt(0).Item("限度額管理対象単位数2").ToString, 1), "")))))
                    .Cells(44 + (64 * (i3 - 1)), 69) = Right(dt(0).Item("限度額管理対象単位数2").ToString, 1)
                End If
                If Not IsDBNull(dt(0).Item("限度額管理対象単位数3").ToString) Then
                    .Cells(44 + (64 * (i3 - 1)), 73).Value = IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 6, Left(dt(0).Item("限度額管理対象単位数3").ToString, 1), "")
                    .Cells(44 + (64 * (i3 - 1)), 77).Value = IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 5, Left(dt(0).Item("限度額管理対象単位数3").ToString, 1), ""))
                    .Cells(44 + (64 * (i3 - 1)), 81).Value = IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 4, Left(dt(0).Item("限度額管理対象単位数3").ToString, 1), "")))
                    .Cells(44 + (64 * (i3 - 1)), 85).Value = IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 3, Left(dt(0).Item("限度額管理対象単位数3").ToString, 1), ""))))
                    .Cells(44 + (64 * (i3 - 1)), 89).Value = IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 3, Mid(dt(0).Item("限度額管理対象単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数3").ToString) = 2, Left(dt(0).Item("限度額管理対象単位数3").ToString, 1), "")))))
                    .Cells(44 + (64 * (i3 - 1)), 93) = Right(dt(0).Item("限度額管理対象単位数3").ToString, 1)
                End If
                If Not IsDBNull(dt(0).Item("限度額管理対象単位数4").ToString) Then
                    .Cells(44 + (64 * (i3 - 1)), 97).Value = IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 6, Left(dt(0).Item("限度額管理対象単位数4").ToString, 1), "")
                    .Cells(44 + (64 * (i3 - 1)), 101).Value = IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 5, Left(dt(0).Item("限度額管理対象単位数4").ToString, 1), ""))
                    .Cells(44 + (64 * (i3 - 1)), 105).Value = IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 4, Left(dt(0).Item("限度額管理対象単位数4").ToString, 1), "")))
                    .Cells(44 + (64 * (i3 - 1)), 109).Value = IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 3, Left(dt(0).Item("限度額管理対象単位数4").ToString, 1), ""))))
                    .Cells(44 + (64 * (i3 - 1)), 113).Value = IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 5, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 4, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 3, Mid(dt(0).Item("限度額管理対象単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("限度額管理対象単位数4").ToString) = 2, Left(dt(0).Item("限度額管理対象単位数4").ToString, 1), "")))))
                    .Cells(44 + (64 * (i3 - 1)), 117) = Right(dt(0).Item("限度額管理対象単位数4").ToString, 1)
                End If
            Next

            ' Row 48 takes the benefit units. Slots 1 and 2 are filled here and slots 3 and 4 in
            ' the next loop, each for both copies, and all four slots use the nested IIf form.
            For i4 = 1 To 2

                If Not IsDBNull(dt(0).Item("給付単位数1").ToString) Then
                    ' Example: "987" gives blanks in columns 25, 29 and 33, then 9, 8 and 7 in
                    ' columns 37, 41 and 45.
                    .Cells(48 + (64 * (i4 - 1)), 25).Value = IIf(Len(dt(0).Item("給付単位数1").ToString) = 6, Left(dt(0).Item("給付単位数1").ToString, 1), "")
                    .Cells(48 + (64 * (i4 - 1)), 29).Value = IIf(Len(dt(0).Item("給付単位数1").ToString) = 6, Mid(dt(0).Item("給付単位数1").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 5, Left(dt(0).Item("給付単位数1").ToString, 1), ""))
                    .Cells(48 + (64 * (i4 - 1)), 33).Value = IIf(Len(dt(0).Item("給付単位数1").ToString) = 6, Mid(dt(0).Item("給付単位数1").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 5, Mid(dt(0).Item("給付単位数1").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 4, Left(dt(0).Item("給付単位数1").ToString, 1), "")))
                    .Cells(48 + (64 * (i4 - 1)), 37).Value = IIf(Len(dt(0).Item("給付単位数1").ToString) = 6, Mid(dt(0).Item("給付単位数1").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 5, Mid(dt(0).Item("給付単位数1").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 4, Mid(dt(0).Item("給付単位数1").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 3, Left(dt(0).Item("給付単位数1").ToString, 1), ""))))
                    .Cells(48 + (64 * (i4 - 1)), 41).Value = IIf(Len(dt(0).Item("給付単位数1").ToString) = 6, Mid(dt(0).Item("給付単位数1").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 5, Mid(dt(0).Item("給付単位数1").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 4, Mid(dt(0).Item("給付単位数1").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 3, Mid(dt(0).Item("給付単位数1").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数1").ToString) = 2, Left(dt(0).Item("給付単位数1").ToString, 1), "")))))
                    .Cells(48 + (64 * (i4 - 1)), 45) = Right(dt(0).Item("給付単位数1").ToString, 1)
                End If
                If Not IsDBNull(dt(0).Item("給付単位数2").ToString) Then
                    .Cells(48 + (64 * (i4 - 1)), 49).Value = IIf(Len(dt(0).Item("給付単位数2").ToString) = 6, Left(dt(0).Item("給付単位数2").ToString, 1), "")
                    .Cells(48 + (64 * (i4 - 1)), 53).Value = IIf(Len(dt(0).Item("給付単位数2").ToString) = 6, Mid(dt(0).Item("給付単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 5, Left(dt(0).Item("給付単位数2").ToString, 1), ""))
                    .Cells(48 + (64 * (i4 - 1)), 57).Value = IIf(Len(dt(0).Item("給付単位数2").ToString) = 6, Mid(dt(0).Item("給付単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 5, Mid(dt(0).Item("給付単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 4, Left(dt(0).Item("給付単位数2").ToString, 1), "")))
                    .Cells(48 + (64 * (i4 - 1)), 61).Value = IIf(Len(dt(0).Item("給付単位数2").ToString) = 6, Mid(dt(0).Item("給付単位数2").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 5, Mid(dt(0).Item("給付単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 4, Mid(dt(0).Item("給付単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 3, Left(dt(0).Item("給付単位数2").ToString, 1), ""))))
                    .Cells(48 + (64 * (i4 - 1)), 65).Value = IIf(Len(dt(0).Item("給付単位数2").ToString) = 6, Mid(dt(0).Item("給付単位数2").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 5, Mid(dt(0).Item("給付単位数2").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 4, Mid(dt(0).Item("給付単位数2").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 3, Mid(dt(0).Item("給付単位数2").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数2").ToString) = 2, Left(dt(0).Item("給付単位数2").ToString, 1), "")))))
                    .Cells(48 + (64 * (i4 - 1)), 69) = Right(dt(0).Item("給付単位数2").ToString, 1)
                End If
            Next

            ' Slots 3 and 4 of row 48 follow the same right-aligned IIf pattern, in columns 73 to
            ' 93 and 97 to 117.
            For i5 = 1 To 2

                If Not IsDBNull(dt(0).Item("給付単位数3").ToString) Then
                    .Cells(48 + (64 * (i5 - 1)), 73).Value = IIf(Len(dt(0).Item("給付単位数3").ToString) = 6, Left(dt(0).Item("給付単位数3").ToString, 1), "")
                    .Cells(48 + (64 * (i5 - 1)), 77).Value = IIf(Len(dt(0).Item("給付単位数3").ToString) = 6, Mid(dt(0).Item("給付単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 5, Left(dt(0).Item("給付単位数3").ToString, 1), ""))
                    .Cells(48 + (64 * (i5 - 1)), 81).Value = IIf(Len(dt(0).Item("給付単位数3").ToString) = 6, Mid(dt(0).Item("給付単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 5, Mid(dt(0).Item("給付単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 4, Left(dt(0).Item("給付単位数3").ToString, 1), "")))
                    .Cells(48 + (64 * (i5 - 1)), 85).Value = IIf(Len(dt(0).Item("給付単位数3").ToString) = 6, Mid(dt(0).Item("給付単位数3").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 5, Mid(dt(0).Item("給付単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 4, Mid(dt(0).Item("給付単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 3, Left(dt(0).Item("給付単位数3").ToString, 1), ""))))
                    .Cells(48 + (64 * (i5 - 1)), 89).Value = IIf(Len(dt(0).Item("給付単位数3").ToString) = 6, Mid(dt(0).Item("給付単位数3").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 5, Mid(dt(0).Item("給付単位数3").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 4, Mid(dt(0).Item("給付単位数3").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 3, Mid(dt(0).Item("給付単位数3").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数3").ToString) = 2, Left(dt(0).Item("給付単位数3").ToString, 1), "")))))
                    .Cells(48 + (64 * (i5 - 1)), 93) = Right(dt(0).Item("給付単位数3").ToString, 1)
                End If
                If Not IsDBNull(dt(0).Item("給付単位数4").ToString) Then
                    .Cells(48 + (64 * (i5 - 1)), 97).Value = IIf(Len(dt(0).Item("給付単位数4").ToString) = 6, Left(dt(0).Item("給付単位数4").ToString, 1), "")
                    .Cells(48 + (64 * (i5 - 1)), 101).Value = IIf(Len(dt(0).Item("給付単位数4").ToString) = 6, Mid(dt(0).Item("給付単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 5, Left(dt(0).Item("給付単位数4").ToString, 1), ""))
                    .Cells(48 + (64 * (i5 - 1)), 105).Value = IIf(Len(dt(0).Item("給付単位数4").ToString) = 6, Mid(dt(0).Item("給付単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 5, Mid(dt(0).Item("給付単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 4, Left(dt(0).Item("給付単位数4").ToString, 1), "")))
                    .Cells(48 + (64 * (i5 - 1)), 109).Value = IIf(Len(dt(0).Item("給付単位数4").ToString) = 6, Mid(dt(0).Item("給付単位数4").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 5, Mid(dt(0).Item("給付単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 4, Mid(dt(0).Item("給付単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 3, Left(dt(0).Item("給付単位数4").ToString, 1), ""))))
                    .Cells(48 + (64 * (i5 - 1)), 113).Value = IIf(Len(dt(0).Item("給付単位数4").ToString) = 6, Mid(dt(0).Item("給付単位数4").ToString, 5, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 5, Mid(dt(0).Item("給付単位数4").ToString, 4, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 4, Mid(dt(0).Item("給付単位数4").ToString, 3, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 3, Mid(dt(0).Item("給付単位数4").ToString, 2, 1), IIf(Len(dt(0).Item("給付単位数4").ToString) = 2, Left(dt(0).Item("給付単位数4").ToString, 1), "")))))
                    .Cells(48 + (64 * (i5 - 1)), 117) = Right(dt(0).Item("給付単位数4").ToString, 1)
                End If
            Next

            ' Columns 133, 137 and 141 of row 48 hold a three-box rate, hundreds to units, taken
            ' from the 利用者登録 form rather than from the database row. Only the first copy receives
            ' it; the second copy's boxes are blanked.
            For i6 = 1 To 2
                If i6 = 1 Then
                    ' Any three-character text is written as 1, 0, 0, whatever its characters are.
                    ' A two-character text such as "90" is written as blank, 9, 0. Any other
                    ' length writes nothing, so the boxes keep what the workbook already held.
                    If Len(利用者登録.txt保険給付率.Text) = 3 Then
                        .Cells(48 + (64 * (i6 - 1)), 133) = 1
                        .Cells(48 + (64 * (i6 - 1)), 137) = "0"
                        .Cells(48 + (64 * (i6 - 1)), 141) = "0"
                    End If
                    If Len(利用者登録.txt保険給付率.Text) = 2 Then
                        .Cells(48 + (64 * (i6 - 1)), 133) = ""
                        .Cells(48 + (64 * (i6 - 1)), 137) = Left(利用者登録.txt保険給付率.Text, 1)
                        .Cells(48 + (64 * (i6 - 1)), 141) = Right(利用者登録.txt保険給付率.Text, 1)
                    End If
                End If

                If i6 = 2 Then
                    .Cells(48 + (64 * (i6 - 1)), 133) = ""
                    .Cells(48 + (64 * (i6 - 1)), 137) = ""
                    .Cells(48 + (64 * (i6 - 1)), 141) = ""
                End If
            Next
            ' Row 50, columns 133 to 141, holds a public-funding rate in the same three boxes. The
            ' first copy takes 公費1給付率 from the 利用者登録 form, and the second copy is always written
            ' as 1, 0, 0.
            For i7 = 1 To 2

                If i7 = 1 Then
                    ' When 公費1受給者番号 is empty, the first copy is skipped entirely, and its row-50
                    ' rate boxes keep whatever the workbook already held.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        If Not IsDBNull(利用者登録.txt公費1給付率.Text) Then
                            Dim val給付率 As Integer
                            ' Val reads the form text as a fraction, and multiplying by 100 turns
                            ' it into a percentage. Example: "1" becomes 100, written as 1, 0, 0,
                            ' and "0.9" becomes 90, written as blank, 9, 0. Assigning to an Integer
                            ' rounds away any fraction.
                            val給付率 = Val(利用者登録.txt公費1給付率.Text) * 100
                            ' The hundreds box gets Left of the number's string form, so 100 gives
                            ' "1", and values below 100 leave the box blank.
                            .Cells(50 + (64 * (i7 - 1)), 133) = IIf(val給付率 >= 100, Left(val給付率, 1), "")
                            ' The tens box takes the second-to-last digit: for 100, Right gives
                            ' "00" and Left of that gives "0". For 90 it gives "9". Values below
                            ' 10 leave the box blank.
                            .Cells(50 + (64 * (i7 - 1)), 137) = IIf(val給付率 >= 10, Left(Right(val給付率, 2), 1), "")
                            .Cells(50 + (64 * (i7 - 1)), 141) = Right(val給付率, 1)

                        End If

                    End If
                End If
                If i7 = 2 Then
                    ' These are written as numbers rather than strings, but the cells show the
                    ' same 1, 0, 0 as the other rate boxes.
                    .Cells(50 + (64 * (i7 - 1)), 133) = 1
                    .Cells(50 + (64 * (i7 - 1)), 137) = 0
                    .Cells(50 + (64 * (i7 - 1)), 141) = 0
                End If
            Next

        End With

        ' With alerts off, SaveAs can replace the existing file of the same name without a
        ' confirmation prompt.
        xlApp.DisplayAlerts = False

        ' Version is Excel's version string, compared with 12 as a number. The save and close run
        ' only when it is at least 12; otherwise the values filled in above are not saved here,
        ' and the Finally block quits Excel.
        If xlApp.Version >= 12 Then

            ' Saves back to the user's Documents folder, to the path it was opened from.
            filePath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' ActiveWorkbook refers to the workbook opened above, the only one this code opens in
            ' its own Excel instance. The Close(True) that follows saves once more to the same
            ' path before closing the workbook.
            xlApp.ActiveWorkbook.SaveAs(filePath)
            'ファイル保存

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' 終了

            xlApp.ActiveWorkbook.Close(True)
            ' ファイルを閉じる
        End If

        ' These two steps run only on the normal path; an exception jumps straight to Finally,
        ' which turns alerts off again itself.
        xlApp.DisplayAlerts = True
        cnn.Close()
        Finally
            ' Runs after success and failure alike. Alerts are turned off so that Quit does not
            ' stop on a save prompt, then Excel is quit and xlApp is passed to MRComObject.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            MRComObject(xlApp)
        End Try

    End Sub

End Module
