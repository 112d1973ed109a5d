' Fills an existing Excel workbook in the user's documents folder with one record from the 様式第四
' table and saves it back to the same path. The workbook name is built from the 氏名 and cbo実施年月
' controls on the 提供サービス_実績フォロー form, and the database query is keyed by that form's cbo実施年月 and
' txt整理番号. The record is read once into a DataTable before any cell is written. Each field is then
' written into two copies of the same block on the first worksheet, 64 rows apart. The Excel
' instance is created outside the Try block, so the Finally block can always quit it and pass it
' to MRComObject.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Partial Module 帳票サービス提供証明書5複数公費2作成

    ''' <summary>
    ''' The workbook for the current 氏名 and 実施年月 must already exist in the documents folder, because
    ''' it is opened rather than created here. The form controls must hold the values for that same
    ''' workbook and record.
    ''' </summary>
    Public Sub 様式第四3()

        '変数定義
        Dim Excel1 As Excel.Application
        Dim Excel2 As Excel.Workbooks
        Dim Excel3 As Excel.Workbook
        Dim Excel4 As Excel.Sheets
        Dim Excel5 As Excel.Worksheet
        Dim 保存時ファイル名 As String

        Dim i As Integer

        ' This is created before Try, so a failure in Open, the query or any cell write still
        ' reaches the Finally block with a live application to quit.
        Excel1 = New Excel.Application
        Try
        Excel2 = Excel1.Workbooks
        ' The third argument opens the workbook with ReadOnly set to False, so SaveAs can later
        ' write over it. The file name expression is repeated for 保存時ファイル名 below, so a change to
        ' one must be made to both.
        Excel3 = Excel2.Open(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , False)
        Excel4 = Excel3.Worksheets
        ' All writes below go to the first worksheet only. Any other sheets are left as they are.
        Excel5 = Excel4.Item(1)
        Excel1.Visible = False

        Dim swData As OleDb.OleDbConnection
        Dim SRDT As OleDb.OleDbDataAdapter
        Dim Stbl As DataTable

        Excel1.Visible = False

        ' The connection is used only for the single Fill below and is closed straight after it.
        ' No database access happens while the cells are written.
        swData = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        swData.Open()

        '要介護者のデータの抽出
        SRDT = New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), swData)
        SRDT.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Stbl = New DataTable
        ' The table is filled and the connection is closed before Excel is touched. Every read
        ' below goes through Stbl(0), so only that record is printed.
        SRDT.Fill(Stbl)
        swData.Close()

        ' Every block inside this With runs i from 1 to 2 and writes to row base + 64*(i-1). For
        ' example, base 33 gives rows 33 and 97, so both copies of the form get the same values.
        With Excel5

            '傷病名記述
            For i = 1 To 2
                ' The test is made on the ToString result, and IsDBNull of a string is False. A
                ' null column therefore reaches the cell as DBNull's ToString, which is an empty
                ' string, rather than through the "" branch.
                .Cells(33 + 64 * (i - 1), 23) = IIf(IsDBNull(Stbl(0).Item("緊急時傷病名1").ToString), "", Stbl(0).Item("緊急時傷病名1").ToString)
            Next i
            For i = 1 To 2
                .Cells(34 + 64 * (i - 1), 23) = IIf(IsDBNull(Stbl(0).Item("緊急時傷病名2").ToString), "", Stbl(0).Item("緊急時傷病名2").ToString)
            Next i
            For i = 1 To 2
                .Cells(35 + 64 * (i - 1), 23) = IIf(IsDBNull(Stbl(0).Item("緊急時傷病名3").ToString), "", Stbl(0).Item("緊急時傷病名3").ToString)
            Next i

            '緊急治療開始の日付
            For i = 1 To 2
                ' Six characters of the date string go to six separate cells. Characters 2, 3, 5,
                ' 6 and 8 and the last character go to columns 100, 105, 115, 120, 130 and 135.
                ' For a string "abcdefghi", the cells get b, c, e, f, h and i, and characters 1, 4
                ' and 7 are skipped. Because the guard tests a string, it passes even for a null
                ' column, and the Mid calls on the empty string then write blanks.
                If Not (IsDBNull(Stbl(0).Item("緊急治療開始年月日1").ToString)) = True Then
                    .Cells(33 + 64 * (i - 1), 100) = Mid(Stbl(0).Item("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells(33 + 64 * (i - 1), 105) = Mid(Stbl(0).Item("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(33 + 64 * (i - 1), 115) = Mid(Stbl(0).Item("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(33 + 64 * (i - 1), 120) = Mid(Stbl(0).Item("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(33 + 64 * (i - 1), 130) = Mid(Stbl(0).Item("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(33 + 64 * (i - 1), 135) = Right(Stbl(0).Item("緊急治療開始年月日1").ToString, 1)
                End If
            Next i

            For i = 1 To 2
                ' This is the same layout as 緊急治療開始年月日1, one row lower, at rows 34 and 98.
                If Not (IsDBNull(Stbl(0).Item("緊急治療開始年月日2").ToString)) = True Then
                    .Cells(34 + 64 * (i - 1), 100) = Mid(Stbl(0).Item("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(34 + 64 * (i - 1), 105) = Mid(Stbl(0).Item("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(34 + 64 * (i - 1), 115) = Mid(Stbl(0).Item("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(34 + 64 * (i - 1), 120) = Mid(Stbl(0).Item("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(34 + 64 * (i - 1), 130) = Mid(Stbl(0).Item("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(34 + 64 * (i - 1), 135) = Right(Stbl(0).Item("緊急治療開始年月日2").ToString, 1)
                End If
            Next i

            For i = 1 To 2
                ' This is the same layout again, at rows 35 and 99.
                If Not (IsDBNull(Stbl(0).Item("緊急治療開始年月日3").ToString)) = True Then
                    .Cells(35 + 64 * (i - 1), 100) = Mid(Stbl(0).Item("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(35 + 64 * (i - 1), 105) = Mid(Stbl(0).Item("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(35 + 64 * (i - 1), 115) = Mid(Stbl(0).Item("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(35 + 64 * (i - 1), 120) = Mid(Stbl(0).Item("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(35 + 64 * (i - 1), 130) = Mid(Stbl(0).Item("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(35 + 64 * (i - 1), 135) = Right(Stbl(0).Item("緊急治療開始年月日3").ToString, 1)
                End If
            Next i

            '緊急時治療管理単位数計
            For i = 1 To 2
                ' Row 36 holds three values side by side: this total at column 36, 緊急時治療管理単位数 at
                ' column 54 and the day count at columns 72 and 76.
                If Not (IsDBNull(Stbl(0).Item("緊急時治療管理単位数計").ToString)) = True Then
                    .Cells(36 + 64 * (i - 1), 36) = Stbl(0).Item("緊急時治療管理単位数計").ToString
                End If
            Next i

            '緊急時治療管理単位数

            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("緊急時治療管理単位数").ToString)) = True Then
                    .Cells(36 + 64 * (i - 1), 54) = Stbl(0).Item("緊急時治療管理単位数").ToString
                End If
            Next i

            '緊急時治療管理日数
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("緊急時治療管理日").ToString)) = True Then
                    ' The day count is split into a tens cell and a units cell. "12" gives 1 and
                    ' 2, and "7" gives a blank and 7. With three or more characters, the tens cell
                    ' is blank and only the last digit is kept.
                    .Cells(36 + 64 * (i - 1), 72) = IIf(Len(Stbl(0).Item("緊急時治療管理日").ToString) = 2, Left(Stbl(0).Item("緊急時治療管理日").ToString, 1), "")
                    .Cells(36 + 64 * (i - 1), 76) = Right(Stbl(0).Item("緊急時治療管理日").ToString, 1)
                End If
            Next i

            'リハビリテーション
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("リハビリテーション").ToString)) = True Then
                    ' リハビリテーション, 処置, 手術, 麻酔 and 放射線治療 each fill column 36 on rows 37 to 41, and
                    ' their sum goes to row 42 below.
                    .Cells(37 + 64 * (i - 1), 36) = Stbl(0).Item("リハビリテーション").ToString
                End If
            Next i

            '処置
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("処置").ToString)) = True Then
                    .Cells(38 + 64 * (i - 1), 36) = Stbl(0).Item("処置").ToString
                End If
            Next i

            '手術
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("手術").ToString)) = True Then
                    .Cells(39 + 64 * (i - 1), 36) = Stbl(0).Item("手術").ToString
                End If
            Next i

            '麻酔
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("麻酔").ToString)) = True Then
                    .Cells(40 + 64 * (i - 1), 36) = Stbl(0).Item("麻酔").ToString
                End If
            Next i

            '放射線治療
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("放射線治療").ToString)) = True Then
                    .Cells(41 + 64 * (i - 1), 36) = Stbl(0).Item("放射線治療").ToString
                End If
            Next i

            '合計
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("合計").ToString)) = True Then
                    ' The 合計 column is only used by the guard. The printed total is recomputed
                    ' from the five amounts above with Val, and Val of an empty string is 0. For
                    ' example, "120", "30", "", "" and "5" give 155.
                    .Cells(42 + 64 * (i - 1), 36) = IIf(IsDBNull(Stbl(0).Item("リハビリテーション").ToString), 0, Val(Stbl(0).Item("リハビリテーション").ToString)) + _
                                                    IIf(IsDBNull(Stbl(0).Item("処置").ToString), 0, Val(Stbl(0).Item("処置").ToString)) + _
                                                    IIf(IsDBNull(Stbl(0).Item("手術").ToString), 0, Val(Stbl(0).Item("手術").ToString)) + _
                                                    IIf(IsDBNull(Stbl(0).Item("麻酔").ToString), 0, Val(Stbl(0).Item("麻酔").ToString)) + _
                                                    IIf(IsDBNull(Stbl(0).Item("放射線治療").ToString), 0, Val(Stbl(0).Item("放射線治療").ToString))
                End If
            Next i

            '往診日数
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("往診日数").ToString)) = True Then
                    ' This uses the same tens and units split as the day count in row 36. "3"
                    ' writes a blank to column 19 and 3 to column 23.
                    .Cells(43 + 64 * (i - 1), 19) = IIf(Len(Stbl(0).Item("往診日数").ToString) = 2, Left(Stbl(0).Item("往診日数").ToString, 1), "")
                    .Cells(43 + 64 * (i - 1), 23) = Right(Stbl(0).Item("往診日数").ToString, 1)
                End If
            Next i

            '往診医療機関名
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("往診医療機関名").ToString)) = True Then
                    .Cells(43 + 64 * (i - 1), 44) = Stbl(0).Item("往診医療機関名").ToString
                End If
            Next i

            '通院日数
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("通院日数").ToString)) = True Then
                    ' 通院日数 shares row 43 with 往診日数, with its digits at columns 91 and 95 and its
                    ' facility name at column 116.
                    .Cells(43 + 64 * (i - 1), 91) = IIf(Len(Stbl(0).Item("通院日数").ToString) = 2, Left(Stbl(0).Item("通院日数").ToString, 1), "")
                    .Cells(43 + 64 * (i - 1), 95) = Right(Stbl(0).Item("通院日数").ToString, 1)
                End If
            Next i

            '通院医療機関名
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("通院医療機関名").ToString)) = True Then
                    .Cells(43 + 64 * (i - 1), 116) = Stbl(0).Item("通院医療機関名").ToString
                End If
            Next i

            '摘要
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("摘要").ToString)) = True Then
                    ' 摘要 goes to row 38 at column 54, on the same row as 処置, which is at column
                    ' 36.
                    .Cells(38 + 64 * (i - 1), 54) = Stbl(0).Item("摘要").ToString
                End If
            Next i

            'サービス内容

            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("サービス内容1").ToString)) = True Then
                    ' A text of five or more characters ending in 食費 is printed as 食費. Any text
                    ' ending in 室 is printed as 居住費, and any other text is printed unchanged. For
                    ' example, a four-character text ending in 食費 stays as it is. IIf evaluates
                    ' every branch, and the And here does not short-circuit.
                    .Cells(56 + 64 * (i - 1), 6) = _
                        IIf(Len(Stbl(0).Item("サービス内容1").ToString) >= 5 And Stbl(0).Item("サービス内容1").ToString Like "*食費", "食費", _
                        IIf(Stbl(0).Item("サービス内容1").ToString Like "*室", "居住費", Stbl(0).Item("サービス内容1").ToString))
                End If

                ' Rows 56 to 59 hold four service lines, numbered 1 to 4 in the column names. In
                ' the second copy they are rows 120 to 123.
                If Not (IsDBNull(Stbl(0).Item("サービス内容2").ToString)) = True Then
                    .Cells(57 + 64 * (i - 1), 6) = _
                        IIf(Len(Stbl(0).Item("サービス内容2").ToString) >= 5 And Stbl(0).Item("サービス内容2").ToString Like "*食費", "食費", _
                        IIf(Stbl(0).Item("サービス内容2").ToString Like "*室", "居住費", Stbl(0).Item("サービス内容2").ToString))
                End If

                If Not (IsDBNull(Stbl(0).Item("サービス内容3").ToString)) = True Then
                    .Cells(58 + 64 * (i - 1), 6) = _
                        IIf(Len(Stbl(0).Item("サービス内容3").ToString) >= 5 And Stbl(0).Item("サービス内容3").ToString Like "*食費", "食費", _
                        IIf(Stbl(0).Item("サービス内容3").ToString Like "*室", "居住費", Stbl(0).Item("サービス内容3").ToString))
                End If

                If Not (IsDBNull(Stbl(0).Item("サービス内容4").ToString)) = True Then
                    .Cells(59 + 64 * (i - 1), 6) = _
                        IIf(Len(Stbl(0).Item("サービス内容4").ToString) >= 5 And Stbl(0).Item("サービス内容4").ToString Like "*食費", "食費", _
                        IIf(Stbl(0).Item("サービス内容4").ToString Like "*室", "居住費", Stbl(0).Item("サービス内容4").ToString))
                End If
            Next i


            'サービスコード

            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("サービスコード1").ToString)) = True Then
                    ' The code is spread over six cells, three columns apart, from column 25 to
                    ' column 40. A six-character code fills one character per cell. A shorter code
                    ' leaves the middle cells blank where Mid runs past the end, and Right repeats
                    ' the last character, so "12345" gives 1, 2, 3, 4, 5 and 5.
                    .Cells(56 + 64 * (i - 1), 25) = Left(Stbl(0).Item("サービスコード1").ToString, 1)
                    .Cells(56 + 64 * (i - 1), 28) = Mid(Stbl(0).Item("サービスコード1").ToString, 2, 1)
                    .Cells(56 + 64 * (i - 1), 31) = Mid(Stbl(0).Item("サービスコード1").ToString, 3, 1)
                    .Cells(56 + 64 * (i - 1), 34) = Mid(Stbl(0).Item("サービスコード1").ToString, 4, 1)
                    .Cells(56 + 64 * (i - 1), 37) = Mid(Stbl(0).Item("サービスコード1").ToString, 5, 1)
                    .Cells(56 + 64 * (i - 1), 40) = Right(Stbl(0).Item("サービスコード1").ToString, 1)
                End If

                If Not (IsDBNull(Stbl(0).Item("サービスコード2").ToString)) = True Then
                    .Cells(57 + 64 * (i - 1), 25) = Left(Stbl(0).Item("サービスコード2").ToString, 1)
                    .Cells(57 + 64 * (i - 1), 28) = Mid(Stbl(0).Item("サービスコード2").ToString, 2, 1)
                    .Cells(57 + 64 * (i - 1), 31) = Mid(Stbl(0).Item("サービスコード2").ToString, 3, 1)
                    .Cells(57 + 64 * (i - 1), 34) = Mid(Stbl(0).Item("サービスコード2").ToString, 4, 1)
                    .Cells(57 + 64 * (i - 1), 37) = Mid(Stbl(0).Item("サービスコード2").ToString, 5, 1)
                    .Cells(57 + 64 * (i - 1), 40) = Right(Stbl(0).Item("サービスコード2").ToString, 1)
                End If

                If Not (IsDBNull(Stbl(0).Item("サービスコード3").ToString)) = True Then
                    .Cells(58 + 64 * (i - 1), 25) = Left(Stbl(0).Item("サービスコード3").ToString, 1)
                    .Cells(58 + 64 * (i - 1), 28) = Mid(Stbl(0).Item("サービスコード3").ToString, 2, 1)
                    .Cells(58 + 64 * (i - 1), 31) = Mid(Stbl(0).Item("サービスコード3").ToString, 3, 1)
                    .Cells(58 + 64 * (i - 1), 34) = Mid(Stbl(0).Item("サービスコード3").ToString, 4, 1)
                    .Cells(58 + 64 * (i - 1), 37) = Mid(Stbl(0).Item("サービスコード3").ToString, 5, 1)
                    .Cells(58 + 64 * (i - 1), 40) = Right(Stbl(0).Item("サービスコード3").ToString, 1)
                End If

                If Not (IsDBNull(Stbl(0).Item("サービスコード4").ToString)) = True Then
                    .Cells(59 + 64 * (i - 1), 25) = Left(Stbl(0).Item("サービスコード4").ToString, 1)
                    .Cells(59 + 64 * (i - 1), 28) = Mid(Stbl(0).Item("サービスコード4").ToString, 2, 1)
                    .Cells(59 + 64 * (i - 1), 31) = Mid(Stbl(0).Item("サービスコード4").ToString, 3, 1)
                    .Cells(59 + 64 * (i - 1), 34) = Mid(Stbl(0).Item("サービスコード4").ToString, 4, 1)
                    .Cells(59 + 64 * (i - 1), 37) = Mid(Stbl(0).Item("サービスコード4").ToString, 5, 1)
                    .Cells(59 + 64 * (i - 1), 40) = Right(Stbl(0).Item("サービスコード4").ToString, 1)
                End If

            Next i

            '費用単価
            For i = 1 To 2
                ' Here the raw item is tested rather than its string, so a null 費用単価 leaves all
                ' four cells untouched. The value is right-aligned into columns 43, 46, 49 and 52,
                ' one digit per cell: 1200 gives 1, 2, 0 and 0, and 850 gives a blank, 8, 5 and 0.
                If Not (IsDBNull(Stbl(0).Item("費用単価1"))) = True Then
                    .Cells(56 + 64 * (i - 1), 43) = IIf(Len(Stbl(0).Item("費用単価1").ToString) = 4, Left(Stbl(0).Item("費用単価1").ToString, 1), "")
                    .Cells(56 + 64 * (i - 1), 46) = IIf(Len(Stbl(0).Item("費用単価1").ToString) = 4, Mid(Stbl(0).Item("費用単価1").ToString, 2, 1), IIf(Len(Stbl(0).Item("費用単価1").ToString) = 3, Left(Stbl(0).Item("費用単価1").ToString, 1), ""))
                    .Cells(56 + 64 * (i - 1), 49) = IIf(Len(Stbl(0).Item("費用単価1").ToString) = 4, Mid(Stbl(0).Item("費用単価1").ToString, 3, 1), IIf(Len(Stbl(0).Item("費用単価1").ToString) = 3, Mid(Stbl(0).Item("費用単価1").ToString, 2, 1), IIf(Len(Stbl(0).Item("費用単価1").ToString) = 2, Left(Stbl(0).Item("費用単価1").ToString, 1), "")))
                    ' The string is compared with the number 0, so VB converts it to a number
                    ' first. A zero amount leaves the units cell blank, and since a one-character
                    ' value leaves the other three blank too, zero prints nothing. Values of five
                    ' or more digits keep only their last digit.
                    .Cells(56 + 64 * (i - 1), 52) = IIf(Stbl(0).Item("費用単価1").ToString = 0, "", Right(Stbl(0).Item("費用単価1").ToString, 1))
                End If

                If Not (IsDBNull(Stbl(0).Item("費用単価2"))) = True Then
                    .Cells(57 + 64 * (i - 1), 43) = IIf(Len(Stbl(0).Item("費用単価2").ToString) = 4, Left(Stbl(0).Item("費用単価2").ToString, 1), "")
                    .Cells(57 + 64 * (i - 1), 46) = IIf(Len(Stbl(0).Item("費用単価2").ToString) = 4, Mid(Stbl(0).Item("費用単価2").ToString, 2, 1), IIf(Len(Stbl(0).Item("費用単価2").ToString) = 3, Left(Stbl(0).Item("費用単価2").ToString, 1), ""))
                    .Cells(57 + 64 * (i - 1), 49) = IIf(Len(Stbl(0).Item("費用単価2").ToString) = 4, Mid(Stbl(0).Item("費用単価2").ToString, 3, 1), IIf(Len(Stbl(0).Item("費用単価2").ToString) = 3, Mid(Stbl(0).Item("費用単価2").ToString, 2, 1), IIf(Len(Stbl(0).Item("費用単価2").ToString) = 2, Left(Stbl(0).Item("費用単価2").ToString, 1), "")))
                    .Cells(57 + 64 * (i - 1), 52) = IIf(Stbl(0).Item("費用単価2").ToString = 0, "", Right(Stbl(0).Item("費用単価2").ToString, 1))
                End If

                If Not (IsDBNull(Stbl(0).Item("費用単価3"))) = True Then
                    .Cells(58 + 64 * (i - 1), 43) = IIf(Len(Stbl(0).Item("費用単価3").ToString) = 4, Left(Stbl(0).Item("費用単価3").ToString, 1), "")
                    .Cells(58 + 64 * (i - 1), 46) = IIf(Len(Stbl(0).Item("費用単価3").ToString) = 4, Mid(Stbl(0).Item("費用単価3").ToString, 2, 1), IIf(Len(Stbl(0).Item("費用単価3").ToString) = 3, Left(Stbl(0).Item("費用単価3").ToString, 1), ""))
                    .Cells(58 + 64 * (i - 1), 49) = IIf(Len(Stbl(0).Item("費用単価3").ToString) = 4, Mid(Stbl(0).Item("費用単価3").ToString, 3, 1), IIf(Len(Stbl(0).Item("費用単価3").ToString) = 3, Mid(Stbl(0).Item("費用単価3").ToString, 2, 1), IIf(Len(Stbl(0).Item("費用単価3").ToString) = 2, Left(Stbl(0).Item("費用単価3").ToString, 1), "")))
                    .Cells(58 + 64 * (i - 1), 52) = IIf(Stbl(0).Item("費用単価3").ToString = 0, "", Right(Stbl(0).Item("費用単価3").ToString, 1))
                End If

                If Not (IsDBNull(Stbl(0).Item("費用単価4"))) = True Then
                    .Cells(59 + 64 * (i - 1), 43) = IIf(Len(Stbl(0).Item("費用単価4").ToString) = 4, Left(Stbl(0).Item("費用単価4").ToString, 1), "")
                    .Cells(59 + 64 * (i - 1), 46) = IIf(Len(Stbl(0).Item("費用単価4").ToString) = 4, Mid(Stbl(0).Item("費用単価4").ToString, 2, 1), IIf(Len(Stbl(0).Item("費用単価4").ToString) = 3, Left(Stbl(0).Item("費用単価4").ToString, 1), ""))
                    .Cells(59 + 64 * (i - 1), 49) = IIf(Len(Stbl(0).Item("費用単価4").ToString) = 4, Mid(Stbl(0).Item("費用単価4").ToString, 3, 1), IIf(Len(Stbl(0).Item("費用単価4").ToString) = 3, Mid(Stbl(0).Item("費用単価4").ToString, 2, 1), IIf(Len(Stbl(0).Item("費用単価4").ToString) = 2, Left(Stbl(0).Item("費用単価4").ToString, 1), "")))
                    .Cells(59 + 64 * (i - 1), 52) = IIf(Stbl(0).Item("費用単価4").ToString = 0, "", Right(Stbl(0).Item("費用単価4").ToString, 1))
                End If
            Next i

            '負担限度額
            For i = 1 To 2
                ' This uses the same right-aligned four-digit layout and zero rule as 費用単価, in
                ' columns 55, 58, 61 and 64.
                If Not (IsDBNull(Stbl(0).Item("負担限度額1"))) = True Then
                    .Cells(56 + 64 * (i - 1), 55) = IIf(Len(Stbl(0).Item("負担限度額1").ToString) = 4, Left(Stbl(0).Item("負担限度額1").ToString, 1), "")
                    .Cells(56 + 64 * (i - 1), 58) = IIf(Len(Stbl(0).Item("負担限度額1").ToString) = 4, Mid(Stbl(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(Stbl(0).Item("負担限度額1").ToString) = 3, Left(Stbl(0).Item("負担限度額1").ToString, 1), ""))
                    .Cells(56 + 64 * (i - 1), 61) = IIf(Len(Stbl(0).Item("負担限度額1").ToString) = 4, Mid(Stbl(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(Stbl(0).Item("負担限度額1").ToString) = 3, Mid(Stbl(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(Stbl(0).Item("負担限度額1").ToString) = 2, Left(Stbl(0).Item("負担限度額1").ToString, 1), "")))
                    .Cells(56 + 64 * (i - 1), 64) = IIf(Stbl(0).Item("負担限度額1").ToString = 0, "", Right(Stbl(0).Item("負担限度額1").ToString, 1))
                End If
                If Not (IsDBNull(Stbl(0).Item("負担限度額2"))) = True Then
                    .Cells(57 + 64 * (i - 1), 55) = IIf(Len(Stbl(0).Item("負担限度額2").ToString) = 4, Left(Stbl(0).Item("負担限度額2").ToString, 1), "")
                    .Cells(57 + 64 * (i - 1), 58) = IIf(Len(Stbl(0).Item("負担限度額2").ToString) = 4, Mid(Stbl(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(Stbl(0).Item("負担限度額2").ToString) = 3, Left(Stbl(0).Item("負担限度額2").ToString, 1), ""))
                    .Cells(57 + 64 * (i - 1), 61) = IIf(Len(Stbl(0).Item("負担限度額2").ToString) = 4, Mid(Stbl(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(Stbl(0).Item("負担限度額2").ToString) = 3, Mid(Stbl(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(Stbl(0).Item("負担限度額2").ToString) = 2, Left(Stbl(0).Item("負担限度額2").ToString, 1), "")))
                    .Cells(57 + 64 * (i - 1), 64) = IIf(Stbl(0).Item("負担限度額2").ToString = 0, "", Right(Stbl(0).Item("負担限度額2").ToString, 1))
                End If
                If Not (IsDBNull(Stbl(0).Item("負担限度額3"))) = True Then
                    .Cells(58 + 64 * (i - 1), 55) = IIf(Len(Stbl(0).Item("負担限度額3").ToString) = 4, Left(Stbl(0).Item("負担限度額3").ToString, 1), "")
                    .Cells(58 + 64 * (i - 1), 58) = IIf(Len(Stbl(0).Item("負担限度額3").ToString) = 4, Mid(Stbl(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(Stbl(0).Item("負担限度額3").ToString) = 3, Left(Stbl(0).Item("負担限度額3").ToString, 1), ""))
                    .Cells(58 + 64 * (i - 1), 61) = IIf(Len(Stbl(0).Item("負担限度額3").ToString) = 4, Mid(Stbl(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(Stbl(0).Item("負担限度額3").ToString) = 3, Mid(Stbl(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(Stbl(0).Item("負担限度額3").ToString) = 2, Left(Stbl(0).Item("負担限度額3").ToString, 1), "")))
                    .Cells(58 + 64 * (i - 1), 64) = IIf(Stbl(0).Item("負担限度額3").ToString = 0, "", Right(Stbl(0).Item("負担限度額3").ToString, 1))
                End If
                If Not (IsDBNull(Stbl(0).Item("負担限度額4"))) = True Then
                    .Cells(59 + 64 * (i - 1), 55) = IIf(Len(Stbl(0).Item("負担限度額4").ToString) = 4, Left(Stbl(0).Item("負担限度額4").ToString, 1), "")
                    .Cells(59 + 64 * (i - 1), 58) = IIf(Len(Stbl(0).Item("負担限度額4").ToString) = 4, Mid(Stbl(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(Stbl(0).Item("負担限度額4").ToString) = 3, Left(Stbl(0).Item("負担限度額4").ToString, 1), ""))
                    .Cells(59 + 64 * (i - 1), 61) = IIf(Len(Stbl(0).Item("負担限度額4").ToString) = 4, Mid(Stbl(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(Stbl(0).Item("負担限度額4").ToString) = 3, Mid(Stbl(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(Stbl(0).Item("負担限度額4").ToString) = 2, Left(Stbl(0).Item("負担限度額4").ToString, 1), "")))
                    .Cells(59 + 64 * (i - 1), 64) = IIf(Stbl(0).Item("負担限度額4").ToString = 0, "", Right(Stbl(0).Item("負担限度額4").ToString, 1))
                End If
            Next i

            '日数
            For i = 1 To 2
                If Not (IsDBNull(Stbl(0).Item("日数1"))) = True Then
                    ' The day count fills a tens cell at column 67 and a units cell at column 70.
                    ' 15 gives 1 and 5, 9 gives a blank and 9, and 0 leaves both cells blank.
                    .Cells(56 + 64 * (i - 1), 67) = IIf(Len(Stbl(0).Item("日数1").ToString) = 2, Left(Stbl(0).Item("日数1").ToString, 1), "")
                    .Cells(56 + 64 * (i - 1), 70) = IIf(Stbl(0).Item("日数1").ToString = 0, "", Right(Stbl(0).Item("日数1").ToString, 1))
                End If
                If Not (IsDBNull(Stbl(0).Item("日数2"))) = True Then
                    .Cells(57 + 64 * (i - 1), 67) = IIf(Len(Stbl(0).Item("日数2").ToString) = 2, Left(Stbl(0).Item("日数2").ToString, 1), "")
                    .Cells(57 + 64 * (i - 1), 70) = IIf(Stbl(0).Item("日数2").ToString = 0, "", Right(Stbl(0).Item("日数2").ToString, 1))
                End If
                If Not (IsDBNull(Stbl(0).Item("日数3"))) = True Then
                    .Cells(58 + 64 * (i - 1), 67) = IIf(Len(Stbl(0).Item("日数3").ToString) = 2, Left(Stbl(0).Item("日数3").ToString, 1), "")
                    .Cells(58 + 64 * (i - 1), 70) = IIf(Stbl(0).Item("日数3").ToString = 0, "", Right(Stbl(0).Item("日数3").ToString, 1))
                End If
                If Not (IsDBNull(Stbl(0).Item("日数4"))) = True Then
                    .Cells(59 + 64 * (i - 1), 67) = IIf(Len(Stbl(0).Item("日数4").ToString) = 2, Left(Stbl(0).Item("日数4").ToString, 1), "")
                    .Cells(59 + 64 * (i - 1), 70) = IIf(Stbl(0).Item("日数4").ToString = 0, "", Right(Stbl(0).Item("日数4").ToString, 1))
                End If
            Next i

        End With

        ' SaveAs below writes to the path the workbook was opened from. Turning alerts off stops
        ' Excel from asking whether to replace the file.
        Excel1.DisplayAlerts = False

        ' Saving, resetting the cursor and closing happen only when Excel reports version 12 or
        ' later, the first version that writes .xlsx. Otherwise the filled workbook is discarded
        ' when Excel quits.
        If Excel1.Version >= 12 Then
            保存時ファイル名 = Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The new instance holds only the workbook opened above, so ActiveWorkbook is that
            ' workbook. SaveAs writes it back to the documents folder.
            Excel1.ActiveWorkbook.SaveAs(保存時ファイル名)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Close(True) saves any changes made after SaveAs, and at this point there are none.
            Excel1.ActiveWorkbook.Close(True)
        End If
        ' This setting is undone at once by the Finally block, which turns alerts off again before
        ' quitting.
        Excel1.DisplayAlerts = True
        Finally
            ' Alerts are turned off again so that Quit does not stop to ask about unsaved changes.
            ' Whatever was not saved above is lost.
            Excel1.DisplayAlerts = False
            Excel1.Quit()
            ' The application object is handed to MRComObject only after Quit, as the last step of
            ' every path through the method.
            MRComObject(Excel1)
        End Try

    End Sub


End Module
