' Fills the emergency-treatment, visit and per-service cost part of an existing Excel workbook
' from one row of the Jet database table 様式第四, then saves and closes it. 様式第四3 opens the workbook
' named from the form's 氏名 and cbo実施年月 text. It reads the rows matching 実施年月 and 整理番号 into a
' DataTable and writes from the first row only. Each field is written three times, once into each
' 64-row block of the first worksheet, and many numeric fields are split into one digit per cell.
' Excel runs hidden and is quit in the outer Finally whatever happens in between.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票サービス提供証明書5複数公費3作成

    ''' <summary>
    ''' Reads its inputs straight from the 提供サービス_実績フォロー form (氏名, cbo実施年月, txt整理番号), so that form
    ''' must be loaded and filled in before the call; the method takes no arguments and returns
    ''' nothing.
    ''' </summary>
    Public Sub 様式第四3()
        Dim oBook As Excel.Workbook
        Dim sFileName As String
        Dim oXls As Excel.Application
        Dim oBooks As Excel.Workbooks
        Dim oSheet As Excel.Worksheet
        Dim oSheets As Excel.Sheets
        ' The Application is created before the Try so the Finally can always call Quit on it; if
        ' the constructor itself throws, there is nothing to clean up.
        oXls = New Excel.Application
        Try

        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        oBooks = oXls.Workbooks
        ' Environment.SpecialFolder.Personal is the current user's Documents folder, so the
        ' workbook is looked up there by a name built from the form's text.
        sFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費1(" & _
                    提供サービス_実績フォロー.氏名.Text & "_" & _
                    提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
        ' The workbook named from 氏名 and cbo実施年月 must already exist in Documents with exactly this
        ' name; Open raises an error if it is absent.
        oBook = oBooks.Open(sFileName, , False)

        oSheets = oBook.Worksheets
        ' Item(1) takes the first worksheet by position, so every cell address below assumes the
        ' form sits on the workbook's first sheet.
        oSheet = oSheets.Item(1)
        oXls.Visible = False

        oXls.Visible = False

        'SQLとデータベース接続を行うクラスの用意
        cn = New OleDb.OleDbConnection( _
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
            "C:\介護給付費請求業務体験版\" & _
            "介護給付費請求業務_H27FYTrial" & _
            ".mdb")

        'データベースに接続()
        cn.Open()

        'データセットを作成し、データテーブルと接続文字列をそこに収納していく
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=" & _
                                        "?" & _
                                        " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OLE DB binds the ? placeholder by position, so the name @実施年月 only labels the value.
        ' 整理番号 is passed through Val before it is joined into the SQL, so only a number reaches
        ' the query text; text with no leading digits becomes 0.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        Try
            ' Fill opens and closes the connection as needed. The Finally disposes the connection
            ' whether Fill succeeds or throws, and dt keeps its rows afterwards because a
            ' DataTable is disconnected.
            da.Fill(dt)
        Finally
            cn.Dispose()
        End Try

        'エクセルの特定シートの指定した箇所にデータベースから読み込んだデータ（例Textの中身）を記し込む

        With oSheet

            ' Every block below indexes dt(0), so at least one row must match; with no match the
            ' first dt(0) raises, and control goes to the outer Finally, which quits Excel without
            ' saving. The loop writes the same value into three copies of the form: for i = 1, 2
            ' and 3, the row 33 + (i - 1) * 64 gives rows 33, 97 and 161.
            For i As Integer = 1 To 3
                '緊急時傷病名1
                .Cells(33 + (i - 1) * 64, 23) = _
                         IIf(IsDBNull(dt(0)("緊急時傷病名1").ToString), "", dt(0)("緊急時傷病名1").ToString)
            Next

            For i As Integer = 1 To 3
                '緊急時傷病名2
                .Cells(34 + (i - 1) * 64, 23) = _
                    IIf(IsDBNull(dt(0)("緊急時傷病名2").ToString), "", dt(0)("緊急時傷病名2").ToString)
            Next

            For i As Integer = 1 To 3
                '緊急時傷病名3
                .Cells(35 + (i - 1) * 64, 23) = _
                    IIf(IsDBNull(dt(0)("緊急時傷病名3").ToString), "", dt(0)("緊急時傷病名3").ToString)
            Next

            ' The date text is spread across six cells of the row, one character each. Characters
            ' 2 and 3 go to columns 100 and 105, characters 5 and 6 to 115 and 120, character 8 to
            ' 130, and the last character to 135; characters 1, 4 and 7 are not written. For a
            ' nine-character value, the last character is character 9. Rows 33 to 35 hold dates 1
            ' to 3, lining up with the three 傷病名 rows above.
            For i As Integer = 1 To 3

                '緊急治療開始年月日1

                If Not IsDBNull(dt(0)("緊急治療開始年月日1").ToString) Then
                    .Cells(33 + (i - 1) * 64, 100) = Mid(dt(0)("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells(33 + (i - 1) * 64, 105) = Mid(dt(0)("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(33 + (i - 1) * 64, 115) = Mid(dt(0)("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(33 + (i - 1) * 64, 120) = Mid(dt(0)("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(33 + (i - 1) * 64, 130) = Mid(dt(0)("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(33 + (i - 1) * 64, 135) = Right(dt(0)("緊急治療開始年月日1").ToString, 1)
                End If

            Next
            For i As Integer = 1 To 3

                '緊急治療開始年月日2

                If Not IsDBNull(dt(0)("緊急治療開始年月日2").ToString) Then
                    .Cells(34 + (i - 1) * 64, 100) = Mid(dt(0)("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(34 + (i - 1) * 64, 105) = Mid(dt(0)("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(34 + (i - 1) * 64, 115) = Mid(dt(0)("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(34 + (i - 1) * 64, 120) = Mid(dt(0)("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(34 + (i - 1) * 64, 130) = Mid(dt(0)("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(34 + (i - 1) * 64, 135) = Right(dt(0)("緊急治療開始年月日2").ToString, 1)
                End If

            Next
            For i As Integer = 1 To 3

                '緊急治療開始年月日3

                If Not IsDBNull(dt(0)("緊急治療開始年月日3").ToString) Then
                    .Cells(35 + (i - 1) * 64, 100) = Mid(dt(0)("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(35 + (i - 1) * 64, 105) = Mid(dt(0)("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(35 + (i - 1) * 64, 115) = Mid(dt(0)("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(35 + (i - 1) * 64, 120) = Mid(dt(0)("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(35 + (i - 1) * 64, 130) = Mid(dt(0)("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(35 + (i - 1) * 64, 135) = Right(dt(0)("緊急治療開始年月日3").ToString, 1)
                End If

            Next

            ' Row 36 of each block holds the emergency-treatment figures: the total at column 36,
            ' the unit count at column 54, and the day split over columns 72 and 76.
            For i As Integer = 1 To 3

                '緊急時治療管理単位数計
                If Not IsDBNull(dt(0)("緊急時治療管理単位数計").ToString) Then _
                    .Cells(36 + (i - 1) * 64, 36) = dt(0)("緊急時治療管理単位数計").ToString

            Next

            For i As Integer = 1 To 3

                '緊急時治療管理単位数
                If Not IsDBNull(dt(0)("緊急時治療管理単位数").ToString) Then _
                     .Cells(36 + (i - 1) * 64, 54) = dt(0)("緊急時治療管理単位数").ToString

            Next
            ' The day is written as two digit cells. A two-character value such as "15" puts "1"
            ' in column 72 and "5" in column 76, while "7" leaves column 72 empty and puts "7" in
            ' column 76. A longer value still writes only its last character.
            For i As Integer = 1 To 3

                '緊急時治療管理日
                If Not IsDBNull(dt(0)("緊急時治療管理日").ToString) Then
                    .Cells(36 + (i - 1) * 64, 72) = _
                            IIf(Len(dt(0)("緊急時治療管理日").ToString) = 2, Left(dt(0)("緊急時治療管理日").ToString, 1), "")
                    .Cells(36 + (i - 1) * 64, 76) = Right(dt(0)("緊急時治療管理日").ToString, 1)
                End If

            Next

            ' リハビリテーション, 処置, 手術, 麻酔 and 放射線治療 go to column 36 on rows 37 to 41 of each block, and
            ' row 42 holds their sum.
            For i As Integer = 1 To 3

                'リハビリテーション
                If Not IsDBNull(dt(0)("リハビリテーション").ToString) Then _
                                        .Cells(37 + (i - 1) * 64, 36) = dt(0)("リハビリテーション").ToString

            Next
            For i As Integer = 1 To 3

                '処置
                If Not IsDBNull(dt(0)("処置").ToString) Then _
                    .Cells(38 + (i - 1) * 64, 36) = dt(0)("処置").ToString

            Next

            For i As Integer = 1 To 3

                '手術
                If Not IsDBNull(dt(0)("手術").ToString) Then _
                    .Cells(39 + (i - 1) * 64, 36) = dt(0)("手術").ToString

            Next

            For i As Integer = 1 To 3

                '麻酔
                If Not IsDBNull(dt(0)("麻酔").ToString) Then _
                    .Cells(40 + (i - 1) * 64, 36) = dt(0)("麻酔").ToString

            Next

            For i As Integer = 1 To 3

                '放射線治療
                If Not IsDBNull(dt(0)("放射線治療").ToString) Then _
                    .Cells(41 + (i - 1) * 64, 36) = dt(0)("放射線治療").ToString

            Next

            ' The 合計 value stored in the database is not written. Instead, the cell gets the sum
            ' of the five item columns above, each turned into a number with Val, so an empty or
            ' non-numeric value adds 0. For example, 処置 "120" and 手術 "30" with the rest empty give
            ' 150. IIf evaluates both branches, so Val runs on every value either way.
            For i As Integer = 1 To 3

                '合計
                If Not IsDBNull(dt(0)("合計").ToString) Then _
                    .Cells(42 + (i - 1) * 64, 36) = _
                    IIf(IsDBNull(dt(0)("リハビリテーション").ToString), 0, Val(dt(0)("リハビリテーション").ToString)) + _
                    IIf(IsDBNull(dt(0)("処置").ToString), 0, Val(dt(0)("処置").ToString)) + _
                    IIf(IsDBNull(dt(0)("手術").ToString), 0, Val(dt(0)("手術").ToString)) + _
                    IIf(IsDBNull(dt(0)("麻酔").ToString), 0, Val(dt(0)("麻酔").ToString)) + _
                    IIf(IsDBNull(dt(0)("放射線治療").ToString), 0, Val(dt(0)("放射線治療").ToString))

            Next

            ' Uses the same two-cell digit split as 緊急時治療管理日, at columns 19 and 23 of row 43; 通院日数
            ' below uses columns 91 and 95 on the same row.
            For i As Integer = 1 To 3

                '往診日数
                If Not IsDBNull(dt(0)("往診日数").ToString) Then
                    .Cells(43 + (i - 1) * 64, 19) = _
                            IIf(Len(dt(0)("往診日数").ToString) = 2, Left(dt(0)("往診日数").ToString, 1), "")
                    .Cells(43 + (i - 1) * 64, 23) = Right(dt(0)("往診日数").ToString, 1)

                End If

            Next
            ' Row 43 carries both visit groups: 往診 days and clinic name at columns 19, 23 and 44,
            ' and 通院 days and clinic name at columns 91, 95 and 116.
            For i As Integer = 1 To 3

                '往診医療機関名
                If Not IsDBNull(dt(0)("往診医療機関名").ToString) Then _
                    .Cells(43 + (i - 1) * 64, 44) = dt(0)("往診医療機関名").ToString

            Next
            For i As Integer = 1 To 3

                '通院日数
                If Not IsDBNull(dt(0)("通院日数").ToString) Then
                    .Cells(43 + (i - 1) * 64, 91) = _
                            IIf(Len(dt(0)("通院日数").ToString) = 2, Left(dt(0)("通院日数").ToString, 1), "")
                    .Cells(43 + (i - 1) * 64, 95) = Right(dt(0)("通院日数").ToString, 1)
                End If

            Next

            For i As Integer = 1 To 3

                '通院医療機関名
                If Not IsDBNull(dt(0)("通院医療機関名").ToString) Then _
                    .Cells(43 + (i - 1) * 64, 116) = dt(0)("通院医療機関名").ToString

            Next
            For i As Integer = 1 To 3

                '摘要
                ' The 摘要 box beside the treatment items (row 38, column 54), as the 様式第九 writers
                ' put it beside theirs; row 43, column 116 is 通院医療機関名's.
                If Not IsDBNull(dt(0)("摘要").ToString) Then _
                    .Cells(38 + (i - 1) * 64, 54) = dt(0)("摘要").ToString

            Next

            ' Rows 56 to 59 of each block are four service lines; the Nth サービス内容, コード, 費用単価, 負担限度額
            ' and 日数 all go on row 55 + N. Text of five or more characters ending in 食費 is
            ' shortened to 食費. Otherwise, text ending in 室 becomes 居住費, and anything else is
            ' written unchanged. A four-character value ending in 食費 therefore passes through as
            ' it is.
            For i As Integer = 1 To 3

                'サービス内容
                If Not IsDBNull(dt(0)("サービス内容1").ToString) Then _
                    .Cells(56 + (i - 1) * 64, 6) = _
                            IIf(Len(dt(0)("サービス内容1").ToString) >= 5 And dt(0)("サービス内容1").ToString Like "*食費", "食費", _
                                IIf(dt(0)("サービス内容1").ToString Like "*室", "居住費", dt(0)("サービス内容1").ToString))

                If Not IsDBNull(dt(0)("サービス内容2").ToString) Then _
                    .Cells(57 + (i - 1) * 64, 6) = _
                            IIf(Len(dt(0)("サービス内容2").ToString) >= 5 And dt(0)("サービス内容2").ToString Like "*食費", "食費", _
                                IIf(dt(0)("サービス内容2").ToString Like "*室", "居住費", dt(0)("サービス内容2").ToString))

                If Not IsDBNull(dt(0)("サービス内容3").ToString) Then _
                    .Cells(58 + (i - 1) * 64, 6) = _
                            IIf(Len(dt(0)("サービス内容3").ToString) >= 5 And dt(0)("サービス内容3").ToString Like "*食費", "食費", _
                                IIf(dt(0)("サービス内容3").ToString Like "*室", "居住費", dt(0)("サービス内容3").ToString))

                If Not IsDBNull(dt(0)("サービス内容4").ToString) Then _
                    .Cells(59 + (i - 1) * 64, 6) = _
                                                IIf(Len(dt(0)("サービス内容4").ToString) >= 5 And dt(0)("サービス内容4").ToString Like "*食費", "食費", _
                            IIf(dt(0)("サービス内容4").ToString Like "*室", "居住費", dt(0)("サービス内容4").ToString))

            Next

            ' Each code is spread one character per cell across columns 25, 28, 31, 34, 37 and 40:
            ' characters 1 to 5 by position, and the last character in column 40. For a
            ' six-character code that is character 6; an empty value leaves all six cells empty.
            For i As Integer = 1 To 3

                'サービスコード
                If Not IsDBNull(dt(0)("サービスコード1").ToString) Then
                    .Cells(56 + (i - 1) * 64, 25) = Left(dt(0)("サービスコード1").ToString, 1)
                    .Cells(56 + (i - 1) * 64, 28) = Mid(dt(0)("サービスコード1").ToString, 2, 1)
                    .Cells(56 + (i - 1) * 64, 31) = Mid(dt(0)("サービスコード1").ToString, 3, 1)
                    .Cells(56 + (i - 1) * 64, 34) = Mid(dt(0)("サービスコード1").ToString, 4, 1)
                    .Cells(56 + (i - 1) * 64, 37) = Mid(dt(0)("サービスコード1").ToString, 5, 1)
                    .Cells(56 + (i - 1) * 64, 40) = Right(dt(0)("サービスコード1").ToString, 1)
                End If

                If Not IsDBNull(dt(0)("サービスコード2").ToString) Then
                    .Cells(57 + (i - 1) * 64, 25) = Left(dt(0)("サービスコード2").ToString, 1)
                    .Cells(57 + (i - 1) * 64, 28) = Mid(dt(0)("サービスコード2").ToString, 2, 1)
                    .Cells(57 + (i - 1) * 64, 31) = Mid(dt(0)("サービスコード2").ToString, 3, 1)
                    .Cells(57 + (i - 1) * 64, 34) = Mid(dt(0)("サービスコード2").ToString, 4, 1)
                    .Cells(57 + (i - 1) * 64, 37) = Mid(dt(0)("サービスコード2").ToString, 5, 1)
                    .Cells(57 + (i - 1) * 64, 40) = Right(dt(0)("サービスコード2").ToString, 1)
                End If

                If Not IsDBNull(dt(0)("サービスコード3").ToString) Then
                    .Cells(58 + (i - 1) * 64, 25) = Left(dt(0)("サービスコード3").ToString, 1)
                    .Cells(58 + (i - 1) * 64, 28) = Mid(dt(0)("サービスコード3").ToString, 2, 1)
                    .Cells(58 + (i - 1) * 64, 31) = Mid(dt(0)("サービスコード3").ToString, 3, 1)
                    .Cells(58 + (i - 1) * 64, 34) = Mid(dt(0)("サービスコード3").ToString, 4, 1)
                    .Cells(58 + (i - 1) * 64, 37) = Mid(dt(0)("サービスコード3").ToString, 5, 1)
                    .Cells(58 + (i - 1) * 64, 40) = Right(dt(0)("サービスコード3").ToString, 1)
                End If

                If Not IsDBNull(dt(0)("サービスコード4").ToString) Then
                    .Cells(59 + (i - 1) * 64, 25) = Left(dt(0)("サービスコード4").ToString, 1)
                    .Cells(59 + (i - 1) * 64, 28) = Mid(dt(0)("サービスコード4").ToString, 2, 1)
                    .Cells(59 + (i - 1) * 64, 31) = Mid(dt(0)("サービスコード4").ToString, 3, 1)
                    .Cells(59 + (i - 1) * 64, 34) = Mid(dt(0)("サービスコード4").ToString, 4, 1)
                    .Cells(59 + (i - 1) * 64, 37) = Mid(dt(0)("サービスコード4").ToString, 5, 1)
                    .Cells(59 + (i - 1) * 64, 40) = Right(dt(0)("サービスコード4").ToString, 1)
                End If

            Next
            ' Unlike the blocks above, this test is on the field itself, so a DBNull 費用単価 leaves
            ' its four cells untouched. The amount is right-aligned into four digit cells, columns
            ' 43, 46, 49 and 52, running from thousands to units.
            For i As Integer = 1 To 3

                '費用単価1
                If Not IsDBNull(dt(0)("費用単価1")) Then
                    ' Traced through the nested IIf calls: "1234" writes 1, 2, 3, 4; "567" writes
                    ' empty, 5, 6, 7; "89" writes empty, empty, 8, 9. A value of five or more
                    ' characters fills only the last column, with its final digit.
                    .Cells(56 + (i - 1) * 64, 43) = _
                            IIf(Len(dt(0)("費用単価1").ToString) = 4, Left(dt(0)("費用単価1").ToString, 1), "")
                    .Cells(56 + (i - 1) * 64, 46) = IIf(Len(dt(0)("費用単価1").ToString) = 4, _
                                                    Mid(dt(0)("費用単価1").ToString, 2, 1), _
                    IIf(Len(dt(0)("費用単価1").ToString) = 3, Left(dt(0)("費用単価1").ToString, 1), ""))
                    .Cells(56 + (i - 1) * 64, 49) = _
                                IIf(Len(dt(0)("費用単価1").ToString) = 4, _
                                    Mid(dt(0)("費用単価1").ToString, 3, 1), _
                                            IIf(Len(dt(0)("費用単価1").ToString) = 3, _
                                                Mid(dt(0)("費用単価1").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用単価1").ToString) = 2, Left(dt(0)("費用単価1").ToString, 1), "")))
                    ' The string is compared with the number 0 by numeric conversion, so a zero
                    ' amount leaves the units cell empty. Since "0" has length 1, the three
                    ' columns to its left are also empty, and a zero prints as a blank row.
                    .Cells(56 + (i - 1) * 64, 52) = _
                        IIf(dt(0)("費用単価1").ToString = 0, "", Right(dt(0)("費用単価1").ToString, 1))
                End If

                '費用単価2
                If Not IsDBNull(dt(0)("費用単価2")) Then
                    .Cells(57 + (i - 1) * 64, 43) = _
                            IIf(Len(dt(0)("費用単価2").ToString) = 4, Left(dt(0)("費用単価2").ToString, 1), "")
                    .Cells(57 + (i - 1) * 64, 46) = IIf(Len(dt(0)("費用単価2").ToString) = 4, _
                                                    Mid(dt(0)("費用単価2").ToString, 2, 1), _
                    IIf(Len(dt(0)("費用単価2").ToString) = 3, Left(dt(0)("費用単価2").ToString, 1), ""))
                    .Cells(57 + (i - 1) * 64, 49) = _
                                IIf(Len(dt(0)("費用単価2").ToString) = 4, _
                                    Mid(dt(0)("費用単価2").ToString, 3, 1), _
                                            IIf(Len(dt(0)("費用単価2").ToString) = 3, _
                                                Mid(dt(0)("費用単価2").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用単価2").ToString) = 2, Left(dt(0)("費用単価2").ToString, 1), "")))
                    .Cells(57 + (i - 1) * 64, 52) = _
                        IIf(dt(0)("費用単価2").ToString = 0, "", Right(dt(0)("費用単価2").ToString, 1))
                End If

                '費用単価3
                If Not IsDBNull(dt(0)("費用単価3")) Then
                    .Cells(58 + (i - 1) * 64, 43) = _
                            IIf(Len(dt(0)("費用単価3").ToString) = 4, Left(dt(0)("費用単価3").ToString, 1), "")
                    .Cells(58 + (i - 1) * 64, 46) = IIf(Len(dt(0)("費用単価3").ToString) = 4, _
                                                    Mid(dt(0)("費用単価3").ToString, 2, 1), _
                    IIf(Len(dt(0)("費用単価3").ToString) = 3, Left(dt(0)("費用単価3").ToString, 1), ""))
                    .Cells(58 + (i - 1) * 64, 49) = _
                                IIf(Len(dt(0)("費用単価3").ToString) = 4, _
                                    Mid(dt(0)("費用単価3").ToString, 3, 1), _
                                            IIf(Len(dt(0)("費用単価3").ToString) = 3, _
                                                Mid(dt(0)("費用単価3").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用単価3").ToString) = 2, Left(dt(0)("費用単価3").ToString, 1), "")))
                    .Cells(58 + (i - 1) * 64, 52) = _
                        IIf(dt(0)("費用単価3").ToString = 0, "", Right(dt(0)("費用単価3").ToString, 1))
                End If

                '費用単価4
                If Not IsDBNull(dt(0)("費用単価4")) Then
                    .Cells(59 + (i - 1) * 64, 43) = _
                            IIf(Len(dt(0)("費用単価4").ToString) = 4, Left(dt(0)("費用単価4").ToString, 1), "")
                    .Cells(59 + (i - 1) * 64, 46) = IIf(Len(dt(0)("費用単価4").ToString) = 4, _
                                                    Mid(dt(0)("費用単価4").ToString, 2, 1), _
                    IIf(Len(dt(0)("費用単価4").ToString) = 3, Left(dt(0)("費用単価4").ToString, 1), ""))
                    .Cells(59 + (i - 1) * 64, 49) = _
                                IIf(Len(dt(0)("費用単価4").ToString) = 4, _
                                    Mid(dt(0)("費用単価4").ToString, 3, 1), _
                                            IIf(Len(dt(0)("費用単価4").ToString) = 3, _
                                                Mid(dt(0)("費用単価4").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("費用単価4").ToString) = 2, Left(dt(0)("費用単価4").ToString, 1), "")))
                    .Cells(59 + (i - 1) * 64, 52) = _
                        IIf(dt(0)("費用単価4").ToString = 0, "", Right(dt(0)("費用単価4").ToString, 1))
                End If

            Next

            ' Uses the same four-digit right-aligned split as 費用単価, in columns 55, 58, 61 and 64,
            ' with a zero amount left blank.
            For i As Integer = 1 To 3

                '負担限度額1
                If Not IsDBNull(dt(0)("負担限度額1")) Then
                    .Cells(56 + (i - 1) * 64, 55) = _
                            IIf(Len(dt(0)("負担限度額1").ToString) = 4, Left(dt(0)("負担限度額1").ToString, 1), "")
                    .Cells(56 + (i - 1) * 64, 58) = IIf(Len(dt(0)("負担限度額1").ToString) = 4, _
                                                    Mid(dt(0)("負担限度額1").ToString, 2, 1), _
                    IIf(Len(dt(0)("負担限度額1").ToString) = 3, Left(dt(0)("負担限度額1").ToString, 1), ""))
                    .Cells(56 + (i - 1) * 64, 61) = _
                                IIf(Len(dt(0)("負担限度額1").ToString) = 4, _
                                    Mid(dt(0)("負担限度額1").ToString, 3, 1), _
                                            IIf(Len(dt(0)("負担限度額1").ToString) = 3, _
                                                Mid(dt(0)("負担限度額1").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("負担限度額1").ToString) = 2, Left(dt(0)("負担限度額1").ToString, 1), "")))
                    .Cells(56 + (i - 1) * 64, 64) = _
                        IIf(dt(0)("負担限度額1").ToString = 0, "", Right(dt(0)("負担限度額1").ToString, 1))
                End If

                '負担限度額2
                If Not IsDBNull(dt(0)("負担限度額2")) Then
                    .Cells(57 + (i - 1) * 64, 55) = _
                            IIf(Len(dt(0)("負担限度額2").ToString) = 4, Left(dt(0)("負担限度額2").ToString, 1), "")
                    .Cells(57 + (i - 1) * 64, 58) = IIf(Len(dt(0)("負担限度額2").ToString) = 4, _
                                                    Mid(dt(0)("負担限度額2").ToString, 2, 1), _
                    IIf(Len(dt(0)("負担限度額2").ToString) = 3, Left(dt(0)("負担限度額2").ToString, 1), ""))
                    .Cells(57 + (i - 1) * 64, 61) = _
                                IIf(Len(dt(0)("負担限度額2").ToString) = 4, _
                                    Mid(dt(0)("負担限度額2").ToString, 3, 1), _
                                            IIf(Len(dt(0)("負担限度額2").ToString) = 3, _
                                                Mid(dt(0)("負担限度額2").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("負担限度額2").ToString) = 2, Left(dt(0)("負担限度額2").ToString, 1), "")))
                    .Cells(57 + (i - 1) * 64, 64) = _
                        IIf(dt(0)("負担限度額2").ToString = 0, "", Right(dt(0)("負担限度額2").ToString, 1))
                End If
                '負担限度額3
                If Not IsDBNull(dt(0)("負担限度額3")) Then
                    .Cells(58 + (i - 1) * 64, 55) = _
                            IIf(Len(dt(0)("負担限度額3").ToString) = 4, Left(dt(0)("負担限度額3").ToString, 1), "")
                    .Cells(58 + (i - 1) * 64, 58) = IIf(Len(dt(0)("負担限度額3").ToString) = 4, _
                                                    Mid(dt(0)("負担限度額3").ToString, 2, 1), _
                    IIf(Len(dt(0)("負担限度額3").ToString) = 3, Left(dt(0)("負担限度額3").ToString, 1), ""))
                    .Cells(58 + (i - 1) * 64, 61) = _
                                IIf(Len(dt(0)("負担限度額3").ToString) = 4, _
                                    Mid(dt(0)("負担限度額3").ToString, 3, 1), _
                                            IIf(Len(dt(0)("負担限度額3").ToString) = 3, _
                                                Mid(dt(0)("負担限度額3").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("負担限度額3").ToString) = 2, Left(dt(0)("負担限度額3").ToString, 1), "")))
                    .Cells(58 + (i - 1) * 64, 64) = _
                        IIf(dt(0)("負担限度額3").ToString = 0, "", Right(dt(0)("負担限度額3").ToString, 1))
                End If
                '負担限度額4
                If Not IsDBNull(dt(0)("負担限度額4")) Then
                    .Cells(59 + (i - 1) * 64, 55) = _
                            IIf(Len(dt(0)("負担限度額4").ToString) = 4, Left(dt(0)("負担限度額4").ToString, 1), "")
                    .Cells(59 + (i - 1) * 64, 58) = IIf(Len(dt(0)("負担限度額4").ToString) = 4, _
                                                    Mid(dt(0)("負担限度額4").ToString, 2, 1), _
                    IIf(Len(dt(0)("負担限度額4").ToString) = 3, Left(dt(0)("負担限度額4").ToString, 1), ""))
                    .Cells(59 + (i - 1) * 64, 61) = _
                                IIf(Len(dt(0)("負担限度額4").ToString) = 4, _
                                    Mid(dt(0)("負担限度額4").ToString, 3, 1), _
                                            IIf(Len(dt(0)("負担限度額4").ToString) = 3, _
                                                Mid(dt(0)("負担限度額4").ToString, 2, 1), _
                                                        IIf(Len(dt(0)("負担限度額4").ToString) = 2, Left(dt(0)("負担限度額4").ToString, 1), "")))
                    .Cells(59 + (i - 1) * 64, 64) = _
                        IIf(dt(0)("負担限度額4").ToString = 0, "", Right(dt(0)("負担限度額4").ToString, 1))
                End If

            Next

            ' Days take two cells, columns 67 and 70. "12" writes 1 and 2, and "5" writes empty
            ' and 5. A value of 0 leaves both cells empty, because its length is 1 and the units
            ' cell is blanked by the zero test.
            For i As Integer = 1 To 3

                '日数1
                If Not IsDBNull(dt(0)("日数1")) Then
                    .Cells(56 + (i - 1) * 64, 67) = _
                            IIf(Len(dt(0)("日数1").ToString) = 2, Left(dt(0)("日数1").ToString, 1), "")
                    .Cells(56 + (i - 1) * 64, 70) = _
                        IIf(dt(0)("日数1").ToString = 0, "", Right(dt(0)("日数1").ToString, 1))
                End If

                '日数2
                If Not IsDBNull(dt(0)("日数2")) Then
                    .Cells(57 + (i - 1) * 64, 67) = _
                            IIf(Len(dt(0)("日数2").ToString) = 2, Left(dt(0)("日数2").ToString, 1), "")
                    .Cells(57 + (i - 1) * 64, 70) = _
                        IIf(dt(0)("日数2").ToString = 0, "", Right(dt(0)("日数2").ToString, 1))
                End If

                '日数3
                If Not IsDBNull(dt(0)("日数3")) Then
                    .Cells(58 + (i - 1) * 64, 67) = _
                            IIf(Len(dt(0)("日数3").ToString) = 2, Left(dt(0)("日数3").ToString, 1), "")
                    .Cells(58 + (i - 1) * 64, 70) = _
                        IIf(dt(0)("日数3").ToString = 0, "", Right(dt(0)("日数3").ToString, 1))
                End If

                '日数4
                If Not IsDBNull(dt(0)("日数4")) Then
                    .Cells(59 + (i - 1) * 64, 67) = _
                            IIf(Len(dt(0)("日数4").ToString) = 2, Left(dt(0)("日数4").ToString, 1), "")
                    .Cells(59 + (i - 1) * 64, 70) = _
                        IIf(dt(0)("日数4").ToString = 0, "", Right(dt(0)("日数4").ToString, 1))
                End If

            Next

        End With

        ' Alerts are turned off so that SaveAs over the existing file of the same name does not
        ' stop for a confirmation prompt.
        oXls.DisplayAlerts = False

        ' Version is Excel's version text, compared with 12.0 numerically. Below that, the
        ' workbook is neither saved nor closed here, and the Quit in the Finally ends Excel with
        ' alerts off, so the written cells are not kept.
        If oXls.Version >= 12.0 Then

            Dim mypath2 As String
            ' Built the same way as sFileName, so the save goes to the file that was opened, and
            ' the form's cursor is reset only on this save path.
            mypath2 = Environment.GetFolderPath _
                      (Environment.SpecialFolder.Personal) _
                      & "\" & "サービス提供証明書5複数公費1(" & _
                      提供サービス_実績フォロー.氏名.Text & "_" & _
                            提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
            ' After SaveAs the workbook belongs to the Documents path, so Close(True) saves to that
            ' file again.
            oXls.ActiveWorkbook.SaveAs(mypath2)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            oXls.ActiveWorkbook.Close(True)

        End If

        oXls.DisplayAlerts = True
        Finally
            ' Alerts are switched off again because an exception may have skipped the earlier
            ' assignment; with alerts on, Quit could wait on a save prompt for the open workbook.
            oXls.DisplayAlerts = False
            oXls.Quit()
            ' MRComObject receives the Application after Quit, as the last step on both the normal
            ' and the exception paths.
            MRComObject(oXls)
        End Try

    End Sub

End Module
