' Fills the first sheet of an existing Excel workbook in the user's Documents folder with one row
' read from the 様式第四 table of a local Access database, then saves the workbook under the same
' name. The workbook name, the month and the 整理番号 filter all come from controls on 提供サービス_実績フォロー,
' so that form must be filled before 様式第四3 runs. Control goes from starting Excel and opening the
' workbook, to one query into a DataTable, to a long run of cell writes. It ends in the Finally
' block, which quits Excel and passes each COM wrapper to MRComObject whether or not the earlier
' steps failed. Each value is written twice, into two blocks 64 rows apart.
Imports Microsoft.Office.Interop
Partial Module 帳票様式第四の二複数公費2作成
    ''' <summary>
    ''' The query must return at least one row, because every write reads row 0 of the DataTable and
    ''' any further rows are ignored. With an empty result the first read throws, nothing is saved,
    ''' and the Finally block still quits Excel.
    ''' </summary>
    Public Sub 様式第四3()
        ' The Excel instance is created outside the Try, so if it cannot start, the Finally
        ' cleanup does not run. Each collection below is held in its own variable and released on
        ' its own in the Finally block.
        Dim ExlApp As New Excel.Application
        Dim ExlBooks As Excel.Workbooks
        Dim ExlBook As Excel.Workbook
        Dim ExlSheets As Excel.Sheets
        Dim ExlSheet As Excel.Worksheet
        Try
        ' The third argument of Open is ReadOnly. It is set to False so that the later SaveAs can
        ' write over this same file.
        ExlBooks = ExlApp.Workbooks
        ' The workbook must already exist in Documents with a name built from the client name and
        ' month text. The same name is used for the save.
        ExlBook = ExlBooks.Open(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , False)
        ExlSheets = ExlBook.Worksheets
        ' Only the first worksheet by position is filled, so reordering the sheets in the workbook
        ' changes which sheet receives the data.
        ExlSheet = ExlSheets(1)

        ' Excel stays hidden for the whole run.
        ExlApp.Visible = False
        ExlApp.Visible = False

        ' The database path is fixed. If the file is missing, Open throws, and because this is
        ' inside the Try, Excel is still quit in Finally.
        Dim OleCnn0_1 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        OleCnn0_1.Open()
        ' 実施年月 is bound through the OLE DB positional placeholder ?, so only the order of the
        ' parameter matters, not the name given to AddWithValue. 整理番号 goes into the SQL text
        ' through Val, which turns the text box into a number: "00123" becomes 123, and text not
        ' starting with digits becomes 0.
        Dim 様式第四1 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), OleCnn0_1)
        様式第四1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' The table is filled while the connection is open, and the connection is closed right
        ' after. All later reads use only this in-memory copy.
        Dim 様式第四DT1 As New System.Data.DataTable
        様式第四1.Fill(様式第四DT1)
        OleCnn0_1.Close()

        ' Cells takes (row, column). Each loop writes the same value at a base row and at that row
        ' plus 64. For gyo = 1 the offset is 0 and for gyo = 2 it is 64, so row 33 is also written
        ' to row 97.
        With ExlSheet

            '傷病
            '傷病名１）～３）
            For gyo = 1 To 2 Step 1
                ' The three injury names go to column 23 of rows 33, 34 and 35, one name per row.
                .Cells(33 + (64 * (gyo - 1)), 23) = IIf(IsDBNull(様式第四DT1(0)("緊急時傷病名1").ToString), "", 様式第四DT1(0)("緊急時傷病名1").ToString)
            Next
            For gyo = 1 To 2 Step 1
                .Cells(34 + (64 * (gyo - 1)), 23) = IIf(IsDBNull(様式第四DT1(0)("緊急時傷病名2").ToString), "", 様式第四DT1(0)("緊急時傷病名2").ToString)
            Next
            For gyo = 1 To 2 Step 1
                .Cells(35 + (64 * (gyo - 1)), 23) = IIf(IsDBNull(様式第四DT1(0)("緊急時傷病名3").ToString), "", 様式第四DT1(0)("緊急時傷病名3").ToString)
            Next

            ' The start date is split into single characters, one per cell: characters 2 and 3, 5
            ' and 6, 8, and the last one. For a nine-character text such as "A12-34-56", the
            ' digits 1, 2, 3, 4, 5, 6 go to columns 100, 105, 115, 120, 130 and 135, and
            ' characters 1, 4 and 7 are skipped. Mid past the end of a shorter text gives an empty
            ' string.
            For gyo = 1 To 2 Step 1

                '開始年月日
                If IsDBNull(様式第四DT1(0)("緊急治療開始年月日1").ToString) = False Then
                    .Cells(33 + (64 * (gyo - 1)), 100) = Mid(様式第四DT1(0)("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells(33 + (64 * (gyo - 1)), 105) = Mid(様式第四DT1(0)("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(33 + (64 * (gyo - 1)), 115) = Mid(様式第四DT1(0)("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(33 + (64 * (gyo - 1)), 120) = Mid(様式第四DT1(0)("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(33 + (64 * (gyo - 1)), 130) = Mid(様式第四DT1(0)("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(33 + (64 * (gyo - 1)), 135) = Right(様式第四DT1(0)("緊急治療開始年月日1").ToString, 1)
                End If
            Next
            ' Same character split as above for the second start date, on row 34 (and 98).
            For gyo = 1 To 2 Step 1

                '開始年月日
                If IsDBNull(様式第四DT1(0)("緊急治療開始年月日2").ToString) = False Then
                    .Cells(34 + (64 * (gyo - 1)), 100) = Mid(様式第四DT1(0)("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(34 + (64 * (gyo - 1)), 105) = Mid(様式第四DT1(0)("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(34 + (64 * (gyo - 1)), 115) = Mid(様式第四DT1(0)("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(34 + (64 * (gyo - 1)), 120) = Mid(様式第四DT1(0)("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(34 + (64 * (gyo - 1)), 130) = Mid(様式第四DT1(0)("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(34 + (64 * (gyo - 1)), 135) = Right(様式第四DT1(0)("緊急治療開始年月日2").ToString, 1)
                End If
            Next
            ' Same character split for the third start date, on row 35 (and 99).
            For gyo = 1 To 2 Step 1

                '開始年月日
                If IsDBNull(様式第四DT1(0)("緊急治療開始年月日3").ToString) = False Then
                    .Cells(35 + (64 * (gyo - 1)), 100) = Mid(様式第四DT1(0)("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(35 + (64 * (gyo - 1)), 105) = Mid(様式第四DT1(0)("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(35 + (64 * (gyo - 1)), 115) = Mid(様式第四DT1(0)("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(35 + (64 * (gyo - 1)), 120) = Mid(様式第四DT1(0)("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(35 + (64 * (gyo - 1)), 130) = Mid(様式第四DT1(0)("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(35 + (64 * (gyo - 1)), 135) = Right(様式第四DT1(0)("緊急治療開始年月日3").ToString, 1)
                End If
            Next

            '緊急時治療管理
            For gyo = 1 To 2 Step 1

                '緊急時治療管理の単位数
                If IsDBNull(様式第四DT1(0)("緊急時治療管理単位数計").ToString) = False Then
                    ' The units total goes to column 36 of row 36. 緊急時治療管理単位数 goes to column 54
                    ' and the day count to columns 72 and 76 of that same row.
                    .Cells(36 + (64 * (gyo - 1)), 36) = 様式第四DT1(0)("緊急時治療管理単位数計").ToString
                End If
            Next
            For gyo = 1 To 2 Step 1

                '緊急時治療管理の単位数
                If IsDBNull(様式第四DT1(0)("緊急時治療管理単位数").ToString) = False Then
                    .Cells(36 + (64 * (gyo - 1)), 54) = 様式第四DT1(0)("緊急時治療管理単位数").ToString
                End If
            Next
            For gyo = 1 To 2 Step 1

                '緊急時治療管理の日数
                If IsDBNull(様式第四DT1(0)("緊急時治療管理日").ToString) = False Then
                    ' The day count is split into tens and ones. "12" writes 1 and 2. "7" leaves
                    ' the tens cell blank and writes 7. A text of three or more characters writes
                    ' only its last character.
                    .Cells(36 + (64 * (gyo - 1)), 72) = IIf(Len(様式第四DT1(0)("緊急時治療管理日").ToString) = 2, Left(様式第四DT1(0)("緊急時治療管理日").ToString, 1), "")
                    .Cells(36 + (64 * (gyo - 1)), 76) = Right(様式第四DT1(0)("緊急時治療管理日").ToString, 1)
                End If
            Next


            'リハビリテーション
            For gyo = 1 To 2 Step 1
                ' Each treatment amount is written as its stored text into column 36, one row per
                ' item, rows 37 to 41.
                If IsDBNull(様式第四DT1(0)("リハビリテーション").ToString) = False Then
                    .Cells(37 + (64 * (gyo - 1)), 36) = 様式第四DT1(0)("リハビリテーション").ToString
                End If
            Next

            '処置
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("処置").ToString) = False Then
                    .Cells(38 + (64 * (gyo - 1)), 36) = 様式第四DT1(0)("処置").ToString
                End If
            Next

            '手術
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("手術").ToString) = False Then
                    .Cells(39 + (64 * (gyo - 1)), 36) = 様式第四DT1(0)("手術").ToString
                End If
            Next

            '麻酔
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("麻酔").ToString) = False Then
                    .Cells(40 + (64 * (gyo - 1)), 36) = 様式第四DT1(0)("麻酔").ToString
                End If
            Next

            '放射線治療
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("放射線治療").ToString) = False Then
                    .Cells(41 + (64 * (gyo - 1)), 36) = 様式第四DT1(0)("放射線治療").ToString
                End If
            Next

            '合計
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("合計").ToString) = False Then
                    ' The total cell is not copied from the stored 合計 column, which is only read
                    ' in the check above. It is recomputed as the sum of Val over the five
                    ' treatment columns, where an empty text counts as 0. For example, 120, empty,
                    ' 30, empty, empty gives 150.
                    .Cells(42 + (64 * (gyo - 1)), 36) = IIf(IsDBNull(様式第四DT1(0)("リハビリテーション").ToString), 0, Val(様式第四DT1(0)("リハビリテーション").ToString)) + _
                                                                IIf(IsDBNull(様式第四DT1(0)("処置").ToString), 0, Val(様式第四DT1(0)("処置").ToString)) + _
                                                                IIf(IsDBNull(様式第四DT1(0)("手術").ToString), 0, Val(様式第四DT1(0)("手術").ToString)) + _
                                                                IIf(IsDBNull(様式第四DT1(0)("麻酔").ToString), 0, Val(様式第四DT1(0)("麻酔").ToString)) + _
                                                                IIf(IsDBNull(様式第四DT1(0)("放射線治療").ToString), 0, Val(様式第四DT1(0)("放射線治療").ToString))
                End If
            Next
            '往診料及び緊急時施設療養費
            '往診日数
            For gyo = 1 To 2 Step 1
                ' Visit days use the same tens/ones split as the day count above, in columns 19
                ' and 23 of row 43. The clinic name follows in column 44.
                If IsDBNull(様式第四DT1(0)("往診日数").ToString) = False Then
                    .Cells(43 + (64 * (gyo - 1)), 19) = IIf(Len(様式第四DT1(0)("往診日数").ToString) = 2, Left(様式第四DT1(0)("往診日数").ToString, 1), "")
                    .Cells(43 + (64 * (gyo - 1)), 23) = Right(様式第四DT1(0)("往診日数").ToString, 1)
                End If
            Next
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("往診医療機関名").ToString) = False Then
                    .Cells(43 + (64 * (gyo - 1)), 44) = 様式第四DT1(0)("往診医療機関名").ToString
                End If
            Next
            '通院日数
            For gyo = 1 To 2 Step 1
                ' Outpatient days and the outpatient clinic name share row 43 with the visit
                ' fields, in columns 91, 95 and 116.
                If IsDBNull(様式第四DT1(0)("通院日数").ToString) = False Then
                    .Cells(43 + (64 * (gyo - 1)), 91) = IIf(Len(様式第四DT1(0)("通院日数").ToString) = 2, Left(様式第四DT1(0)("通院日数").ToString, 1), "")
                    .Cells(43 + (64 * (gyo - 1)), 95) = Right(様式第四DT1(0)("通院日数").ToString, 1)
                End If
            Next
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("通院医療機関名").ToString) = False Then
                    .Cells(43 + (64 * (gyo - 1)), 116) = 様式第四DT1(0)("通院医療機関名").ToString
                End If
            Next
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("摘要").ToString) = False Then
                    ' The 摘要 text goes to row 38, column 54, on the same row as the 処置 amount in
                    ' column 36.
                    .Cells(38 + (64 * (gyo - 1)), 54) = 様式第四DT1(0)("摘要").ToString
                End If
            Next

            'サービス内容／＊明細／サービス内容
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("サービス内容1").ToString) = False Then
                    ' Service contents for the four lines go to rows 56 to 59 and are renamed
                    ' before writing. Text of five or more characters ending in 食費 becomes 食費.
                    ' Otherwise, text ending in 室 becomes 居住費. Anything else is written unchanged,
                    ' so a four-character text ending in 食費 stays as it is.
                    .Cells(56 + (64 * (gyo - 1)), 6) = IIf((Len(様式第四DT1(0)("サービス内容1").ToString) >= 5) And (様式第四DT1(0)("サービス内容1").ToString Like "*食費"), _
                                                                            "食費", IIf(様式第四DT1(0)("サービス内容1").ToString Like "*室", "居住費", 様式第四DT1(0)("サービス内容1").ToString))
                End If
                If IsDBNull(様式第四DT1(0)("サービス内容2").ToString) = False Then
                    .Cells(57 + (64 * (gyo - 1)), 6) = IIf((Len(様式第四DT1(0)("サービス内容2").ToString) >= 5) And (様式第四DT1(0)("サービス内容2").ToString Like "*食費"), _
                                                                            "食費", IIf(様式第四DT1(0)("サービス内容2").ToString Like "*室", "居住費", 様式第四DT1(0)("サービス内容2").ToString))
                End If
                If IsDBNull(様式第四DT1(0)("サービス内容3").ToString) = False Then
                    .Cells(58 + (64 * (gyo - 1)), 6) = IIf((Len(様式第四DT1(0)("サービス内容3").ToString) >= 5) And (様式第四DT1(0)("サービス内容3").ToString Like "*食費"), _
                                                                            "食費", IIf(様式第四DT1(0)("サービス内容3").ToString Like "*室", "居住費", 様式第四DT1(0)("サービス内容3").ToString))
                End If
                If IsDBNull(様式第四DT1(0)("サービス内容4").ToString) = False Then
                    .Cells(59 + (64 * (gyo - 1)), 6) = IIf((Len(様式第四DT1(0)("サービス内容4").ToString) >= 5) And (様式第四DT1(0)("サービス内容4").ToString Like "*食費"), _
                                                                            "食費", IIf(様式第四DT1(0)("サービス内容4").ToString Like "*室", "居住費", 様式第四DT1(0)("サービス内容4").ToString))
                End If
            Next

            'サービスコード
            For gyo = 1 To 2 Step 1
                If IsDBNull(様式第四DT1(0)("サービスコード1").ToString) = False Then
                    ' Each service code character gets its own cell, in columns 25 to 40 in steps
                    ' of 3: the first character, characters 2 to 5, then the last. A six-character
                    ' code fills the six cells in order. A five-character code leaves Mid empty
                    ' only for nothing, but Right still writes its last character, so that
                    ' character appears in both column 37 and column 40.
                    .Cells(56 + (64 * (gyo - 1)), 25) = Left(様式第四DT1(0)("サービスコード1").ToString, 1)

                    .Cells(56 + (64 * (gyo - 1)), 28) = Mid(様式第四DT1(0)("サービスコード1").ToString, 2, 1)
                    .Cells(56 + (64 * (gyo - 1)), 31) = Mid(様式第四DT1(0)("サービスコード1").ToString, 3, 1)
                    .Cells(56 + (64 * (gyo - 1)), 34) = Mid(様式第四DT1(0)("サービスコード1").ToString, 4, 1)
                    .Cells(56 + (64 * (gyo - 1)), 37) = Mid(様式第四DT1(0)("サービスコード1").ToString, 5, 1)

                    .Cells(56 + (64 * (gyo - 1)), 40) = Right(様式第四DT1(0)("サービスコード1").ToString, 1)
                End If
                If IsDBNull(様式第四DT1(0)("サービスコード2").ToString) = False Then
                    .Cells(57 + (64 * (gyo - 1)), 25) = Left(様式第四DT1(0)("サービスコード2").ToString, 1)

                    .Cells(57 + (64 * (gyo - 1)), 28) = Mid(様式第四DT1(0)("サービスコード2").ToString, 2, 1)
                    .Cells(57 + (64 * (gyo - 1)), 31) = Mid(様式第四DT1(0)("サービスコード2").ToString, 3, 1)
                    .Cells(57 + (64 * (gyo - 1)), 34) = Mid(様式第四DT1(0)("サービスコード2").ToString, 4, 1)
                    .Cells(57 + (64 * (gyo - 1)), 37) = Mid(様式第四DT1(0)("サービスコード2").ToString, 5, 1)

                    .Cells(57 + (64 * (gyo - 1)), 40) = Right(様式第四DT1(0)("サービスコード2").ToString, 1)
                End If
                If IsDBNull(様式第四DT1(0)("サービスコード3").ToString) = False Then
                    .Cells(58 + (64 * (gyo - 1)), 25) = Left(様式第四DT1(0)("サービスコード3").ToString, 1)

                    .Cells(58 + (64 * (gyo - 1)), 28) = Mid(様式第四DT1(0)("サービスコード3").ToString, 2, 1)
                    .Cells(58 + (64 * (gyo - 1)), 31) = Mid(様式第四DT1(0)("サービスコード3").ToString, 3, 1)
                    .Cells(58 + (64 * (gyo - 1)), 34) = Mid(様式第四DT1(0)("サービスコード3").ToString, 4, 1)
                    .Cells(58 + (64 * (gyo - 1)), 37) = Mid(様式第四DT1(0)("サービスコード3").ToString, 5, 1)

                    .Cells(58 + (64 * (gyo - 1)), 40) = Right(様式第四DT1(0)("サービスコード3").ToString, 1)
                End If
                If IsDBNull(様式第四DT1(0)("サービスコード4").ToString) = False Then
                    .Cells(59 + (64 * (gyo - 1)), 25) = Left(様式第四DT1(0)("サービスコード4").ToString, 1)

                    .Cells(59 + (64 * (gyo - 1)), 28) = Mid(様式第四DT1(0)("サービスコード4").ToString, 2, 1)
                    .Cells(59 + (64 * (gyo - 1)), 31) = Mid(様式第四DT1(0)("サービスコード4").ToString, 3, 1)
                    .Cells(59 + (64 * (gyo - 1)), 34) = Mid(様式第四DT1(0)("サービスコード4").ToString, 4, 1)
                    .Cells(59 + (64 * (gyo - 1)), 37) = Mid(様式第四DT1(0)("サービスコード4").ToString, 5, 1)

                    .Cells(59 + (64 * (gyo - 1)), 40) = Right(様式第四DT1(0)("サービスコード4").ToString, 1)
                End If


            Next

            For gyo = 1 To 2 Step 1

                ' This check reads the field value itself, so a null 費用単価1 leaves all four cells
                ' of row 56 (and 120) as they already are in the workbook.
                If IsDBNull(様式第四DT1(0)("費用単価1")) = False Then
                    ' The amount is right-aligned into four one-digit cells, columns 43, 46, 49
                    ' and 52, according to its length. "1234" gives 1, 2, 3, 4. "850" gives blank,
                    ' 8, 5, 0. "65" gives blank, blank, 6, 5. A single digit fills only column 52.
                    ' A value of five or more characters matches no length test, so only its last
                    ' digit appears.
                    .Cells(56 + (64 * (gyo - 1)), 43) = IIf(Len(様式第四DT1(0)("費用単価1").ToString) = 4, Left(様式第四DT1(0)("費用単価1").ToString, 1), "")
                    .Cells(56 + (64 * (gyo - 1)), 46) = IIf(Len(様式第四DT1(0)("費用単価1").ToString) = 4, Mid(様式第四DT1(0)("費用単価1").ToString, 2, 1), _
                                                                            IIf(Len(様式第四DT1(0)("費用単価1").ToString) = 3, Left(様式第四DT1(0)("費用単価1").ToString, 1), ""))
                    .Cells(56 + (64 * (gyo - 1)), 49) = IIf(Len(様式第四DT1(0)("費用単価1").ToString) = 4, Mid(様式第四DT1(0)("費用単価1").ToString, 3, 1), _
                                                    IIf(Len(様式第四DT1(0)("費用単価1").ToString) = 3, Mid(様式第四DT1(0)("費用単価1").ToString, 2, 1), _
                                                    IIf(Len(様式第四DT1(0)("費用単価1").ToString) = 2, Left(様式第四DT1(0)("費用単価1").ToString, 1), "")))
                    ' The ones cell compares the text with 0 as a number. A zero amount therefore
                    ' leaves all four cells blank instead of writing 0, and text that is not
                    ' numeric makes this comparison throw.
                    .Cells(56 + (64 * (gyo - 1)), 52) = IIf(様式第四DT1(0)("費用単価1").ToString = 0, "", Right(様式第四DT1(0)("費用単価1").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("費用単価2")) = False Then
                    .Cells(57 + (64 * (gyo - 1)), 43) = IIf(Len(様式第四DT1(0)("費用単価2").ToString) = 4, Left(様式第四DT1(0)("費用単価2").ToString, 1), "")
                    .Cells(57 + (64 * (gyo - 1)), 46) = IIf(Len(様式第四DT1(0)("費用単価2").ToString) = 4, Mid(様式第四DT1(0)("費用単価2").ToString, 2, 1), _
                                                                            IIf(Len(様式第四DT1(0)("費用単価2").ToString) = 3, Left(様式第四DT1(0)("費用単価2").ToString, 1), ""))
                    .Cells(57 + (64 * (gyo - 1)), 49) = IIf(Len(様式第四DT1(0)("費用単価2").ToString) = 4, Mid(様式第四DT1(0)("費用単価2").ToString, 3, 1), _
                                                    IIf(Len(様式第四DT1(0)("費用単価2").ToString) = 3, Mid(様式第四DT1(0)("費用単価2").ToString, 2, 1), _
                                                    IIf(Len(様式第四DT1(0)("費用単価2").ToString) = 2, Left(様式第四DT1(0)("費用単価2").ToString, 1), "")))
                    .Cells(57 + (64 * (gyo - 1)), 52) = IIf(様式第四DT1(0)("費用単価2").ToString = 0, "", Right(様式第四DT1(0)("費用単価2").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("費用単価3")) = False Then
                    .Cells(58 + (64 * (gyo - 1)), 43) = IIf(Len(様式第四DT1(0)("費用単価3").ToString) = 4, Left(様式第四DT1(0)("費用単価3").ToString, 1), "")
                    .Cells(58 + (64 * (gyo - 1)), 46) = IIf(Len(様式第四DT1(0)("費用単価3").ToString) = 4, Mid(様式第四DT1(0)("費用単価3").ToString, 2, 1), _
                                                                            IIf(Len(様式第四DT1(0)("費用単価3").ToString) = 3, Left(様式第四DT1(0)("費用単価3").ToString, 1), ""))
                    .Cells(58 + (64 * (gyo - 1)), 49) = IIf(Len(様式第四DT1(0)("費用単価3").ToString) = 4, Mid(様式第四DT1(0)("費用単価3").ToString, 3, 1), _
                                                    IIf(Len(様式第四DT1(0)("費用単価3").ToString) = 3, Mid(様式第四DT1(0)("費用単価3").ToString, 2, 1), _
                                                    IIf(Len(様式第四DT1(0)("費用単価3").ToString) = 2, Left(様式第四DT1(0)("費用単価3").ToString, 1), "")))
                    .Cells(58 + (64 * (gyo - 1)), 52) = IIf(様式第四DT1(0)("費用単価3").ToString = 0, "", Right(様式第四DT1(0)("費用単価3").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("費用単価4")) = False Then
                    .Cells(59 + (64 * (gyo - 1)), 43) = IIf(Len(様式第四DT1(0)("費用単価4").ToString) = 4, Left(様式第四DT1(0)("費用単価4").ToString, 1), "")
                    .Cells(59 + (64 * (gyo - 1)), 46) = IIf(Len(様式第四DT1(0)("費用単価4").ToString) = 4, Mid(様式第四DT1(0)("費用単価4").ToString, 2, 1), _
                                                                            IIf(Len(様式第四DT1(0)("費用単価4").ToString) = 3, Left(様式第四DT1(0)("費用単価4").ToString, 1), ""))
                    .Cells(59 + (64 * (gyo - 1)), 49) = IIf(Len(様式第四DT1(0)("費用単価4").ToString) = 4, Mid(様式第四DT1(0)("費用単価4").ToString, 3, 1), _
                                                    IIf(Len(様式第四DT1(0)("費用単価4").ToString) = 3, Mid(様式第四DT1(0)("費用単価4").ToString, 2, 1), _
                                                    IIf(Len(様式第四DT1(0)("費用単価4").ToString) = 2, Left(様式第四DT1(0)("費用単価4").ToString, 1), "")))
                    .Cells(59 + (64 * (gyo - 1)), 52) = IIf(様式第四DT1(0)("費用単価4").ToString = 0, "", Right(様式第四DT1(0)("費用単価4").ToString, 1))
                End If
            Next

            '負担限度額
            For gyo = 1 To 2 Step 1

                ' 負担限度額 uses the same four-cell split as 費用単価, in columns 55, 58, 61 and 64. It
                ' has the same null check on the field value and the same blank for zero.
                If IsDBNull(様式第四DT1(0)("負担限度額1")) = False Then
                    .Cells(56 + (64 * (gyo - 1)), 55) = IIf(Len(様式第四DT1(0)("負担限度額1").ToString) = 4, Left(様式第四DT1(0)("負担限度額1").ToString, 1), "")
                    .Cells(56 + (64 * (gyo - 1)), 58) = IIf(Len(様式第四DT1(0)("負担限度額1").ToString) = 4, Mid(様式第四DT1(0)("負担限度額1").ToString, 2, 1), _
                                                                            IIf(Len(様式第四DT1(0)("負担限度額1").ToString) = 3, Left(様式第四DT1(0)("負担限度額1").ToString, 1), ""))
                    .Cells(56 + (64 * (gyo - 1)), 61) = IIf(Len(様式第四DT1(0)("負担限度額1").ToString) = 4, Mid(様式第四DT1(0)("負担限度額1").ToString, 3, 1), _
                                                    IIf(Len(様式第四DT1(0)("負担限度額1").ToString) = 3, Mid(様式第四DT1(0)("負担限度額1").ToString, 2, 1), _
                                                    IIf(Len(様式第四DT1(0)("負担限度額1").ToString) = 2, Left(様式第四DT1(0)("負担限度額1").ToString, 1), "")))
                    .Cells(56 + (64 * (gyo - 1)), 64) = IIf(様式第四DT1(0)("負担限度額1").ToString = 0, "", Right(様式第四DT1(0)("負担限度額1").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("負担限度額2")) = False Then
                    .Cells(57 + (64 * (gyo - 1)), 55) = IIf(Len(様式第四DT1(0)("負担限度額2").ToString) = 4, Left(様式第四DT1(0)("負担限度額2").ToString, 1), "")
                    .Cells(57 + (64 * (gyo - 1)), 58) = IIf(Len(様式第四DT1(0)("負担限度額2").ToString) = 4, Mid(様式第四DT1(0)("負担限度額2").ToString, 2, 1), _
                                                                            IIf(Len(様式第四DT1(0)("負担限度額2").ToString) = 3, Left(様式第四DT1(0)("負担限度額2").ToString, 1), ""))
                    .Cells(57 + (64 * (gyo - 1)), 61) = IIf(Len(様式第四DT1(0)("負担限度額2").ToString) = 4, Mid(様式第四DT1(0)("負担限度額2").ToString, 3, 1), _
                                                    IIf(Len(様式第四DT1(0)("負担限度額2").ToString) = 3, Mid(様式第四DT1(0)("負担限度額2").ToString, 2, 1), _
                                                    IIf(Len(様式第四DT1(0)("負担限度額2").ToString) = 2, Left(様式第四DT1(0)("負担限度額2").ToString, 1), "")))
                    .Cells(57 + (64 * (gyo - 1)), 64) = IIf(様式第四DT1(0)("負担限度額2").ToString = 0, "", Right(様式第四DT1(0)("負担限度額2").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("負担限度額3")) = False Then
                    .Cells(58 + (64 * (gyo - 1)), 55) = IIf(Len(様式第四DT1(0)("負担限度額3").ToString) = 4, Left(様式第四DT1(0)("負担限度額3").ToString, 1), "")
                    .Cells(58 + (64 * (gyo - 1)), 58) = IIf(Len(様式第四DT1(0)("負担限度額3").ToString) = 4, Mid(様式第四DT1(0)("負担限度額3").ToString, 2, 1), _
                                                                            IIf(Len(様式第四DT1(0)("負担限度額3").ToString) = 3, Left(様式第四DT1(0)("負担限度額3").ToString, 1), ""))
                    .Cells(58 + (64 * (gyo - 1)), 61) = IIf(Len(様式第四DT1(0)("負担限度額3").ToString) = 4, Mid(様式第四DT1(0)("負担限度額3").ToString, 3, 1), _
                                                    IIf(Len(様式第四DT1(0)("負担限度額3").ToString) = 3, Mid(様式第四DT1(0)("負担限度額3").ToString, 2, 1), _
                                                    IIf(Len(様式第四DT1(0)("負担限度額3").ToString) = 2, Left(様式第四DT1(0)("負担限度額3").ToString, 1), "")))
                    .Cells(58 + (64 * (gyo - 1)), 64) = IIf(様式第四DT1(0)("負担限度額3").ToString = 0, "", Right(様式第四DT1(0)("負担限度額3").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("負担限度額4")) = False Then
                    .Cells(59 + (64 * (gyo - 1)), 55) = IIf(Len(様式第四DT1(0)("負担限度額4").ToString) = 4, Left(様式第四DT1(0)("負担限度額4").ToString, 1), "")
                    .Cells(59 + (64 * (gyo - 1)), 58) = IIf(Len(様式第四DT1(0)("負担限度額4").ToString) = 4, Mid(様式第四DT1(0)("負担限度額4").ToString, 2, 1), _
                                                                            IIf(Len(様式第四DT1(0)("負担限度額4").ToString) = 3, Left(様式第四DT1(0)("負担限度額4").ToString, 1), ""))
                    .Cells(59 + (64 * (gyo - 1)), 61) = IIf(Len(様式第四DT1(0)("負担限度額4").ToString) = 4, Mid(様式第四DT1(0)("負担限度額4").ToString, 3, 1), _
                                                    IIf(Len(様式第四DT1(0)("負担限度額4").ToString) = 3, Mid(様式第四DT1(0)("負担限度額4").ToString, 2, 1), _
                                                    IIf(Len(様式第四DT1(0)("負担限度額4").ToString) = 2, Left(様式第四DT1(0)("負担限度額4").ToString, 1), "")))
                    .Cells(59 + (64 * (gyo - 1)), 64) = IIf(様式第四DT1(0)("負担限度額4").ToString = 0, "", Right(様式第四DT1(0)("負担限度額4").ToString, 1))
                End If
            Next

            '日数
            For gyo = 1 To 2 Step 1

                ' Days per line use two cells, columns 67 and 70. "15" gives 1 and 5, "8" gives
                ' blank and 8, and 0 leaves both cells blank. A value of three or more characters
                ' writes only its last digit.
                If IsDBNull(様式第四DT1(0)("日数1")) = False Then
                    .Cells(56 + (64 * (gyo - 1)), 67) = IIf(Len(様式第四DT1(0)("日数1").ToString) = 2, Left(様式第四DT1(0)("日数1").ToString, 1), "")
                    .Cells(56 + (64 * (gyo - 1)), 70) = IIf(様式第四DT1(0)("日数1").ToString = 0, "", _
                                                    Right(様式第四DT1(0)("日数1").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("日数2")) = False Then
                    .Cells(57 + (64 * (gyo - 1)), 67) = IIf(Len(様式第四DT1(0)("日数2").ToString) = 2, Left(様式第四DT1(0)("日数2").ToString, 1), "")
                    .Cells(57 + (64 * (gyo - 1)), 70) = IIf(様式第四DT1(0)("日数2").ToString = 0, "", _
                                                    Right(様式第四DT1(0)("日数2").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("日数3")) = False Then
                    .Cells(58 + (64 * (gyo - 1)), 67) = IIf(Len(様式第四DT1(0)("日数3").ToString) = 2, Left(様式第四DT1(0)("日数3").ToString, 1), "")
                    .Cells(58 + (64 * (gyo - 1)), 70) = IIf(様式第四DT1(0)("日数3").ToString = 0, "", _
                                                    Right(様式第四DT1(0)("日数3").ToString, 1))
                End If
                If IsDBNull(様式第四DT1(0)("日数4")) = False Then
                    .Cells(59 + (64 * (gyo - 1)), 67) = IIf(Len(様式第四DT1(0)("日数4").ToString) = 2, Left(様式第四DT1(0)("日数4").ToString, 1), "")
                    .Cells(59 + (64 * (gyo - 1)), 70) = IIf(様式第四DT1(0)("日数4").ToString = 0, "", _
                                                    Right(様式第四DT1(0)("日数4").ToString, 1))
                End If
            Next
        End With

        ' Alerts are turned off so that SaveAs over the file just opened does not stop to ask
        ' whether to replace it.
        ExlApp.DisplayAlerts = False
        ' Version is compared as a number. Below 12 nothing is saved, and the workbook stays open
        ' until Quit in the Finally block, which runs with alerts off.
        If ExlApp.Version >= 12.0 Then
            ' SpecialFolder.Personal is the current user's Documents folder. The file name matches
            ' the one opened above.
            Dim saveFileName As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & _
                                            "\居宅サービス介護給付費明細書（様式第四の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' In this new Excel instance the workbook opened above is the only one, so
            ' ActiveWorkbook refers to it.
            ExlApp.ActiveWorkbook.SaveAs(saveFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook has just been saved under its name, so closing with True writes to the
            ' Documents file again.
            ExlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored after the save, and the Finally block turns them off again before
        ' Quit.
        ExlApp.DisplayAlerts = True

        Finally
            ' Runs on success and after any exception inside the Try. The wrappers go to
            ' MRComObject from the sheet outward to the Workbooks collection. The application's
            ' own wrapper is passed last, after Quit. A variable not yet assigned when an
            ' exception hit is still Nothing here.
            MRComObject(ExlSheet)
            MRComObject(ExlSheets)
            MRComObject(ExlBook)
            MRComObject(ExlBooks)
            ' Alerts are switched off again so that Quit does not prompt about unsaved changes,
            ' for instance when the version check skipped the save.
            ExlApp.DisplayAlerts = False
            ExlApp.Quit()
            MRComObject(ExlApp)
        End Try
    End Sub
End Module
