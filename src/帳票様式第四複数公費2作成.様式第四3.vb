' Opens the workbook in the Documents folder whose name is built from the 氏名 and 実施年月 shown on
' 提供サービス_実績フォロー. It reads one 様式第四 row for that month and 整理番号 and writes the row's values into
' fixed cells of the first worksheet. The data goes one way: the query fills an in-memory
' DataTable and the connection is closed. Each section then reads table(0) and writes the value,
' or single characters of it, to the same cell in two blocks 64 rows apart. When Excel reports
' version 12 or higher, the workbook is saved under the same name and closed. The Finally block
' quits Excel whether filling succeeds or throws.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第四複数公費2作成
    ''' <summary>
    ''' Fills the first worksheet of this client's and month's statement workbook from one 様式第四 row,
    ''' then saves a copy in Documents. Cell coordinates are (row, column) on the fixed template
    ''' layout, so moving a template cell means changing the matching constant here.
    ''' </summary>
    Public Sub 様式第四3()
        'エクセルの起動
        Dim dataSet1 As OleDb.OleDbConnection
        ' dataSet1 holds an OleDbConnection, not a DataSet. dataAdapter1 runs the query over that
        ' connection, and table receives the rows.
        Dim dataAdapter1 As OleDb.OleDbDataAdapter
        Dim table As DataTable
        ' xlApp, xlBooks, xlBook1, Sheets and Sheet1 are each kept in their own variable, which
        ' lets the Finally block pass every one of them to MRComObject.
        Dim xlApp As Excel.Application
        Dim xlBook1 As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        Dim filePath As String
        Dim Sheet1 As Excel.Worksheet
        Dim Sheets As Excel.Sheets
        ' All seventeen counters are Integer, because in VB.NET the As clause applies to every
        ' name in the list. Later sections reuse gyo1 to gyo8. Each For statement resets its
        ' counter to 1, so no value carries over from an earlier section.
        Dim gyo1, gyo2, gyo3, gyo4, gyo5, gyo6, gyo7, gyo8, gyo9, gyo10, gyo11, gyo12, gyo13, gyo14, gyo15, gyo16, gyo17 As Integer

        'バージョンの取得
        xlApp = New Excel.Application
        ' The Try covers everything from opening the workbook to saving it. The Finally block
        ' therefore still quits the Excel instance when a step throws, for example table(0) on an
        ' empty result.
        Try
        ' Open's third argument is ReadOnly, passed as False so the filled workbook can be saved
        ' back. The file must already exist under this name in Documents, otherwise Open throws
        ' and control goes straight to Finally.
        xlBooks = xlApp.Workbooks

        '帳票定型の定型式をセットする
        filePath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        'エクセルファイルを開く
        xlBook1 = xlBooks.Open(filePath, , False)

        ' Excel collections start at 1, so Item(1) is the first worksheet in tab order. No other
        ' sheet of the workbook is written.
        Sheets = xlBook1.Worksheets
        Sheet1 = Sheets.Item(1)

        ' Visibility is switched off before any cell is written, so the filling happens in a
        ' hidden instance.
        xlApp.Visible = False
        xlApp.Visible = False

        'データセットへの接続
        dataSet1 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The connection is opened explicitly and closed straight after Fill, and the rest of the
        ' method reads only the DataTable.
        dataSet1.Open()

        '様式第四の2テーブルからデータを取得する
        dataAdapter1 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), dataSet1)
        ' Jet OLE DB binds parameters by position, not by name, so this value fills the single ?
        ' for 実施年月. 整理番号 goes through Val, so text that is not a number becomes 0.
        dataAdapter1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        ' A new DataTable takes its columns from 様式第四 through SELECT *. Every table(0)("…") lookup
        ' below therefore needs a column of exactly that name, or the lookup throws.
        table = New DataTable

        ' At least one row must match, because every later read takes table(0); an empty result
        ' throws there. If several rows match, only the first is used.
        dataAdapter1.Fill(table)
        ' Fill has already copied the matching rows into table, so closing the connection here
        ' does not affect any read below.
        dataSet1.Close()

        ' Every write below goes to Sheet1 through Cells(row, column), with both indexes starting
        ' at 1. Each section has the same shape: read one field of table(0), turn it into text
        ' with ToString, and write it, or pieces of it, to the same cell in both 64-row blocks.
        With Sheet1
            '---緊急時治療管理---
            '---緊急時傷病名--
            '公費１
            For gyo1 = 1 To 2
                ' Every section loops twice and writes the same value 64 rows apart, for example
                ' row 33 and then row 97, so both copies of the form carry identical data.
                .Cells((33 + (64 * (gyo1 - 1))), 23) = IIf(IsDBNull(table(0)("緊急時傷病名1").ToString) = True, "", table(0)("緊急時傷病名1").ToString)
            Next

            ' Each 傷病名 field has its own row: 傷病名1 on row 33, 傷病名2 on row 34 and 傷病名3 on row 35,
            ' copied to rows 97, 98 and 99.
            For gyo2 = 1 To 2
                .Cells((34 + (64 * (gyo2 - 1))), 23) = IIf(IsDBNull(table(0)("緊急時傷病名2").ToString) = True, "", table(0)("緊急時傷病名2").ToString)
            Next

            For gyo3 = 1 To 2
                .Cells((35 + (64 * (gyo3 - 1))), 23) = IIf(IsDBNull(table(0)("緊急時傷病名3").ToString) = True, "", table(0)("緊急時傷病名3").ToString)
            Next

            '---実施日---
            '---発症年月日---
            For gyo4 = 1 To 2
                ' The three start dates sit on the same rows as the three 傷病名 fields, 33 to 35.
                ' Mid and Right return empty text when the string is too short, so a blank or
                ' short date leaves boxes empty instead of throwing.
                If IsDBNull(table(0)("緊急治療開始年月日1").ToString) = False Then
                    ' Only characters 2, 3, 5, 6 and 8 plus the last character are written, one
                    ' per box across columns 100 to 135. Characters 1, 4 and 7 are not copied.
                    .Cells((33 + (64 * (gyo4 - 1))), 100) = Mid(table(0)("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells((33 + (64 * (gyo4 - 1))), 105) = Mid(table(0)("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells((33 + (64 * (gyo4 - 1))), 115) = Mid(table(0)("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells((33 + (64 * (gyo4 - 1))), 120) = Mid(table(0)("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells((33 + (64 * (gyo4 - 1))), 130) = Mid(table(0)("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells((33 + (64 * (gyo4 - 1))), 135) = Right(table(0)("緊急治療開始年月日1").ToString, 1)
                End If
            Next

            ' Date 2 uses the same character positions as date 1, one row lower on row 34, or row
            ' 98 in the second block.
            For gyo5 = 1 To 2
                If IsDBNull(table(0)("緊急治療開始年月日2").ToString) = False Then
                    .Cells((34 + (64 * (gyo5 - 1))), 100) = Mid(table(0)("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells((34 + (64 * (gyo5 - 1))), 105) = Mid(table(0)("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells((34 + (64 * (gyo5 - 1))), 115) = Mid(table(0)("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells((34 + (64 * (gyo5 - 1))), 120) = Mid(table(0)("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells((34 + (64 * (gyo5 - 1))), 130) = Mid(table(0)("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells((34 + (64 * (gyo5 - 1))), 135) = Right(table(0)("緊急治療開始年月日2").ToString, 1)
                End If
            Next

            For gyo6 = 1 To 2
                If IsDBNull(table(0)("緊急治療開始年月日3").ToString) = False Then
                    .Cells((35 + (64 * (gyo6 - 1))), 100) = Mid(table(0)("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells((35 + (64 * (gyo6 - 1))), 105) = Mid(table(0)("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells((35 + (64 * (gyo6 - 1))), 115) = Mid(table(0)("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells((35 + (64 * (gyo6 - 1))), 120) = Mid(table(0)("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells((35 + (64 * (gyo6 - 1))), 130) = Mid(table(0)("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells((35 + (64 * (gyo6 - 1))), 135) = Right(table(0)("緊急治療開始年月日3").ToString, 1)
                End If
            Next

            '--緊急時治療管理単位数--
            '--緊急時治療管理単位数計--
            For gyo7 = 1 To 2
                ' Row 36, or row 100 in the second block, carries the management summary: the
                ' total in column 36, the unit count in column 54 and the day count in columns 72
                ' and 76.
                If IsDBNull(table(0)("緊急時治療管理単位数計").ToString) = False Then
                    .Cells((36 + (64 * (gyo7 - 1))), 36) = table(0)("緊急時治療管理単位数計").ToString
                End If
            Next

            '--緊急時治療管理単位数--
            For gyo8 = 1 To 2
                ' The unit count is written as whole text in column 54 and is not split into
                ' boxes.
                If IsDBNull(table(0)("緊急時治療管理単位数").ToString) = False Then
                    .Cells((36 + (64 * (gyo8 - 1))), 54) = table(0)("緊急時治療管理単位数").ToString
                End If
            Next

            '--緊急時治療管理日数--
            For gyo9 = 1 To 2
                If IsDBNull(table(0)("緊急時治療管理日").ToString) = False Then
                    ' Two-digit counts are split into a tens box and a ones box, so "12" gives "1"
                    ' in column 72 and "2" in column 76. A single digit such as "7" leaves column
                    ' 72 blank.
                    .Cells((36 + (64 * (gyo9 - 1))), 72) = IIf(Len(table(0)("緊急時治療管理日").ToString) = 2, Left(table(0)("緊急時治療管理日").ToString, 1), "")
                    ' Right of empty text is empty, so a blank day count clears both boxes.
                    .Cells((36 + (64 * (gyo9 - 1))), 76) = Right(table(0)("緊急時治療管理日").ToString, 1)
                End If
            Next

            '---リハビリテーション---
            For gyo10 = 1 To 2
                ' The five treatment items take one row each in column 36, rows 37 to 41, and
                ' their sum goes to row 42 below them.
                If IsDBNull(table(0)("リハビリテーション").ToString) = False Then
                    .Cells((37 + (64 * (gyo10 - 1))), 36) = table(0)("リハビリテーション").ToString
                End If
            Next

            '---処置---
            For gyo11 = 1 To 2
                ' Each treatment value is written whole as text. Only the row-42 total converts
                ' these values to numbers.
                If IsDBNull(table(0)("処置").ToString) = False Then
                    .Cells((38 + (64 * (gyo11 - 1))), 36) = table(0)("処置").ToString
                End If
            Next

            '--手術---
            For gyo12 = 1 To 2
                If IsDBNull(table(0)("手術").ToString) = False Then
                    .Cells((39 + (64 * (gyo12 - 1))), 36) = table(0)("手術").ToString
                End If
            Next

            '--麻酔--
            For gyo13 = 1 To 2
                If IsDBNull(table(0)("麻酔").ToString) = False Then
                    .Cells((40 + (64 * (gyo13 - 1))), 36) = table(0)("麻酔").ToString
                End If
            Next

            '--放射線治療--
            For gyo14 = 1 To 2
                If IsDBNull(table(0)("放射線治療").ToString) = False Then
                    .Cells((41 + (64 * (gyo14 - 1))), 36) = table(0)("放射線治療").ToString
                End If
            Next

            '--合計-
            For gyo15 = 1 To 2
                ' Because the total is built with Val, it is written as a number and not as text.
                ' For example, "120" and "30.5" in two items, with the others blank, give 150.5.
                If IsDBNull(table(0)("合計").ToString) = False Then
                    ' The total is recomputed from the five items above, not copied from the
                    ' stored 合計 value. Val turns blank or non-numeric text into 0, so "120", ""
                    ' and "30" give 150.
                    .Cells((42 + (64 * (gyo15 - 1))), 36) = IIf(IsDBNull(table(0)("リハビリテーション").ToString) = True, 0, Val(table(0)("リハビリテーション").ToString)) + IIf(IsDBNull(table(0)("処置").ToString) = True, 0, Val(table(0)("処置").ToString)) + IIf(IsDBNull(table(0)("手術").ToString) = True, 0, Val(table(0)("手術").ToString)) + IIf(IsDBNull(table(0)("麻酔").ToString) = True, 0, Val(table(0)("麻酔").ToString)) + IIf(IsDBNull(table(0)("放射線治療").ToString) = True, 0, Val(table(0)("放射線治療").ToString))
                End If
            Next

            '--- 往診料 ---
            '--往診日数--
            For gyo16 = 1 To 2
                If IsDBNull(table(0)("往診日数").ToString) = False Then
                    ' This uses the same tens and ones split as the day count above, placed in
                    ' columns 19 and 23.
                    .Cells((43 + (64 * (gyo16 - 1))), 19) = IIf(Len(table(0)("往診日数").ToString) = 2, Left(table(0)("往診日数").ToString, 1), "")
                    .Cells((43 + (64 * (gyo16 - 1))), 23) = Right(table(0)("往診日数").ToString, 1)
                End If
            Next

            '--往診医療機関名 --
            For gyo17 = 1 To 2
                ' 往診 and 通院 share row 43, or row 107 in the second block. 往診 days go in columns 19
                ' and 23 and its institution in column 44. 通院 days go in columns 91 and 95 and its
                ' institution in column 116.
                If IsDBNull(table(0)("往診医療機関名").ToString) = False Then
                    .Cells((43 + (64 * (gyo17 - 1))), 44) = table(0)("往診医療機関名").ToString
                End If
            Next

            '---通院---
            '---通院日数---
            For gyo1 = 1 To 2
                ' Two-digit 通院 counts are split the same way as 往診's, so "15" puts "1" in column
                ' 91 and "5" in column 95.
                If IsDBNull(table(0)("通院日数").ToString) = False Then
                    .Cells((43 + (64 * (gyo1 - 1))), 91) = IIf(Len(table(0)("通院日数").ToString) = 2, Left(table(0)("通院日数").ToString, 1), "")
                    .Cells((43 + (64 * (gyo1 - 1))), 95) = Right(table(0)("通院日数").ToString, 1)
                End If
            Next

            '--通院医療機関名 --
            For gyo2 = 1 To 2
                ' The institution name is written whole into one cell and is not split into boxes.
                If IsDBNull(table(0)("通院医療機関名").ToString) = False Then
                    .Cells((43 + (64 * (gyo2 - 1))), 116) = table(0)("通院医療機関名").ToString
                End If
            Next

            '---摘要---
            For gyo3 = 1 To 2
                If IsDBNull(table(0)("摘要").ToString) = False Then
                    ' The 摘要 box beside the treatment items (row 38, column 54); row 43, column 116 is
                    ' 通院医療機関名's.
                    .Cells((38 + (64 * (gyo3 - 1))), 54) = table(0)("摘要").ToString
                End If
            Next

            '--サービス内容--
            For gyo4 = 1 To 2
                If IsDBNull(table(0)("サービス内容1").ToString) = False Then
                    ' Service names of five or more characters ending in 食費 are shortened to 食費,
                    ' and other names ending in 室 become 居住費. Any other name, including a shorter
                    ' one ending in 食費, is copied unchanged.
                    .Cells((56 + (64 * (gyo4 - 1))), 6) = IIf(Len(table(0)("サービス内容1").ToString) >= 5 And table(0)("サービス内容1").ToString Like "*食費", "食費", IIf(table(0)("サービス内容1").ToString Like "*室", "居住費", table(0)("サービス内容1").ToString))
                End If
                If IsDBNull(table(0)("サービス内容2").ToString) = False Then
                    ' IIf evaluates both result expressions before it chooses one, so every
                    ' table(0) read inside it runs whichever branch is picked.
                    .Cells((57 + (64 * (gyo4 - 1))), 6) = IIf(Len(table(0)("サービス内容2").ToString) >= 5 And table(0)("サービス内容2").ToString Like "*食費", "食費", IIf(table(0)("サービス内容2").ToString Like "*室", "居住費", table(0)("サービス内容2").ToString))
                End If
                If IsDBNull(table(0)("サービス内容3").ToString) = False Then
                    .Cells((58 + (64 * (gyo4 - 1))), 6) = IIf(Len(table(0)("サービス内容3").ToString) >= 5 And table(0)("サービス内容3").ToString Like "*食費", "食費", IIf(table(0)("サービス内容3").ToString Like "*室", "居住費", table(0)("サービス内容3").ToString))
                End If
                If IsDBNull(table(0)("サービス内容4").ToString) = False Then
                    .Cells((59 + (64 * (gyo4 - 1))), 6) = IIf(Len(table(0)("サービス内容4").ToString) >= 5 And table(0)("サービス内容4").ToString Like "*食費", "食費", IIf(table(0)("サービス内容4").ToString Like "*室", "居住費", table(0)("サービス内容4").ToString))
                End If
            Next

            '--サービスコード--
            For gyo5 = 1 To 2
                ' For example, "123456" fills columns 25, 28, 31, 34, 37 and 40 with 1, 2, 3, 4, 5
                ' and 6.
                If IsDBNull(table(0)("サービスコード1").ToString) = False Then
                    ' One character goes into each box, three columns apart from column 25 to
                    ' column 40. The last box always takes the final character, so a code shorter
                    ' than six characters shows its last character twice.
                    .Cells((56 + (64 * (gyo5 - 1))), 25) = Left(table(0)("サービスコード1").ToString, 1)
                    .Cells((56 + (64 * (gyo5 - 1))), 28) = Mid(table(0)("サービスコード1").ToString, 2, 1)
                    .Cells((56 + (64 * (gyo5 - 1))), 31) = Mid(table(0)("サービスコード1").ToString, 3, 1)
                    .Cells((56 + (64 * (gyo5 - 1))), 34) = Mid(table(0)("サービスコード1").ToString, 4, 1)
                    .Cells((56 + (64 * (gyo5 - 1))), 37) = Mid(table(0)("サービスコード1").ToString, 5, 1)
                    .Cells((56 + (64 * (gyo5 - 1))), 40) = Right(table(0)("サービスコード1").ToString, 1)
                End If
                If IsDBNull(table(0)("サービスコード2").ToString) = False Then
                    .Cells((57 + (64 * (gyo5 - 1))), 25) = Left(table(0)("サービスコード2").ToString, 1)
                    .Cells((57 + (64 * (gyo5 - 1))), 28) = Mid(table(0)("サービスコード2").ToString, 2, 1)
                    .Cells((57 + (64 * (gyo5 - 1))), 31) = Mid(table(0)("サービスコード2").ToString, 3, 1)
                    .Cells((57 + (64 * (gyo5 - 1))), 34) = Mid(table(0)("サービスコード2").ToString, 4, 1)
                    .Cells((57 + (64 * (gyo5 - 1))), 37) = Mid(table(0)("サービスコード2").ToString, 5, 1)
                    .Cells((57 + (64 * (gyo5 - 1))), 40) = Right(table(0)("サービスコード2").ToString, 1)
                End If
                ' An empty line-3 code writes empty text to all six boxes on row 58, because Left,
                ' Mid and Right return empty text for an empty string.
                If IsDBNull(table(0)("サービスコード3").ToString) = False Then
                    .Cells((58 + (64 * (gyo5 - 1))), 25) = Left(table(0)("サービスコード3").ToString, 1)
                    .Cells((58 + (64 * (gyo5 - 1))), 28) = Mid(table(0)("サービスコード3").ToString, 2, 1)
                    .Cells((58 + (64 * (gyo5 - 1))), 31) = Mid(table(0)("サービスコード3").ToString, 3, 1)
                    .Cells((58 + (64 * (gyo5 - 1))), 34) = Mid(table(0)("サービスコード3").ToString, 4, 1)
                    .Cells((58 + (64 * (gyo5 - 1))), 37) = Mid(table(0)("サービスコード3").ToString, 5, 1)
                    .Cells((58 + (64 * (gyo5 - 1))), 40) = Right(table(0)("サービスコード3").ToString, 1)
                End If
                If IsDBNull(table(0)("サービスコード4").ToString) = False Then
                    .Cells((59 + (64 * (gyo5 - 1))), 25) = Left(table(0)("サービスコード4").ToString, 1)
                    .Cells((59 + (64 * (gyo5 - 1))), 28) = Mid(table(0)("サービスコード4").ToString, 2, 1)
                    .Cells((59 + (64 * (gyo5 - 1))), 31) = Mid(table(0)("サービスコード4").ToString, 3, 1)
                    .Cells((59 + (64 * (gyo5 - 1))), 34) = Mid(table(0)("サービスコード4").ToString, 4, 1)
                    .Cells((59 + (64 * (gyo5 - 1))), 37) = Mid(table(0)("サービスコード4").ToString, 5, 1)
                    .Cells((59 + (64 * (gyo5 - 1))), 40) = Right(table(0)("サービスコード4").ToString, 1)
                End If
            Next

            '--費用単価--
            For gyo6 = 1 To 2
                If IsDBNull(table(0)("費用単価1").ToString) = False Then
                    ' Amounts are right-aligned across four boxes (columns 43, 46, 49 and 52).
                    ' "1392" gives 1|3|9|2 and "392" gives blank|3|9|2. A value of five or more
                    ' digits fills only the last box, with its ones digit.
                    .Cells((56 + (64 * (gyo6 - 1))), 43) = IIf(Len(table(0)("費用単価1").ToString) = 4, Left(table(0)("費用単価1").ToString, 1), "")
                    .Cells((56 + (64 * (gyo6 - 1))), 46) = IIf(Len(table(0)("費用単価1").ToString) = 4, Mid(table(0)("費用単価1").ToString, 2, 1), IIf(Len(table(0)("費用単価1").ToString) = 3, Left(table(0)("費用単価1").ToString, 1), ""))
                    ' For a two-digit amount such as "45", column 49 gets "4" and column 52 gets
                    ' "5", with 43 and 46 blank. A one-digit "5" fills only column 52.
                    .Cells((56 + (64 * (gyo6 - 1))), 49) = IIf(Len(table(0)("費用単価1").ToString) = 4, Mid(table(0)("費用単価1").ToString, 3, 1), IIf(Len(table(0)("費用単価1").ToString) = 3, Mid(table(0)("費用単価1").ToString, 2, 1), IIf(Len(table(0)("費用単価1").ToString) = 2, Left(table(0)("費用単価1").ToString, 1), "")))
                    ' Val converts the text to a number, so blank text counts as 0. A zero amount
                    ' leaves the ones box blank instead of printing 0.
                    .Cells((56 + (64 * (gyo6 - 1))), 52) = IIf(Val(table(0)("費用単価1").ToString) = 0, "", Right(table(0)("費用単価1").ToString, 1))
                End If
                If IsDBNull(table(0)("費用単価2").ToString) = False Then
                    .Cells((57 + (64 * (gyo6 - 1))), 43) = IIf(Len(table(0)("費用単価2").ToString) = 4, Left(table(0)("費用単価2").ToString, 1), "")
                    .Cells((57 + (64 * (gyo6 - 1))), 46) = IIf(Len(table(0)("費用単価2").ToString) = 4, Mid(table(0)("費用単価2").ToString, 2, 1), IIf(Len(table(0)("費用単価2").ToString) = 3, Left(table(0)("費用単価2").ToString, 1), ""))
                    .Cells((57 + (64 * (gyo6 - 1))), 49) = IIf(Len(table(0)("費用単価2").ToString) = 4, Mid(table(0)("費用単価2").ToString, 3, 1), IIf(Len(table(0)("費用単価2").ToString) = 3, Mid(table(0)("費用単価2").ToString, 2, 1), IIf(Len(table(0)("費用単価2").ToString) = 2, Left(table(0)("費用単価2").ToString, 1), "")))
                    .Cells((57 + (64 * (gyo6 - 1))), 52) = IIf(Val(table(0)("費用単価2").ToString) = 0, "", Right(table(0)("費用単価2").ToString, 1))
                End If
                If IsDBNull(table(0)("費用単価3").ToString) = False Then
                    .Cells((58 + (64 * (gyo6 - 1))), 43) = IIf(Len(table(0)("費用単価3").ToString) = 4, Left(table(0)("費用単価3").ToString, 1), "")
                    .Cells((58 + (64 * (gyo6 - 1))), 46) = IIf(Len(table(0)("費用単価3").ToString) = 4, Mid(table(0)("費用単価3").ToString, 2, 1), IIf(Len(table(0)("費用単価3").ToString) = 3, Left(table(0)("費用単価3").ToString, 1), ""))
                    .Cells((58 + (64 * (gyo6 - 1))), 49) = IIf(Len(table(0)("費用単価3").ToString) = 4, Mid(table(0)("費用単価3").ToString, 3, 1), IIf(Len(table(0)("費用単価3").ToString) = 3, Mid(table(0)("費用単価3").ToString, 2, 1), IIf(Len(table(0)("費用単価3").ToString) = 2, Left(table(0)("費用単価3").ToString, 1), "")))
                    .Cells((58 + (64 * (gyo6 - 1))), 52) = IIf(Val(table(0)("費用単価3").ToString) = 0, "", Right(table(0)("費用単価3").ToString, 1))
                End If
                If IsDBNull(table(0)("費用単価4").ToString) = False Then
                    .Cells((59 + (64 * (gyo6 - 1))), 43) = IIf(Len(table(0)("費用単価4").ToString) = 4, Left(table(0)("費用単価4").ToString, 1), "")
                    .Cells((59 + (64 * (gyo6 - 1))), 46) = IIf(Len(table(0)("費用単価4").ToString) = 4, Mid(table(0)("費用単価4").ToString, 2, 1), IIf(Len(table(0)("費用単価4").ToString) = 3, Left(table(0)("費用単価4").ToString, 1), ""))
                    .Cells((59 + (64 * (gyo6 - 1))), 49) = IIf(Len(table(0)("費用単価4").ToString) = 4, Mid(table(0)("費用単価4").ToString, 3, 1), IIf(Len(table(0)("費用単価4").ToString) = 3, Mid(table(0)("費用単価4").ToString, 2, 1), IIf(Len(table(0)("費用単価4").ToString) = 2, Left(table(0)("費用単価4").ToString, 1), "")))
                    .Cells((59 + (64 * (gyo6 - 1))), 52) = IIf(Val(table(0)("費用単価4").ToString) = 0, "", Right(table(0)("費用単価4").ToString, 1))
                End If
            Next

            '--負担限度額--
            For gyo7 = 1 To 2
                If IsDBNull(table(0)("負担限度額1").ToString) = False Then
                    ' Burden limits use the same four-box right alignment as the unit price,
                    ' placed in columns 55, 58, 61 and 64.
                    .Cells((56 + (64 * (gyo7 - 1))), 55) = IIf(Len(table(0)("負担限度額1").ToString) = 4, Left(table(0)("負担限度額1").ToString, 1), "")
                    .Cells((56 + (64 * (gyo7 - 1))), 58) = IIf(Len(table(0)("負担限度額1").ToString) = 4, Mid(table(0)("負担限度額1").ToString, 2, 1), IIf(Len(table(0)("負担限度額1").ToString) = 3, Left(table(0)("負担限度額1").ToString, 1), ""))
                    .Cells((56 + (64 * (gyo7 - 1))), 61) = IIf(Len(table(0)("負担限度額1").ToString) = 4, Mid(table(0)("負担限度額1").ToString, 3, 1), IIf(Len(table(0)("負担限度額1").ToString) = 3, Mid(table(0)("負担限度額1").ToString, 2, 1), IIf(Len(table(0)("負担限度額1").ToString) = 2, Left(table(0)("負担限度額1").ToString, 1), "")))
                    ' As with the unit price, a limit of "0" writes nothing into any of the four
                    ' boxes. The length tests leave 55, 58 and 61 blank, and the Val test blanks
                    ' 64.
                    .Cells((56 + (64 * (gyo7 - 1))), 64) = IIf(Val(table(0)("負担限度額1").ToString) = 0, "", Right(table(0)("負担限度額1").ToString, 1))
                End If
                If IsDBNull(table(0)("負担限度額2").ToString) = False Then
                    .Cells((57 + (64 * (gyo7 - 1))), 55) = IIf(Len(table(0)("負担限度額2").ToString) = 4, Left(table(0)("負担限度額2").ToString, 1), "")
                    .Cells((57 + (64 * (gyo7 - 1))), 58) = IIf(Len(table(0)("負担限度額2").ToString) = 4, Mid(table(0)("負担限度額2").ToString, 2, 1), IIf(Len(table(0)("負担限度額2").ToString) = 3, Left(table(0)("負担限度額2").ToString, 1), ""))
                    .Cells((57 + (64 * (gyo7 - 1))), 61) = IIf(Len(table(0)("負担限度額2").ToString) = 4, Mid(table(0)("負担限度額2").ToString, 3, 1), IIf(Len(table(0)("負担限度額2").ToString) = 3, Mid(table(0)("負担限度額2").ToString, 2, 1), IIf(Len(table(0)("負担限度額2").ToString) = 2, Left(table(0)("負担限度額2").ToString, 1), "")))
                    .Cells((57 + (64 * (gyo7 - 1))), 64) = IIf(Val(table(0)("負担限度額2").ToString) = 0, "", Right(table(0)("負担限度額2").ToString, 1))
                End If
                If IsDBNull(table(0)("負担限度額3").ToString) = False Then
                    .Cells((58 + (64 * (gyo7 - 1))), 55) = IIf(Len(table(0)("負担限度額3").ToString) = 4, Left(table(0)("負担限度額3").ToString, 1), "")
                    .Cells((58 + (64 * (gyo7 - 1))), 58) = IIf(Len(table(0)("負担限度額3").ToString) = 4, Mid(table(0)("負担限度額3").ToString, 2, 1), IIf(Len(table(0)("負担限度額3").ToString) = 3, Left(table(0)("負担限度額3").ToString, 1), ""))
                    .Cells((58 + (64 * (gyo7 - 1))), 61) = IIf(Len(table(0)("負担限度額3").ToString) = 4, Mid(table(0)("負担限度額3").ToString, 3, 1), IIf(Len(table(0)("負担限度額3").ToString) = 3, Mid(table(0)("負担限度額3").ToString, 2, 1), IIf(Len(table(0)("負担限度額3").ToString) = 2, Left(table(0)("負担限度額3").ToString, 1), "")))
                    .Cells((58 + (64 * (gyo7 - 1))), 64) = IIf(Val(table(0)("負担限度額3").ToString) = 0, "", Right(table(0)("負担限度額3").ToString, 1))
                End If
                If IsDBNull(table(0)("負担限度額4").ToString) = False Then
                    .Cells((59 + (64 * (gyo7 - 1))), 55) = IIf(Len(table(0)("負担限度額4").ToString) = 4, Left(table(0)("負担限度額4").ToString, 1), "")
                    .Cells((59 + (64 * (gyo7 - 1))), 58) = IIf(Len(table(0)("負担限度額4").ToString) = 4, Mid(table(0)("負担限度額4").ToString, 2, 1), IIf(Len(table(0)("負担限度額4").ToString) = 3, Left(table(0)("負担限度額4").ToString, 1), ""))
                    .Cells((59 + (64 * (gyo7 - 1))), 61) = IIf(Len(table(0)("負担限度額4").ToString) = 4, Mid(table(0)("負担限度額4").ToString, 3, 1), IIf(Len(table(0)("負担限度額4").ToString) = 3, Mid(table(0)("負担限度額4").ToString, 2, 1), IIf(Len(table(0)("負担限度額4").ToString) = 2, Left(table(0)("負担限度額4").ToString, 1), "")))
                    .Cells((59 + (64 * (gyo7 - 1))), 64) = IIf(Val(table(0)("負担限度額4").ToString) = 0, "", Right(table(0)("負担限度額4").ToString, 1))
                End If
            Next
            '--日数--
            For gyo8 = 1 To 2
                If IsDBNull(table(0)("日数1").ToString) = False Then
                    ' Day counts use the tens and ones split in columns 67 and 70. A count of 0
                    ' leaves both boxes blank.
                    .Cells((56 + (64 * (gyo8 - 1))), 67) = IIf(Len(table(0)("日数1").ToString) = 2, Left(table(0)("日数1").ToString, 1), "")
                    .Cells((56 + (64 * (gyo8 - 1))), 70) = IIf(Val(table(0)("日数1").ToString) = 0, "", Right(table(0)("日数1").ToString, 1))
                End If
                If IsDBNull(table(0)("日数2").ToString) = False Then
                    .Cells((57 + (64 * (gyo8 - 1))), 67) = IIf(Len(table(0)("日数2").ToString) = 2, Left(table(0)("日数2").ToString, 1), "")
                    .Cells((57 + (64 * (gyo8 - 1))), 70) = IIf(Val(table(0)("日数2").ToString) = 0, "", Right(table(0)("日数2").ToString, 1))
                End If
                If IsDBNull(table(0)("日数3").ToString) = False Then
                    .Cells((58 + (64 * (gyo8 - 1))), 67) = IIf(Len(table(0)("日数3").ToString) = 2, Left(table(0)("日数3").ToString, 1), "")
                    .Cells((58 + (64 * (gyo8 - 1))), 70) = IIf(Val(table(0)("日数3").ToString) = 0, "", Right(table(0)("日数3").ToString, 1))
                End If
                If IsDBNull(table(0)("日数4").ToString) = False Then
                    .Cells((59 + (64 * (gyo8 - 1))), 67) = IIf(Len(table(0)("日数4").ToString) = 2, Left(table(0)("日数4").ToString, 1), "")
                    .Cells((59 + (64 * (gyo8 - 1))), 70) = IIf(Val(table(0)("日数4").ToString) = 0, "", Right(table(0)("日数4").ToString, 1))
                End If
            Next
        End With

        'アラート無効
        xlApp.DisplayAlerts = False
        'バージョン確認
        If xlApp.Version >= 12 Then
            '上書きしないで名前を付けて保存
            Dim buf As String
            ' buf is built from the same folder, 氏名 and 実施年月 as filePath, so SaveAs writes over
            ' the workbook that was opened. DisplayAlerts was switched off just above, so Excel
            ' replaces the file without asking.
            buf = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' After SaveAs, ActiveWorkbook refers to the Documents file, so the close below saves it
            ' there again.
            CType(xlApp.ActiveWorkbook, Excel._Workbook).SaveAs(FileName:=buf)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            'ブックを閉じる
            CType(xlApp.ActiveWorkbook, Excel._Workbook).Close(SaveChanges:=True)
        End If
        'アラート有効
        xlApp.DisplayAlerts = True
        Finally
            ' Finally runs after a normal finish or an exception. References go to MRComObject
            ' from the worksheet outward to the workbook collection, then Excel is quit, and the
            ' application reference is passed on last.
            MRComObject(Sheet1)
            MRComObject(Sheets)
            MRComObject(xlBook1)
            MRComObject(xlBooks)
            ' Alerts are switched off again before Quit, since the Try part turns them back on
            ' after saving. With alerts off, Quit does not stop to ask about unsaved changes.
            xlApp.DisplayAlerts = False
            ' Quit ends the hidden instance started at the top of the method. MRComObject receives
            ' xlApp only after that.
            xlApp.Quit()
            MRComObject(xlApp)
        End Try
    End Sub
End Module
