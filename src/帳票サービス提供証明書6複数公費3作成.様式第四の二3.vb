' Fills one Excel workbook, through the Excel Interop assembly imported here, from a single 様式第四
' row in an Access database read over OleDb. 様式第四の二3 works in a fixed order: it starts a hidden
' Excel instance, opens the workbook, runs the query, writes the cells, and then saves and quits.
' The module's only state is the local variables of that one Sub. The caller's part is to have the
' 提供サービス_実績フォロー form populated, because the query key and the workbook path are both built from
' its controls. Quit is called in a Finally block, so it runs whether or not an earlier step
' throws.
Imports Microsoft.Office.Interop
Partial Module 帳票サービス提供証明書6複数公費3作成
    '様式第四から拾うパターン
    Public Sub 様式第四の二3()

        ' Fills the first sheet of the certificate workbook in Documents from one 様式第四 record and
        ' saves it back to Documents. It reads the client name, the 実施年月 and the 整理番号 from the
        ' 提供サービス_実績フォロー form, so that form must be loaded and filled in first. It writes every
        ' amount one digit per cell, right-aligned, and writes the same values three times, 64 rows
        ' apart (offsets 0, 64, 128), once for each copy of the form on the sheet.
        Dim cn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim tbl As System.Data.DataTable
        'エクセルの定義
        Dim app As Microsoft.Office.Interop.Excel.Application
        Dim book As Microsoft.Office.Interop.Excel.Workbook
        Dim books As Microsoft.Office.Interop.Excel.Workbooks

        Dim newFileName As String

        Dim wsj As Microsoft.Office.Interop.Excel.Worksheet
        Dim wss As Microsoft.Office.Interop.Excel.Sheets
        Dim a As Integer
        Dim n, v As Integer

        Dim myFilePath As String
        'エクセルシートを開くコード
        app = New Excel.Application
        ' The Try begins after the Application object is created, so app is already set when
        ' Finally calls Quit. That holds even if Open, the query or a cell write throws partway
        ' through.
        Try
        books = app.Workbooks

        ' The workbook must already exist in Documents under this exact name; Open fails if it is
        ' missing. The save uses the same name, so change both places together.
        newFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費1" & "(" & 提供サービス_実績フォロー.氏名.Text _
                & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

        ' Passing False as the third argument opens the workbook read-write, which the later
        ' SaveAs to the same path needs. The second argument, link updating, is left at Excel's
        ' default.
        book = books.Open(newFileName, , False)

        wss = book.Worksheets

        ' Every write below goes to the sheet at index 1, whatever its name is. Reordering the
        ' sheets in the workbook would send the digits to a different sheet.
        wsj = wss.Item(1)

        app.Visible = False

        'アプリケーションプロセスが UserInterface を対話モードで表示する場合 True、対話モードで表示しない場合 False を指定します。
        'アプリケーションを対話モードで表示しない場合、アプリケーション上で動作しているマクロは、ユーザーが操作できません。
        'アプリケーションを自動的に起動して情報の取得だけを行いたい場合は、このプロパティを false に設定してください。
        app.Visible = False

        'SQL文の設定、コマンドオブジェクトの作成、接続、データセットの初期化と設定を同時に行う
        'データベースの接続
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '関連付け

        cn.Open()
        'テーブルのアダプタの作成
        'テーブルの指定
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM" & " 様式第四 " & "WHERE" & " 実施年月=?" & " AND " _
                                   & "整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OleDb placeholders are positional, so this value fills the single "?" in the query. The
        ' parameter name is ignored. The combo text is passed as a string. 整理番号, by contrast, is
        ' spliced into the SQL through Val, so text that does not start with digits turns into 0.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        ' Fill can return any number of rows, but only tbl(0) is read below. Extra matches are
        ' ignored. With no match, the first tbl(0) access throws, and control goes straight to
        ' Finally without saving.
        tbl = New DataTable

        'SQL文の実行と返されたレコードの取得
        da.Fill(tbl)
        ' The connection is closed as soon as the row is in memory, so no database handle stays
        ' open during the slow cell-by-cell Excel writes.
        cn.Close()

        '明細
        With wsj
            ' a is the copy index. The row of each cell is the base row plus (a - 1) * 64. For
            ' base row 57, a = 1, 2 and 3 give rows 57, 121 and 185.
            a = 1
            ' Do Until a > 3 runs the body for a = 1, 2 and 3, so each field is written to all
            ' three copies.
            Do Until a > 3
                ' 保険分1 to 保険分4 go to the rows xlExcel8, 57, 58 and 59, in the same six columns:
                ' 91, 94, 97, 100, 103 and 106, three columns apart. Each cell picks its digit by
                ' the string length. For "12345" (length 5), the cells get "", "1", "2", "3", "4",
                ' "5". For a value longer than six characters, every IIf branch fails except the
                ' last cell, so only the final digit is shown.
                If IsDBNull(tbl(0)("保険分1").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(xlExcel8 + ((a - 1) * 64), 91) = IIf(Len(tbl(0)("保険分1").ToString) = 6, Left(tbl(0)("保険分1").ToString, 1), "")
                    ' IIf evaluates every branch before choosing one. That is harmless here,
                    ' because Left and Mid on a string shorter than the position asked for return
                    ' an empty string instead of throwing.
                    .Cells(xlExcel8 + ((a - 1) * 64), 94) = IIf(Len(tbl(0)("保険分1").ToString) = 6, Mid(tbl(0)("保険分1").ToString, 2, 1), IIf(Len(tbl(0)("保険分1").ToString) = 5, Left(tbl(0)("保険分1").ToString, 1), ""))
                    '五桁
                    .Cells(xlExcel8 + (a - 1) * 64, 97) = IIf(Len(tbl(0)("保険分1").ToString) = 6, Mid(tbl(0)("保険分1").ToString, 3, 1), IIf(Len(tbl(0)("保険分1").ToString) = 5, Mid(tbl(0)("保険分1").ToString, 2, 1), IIf(Len(tbl(0)("保険分1").ToString) = 4, Left(tbl(0)("保険分1").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(xlExcel8 + ((a - 1) * 64), 100) = IIf(Len(tbl(0)("保険分1").ToString) = 6, Mid(tbl(0)("保険分1").ToString, 4, 1), IIf(Len(tbl(0)("保険分1").ToString) = 5, Mid(tbl(0)("保険分1").ToString, 3, 1), IIf(Len(tbl(0)("保険分1").ToString) = 4, Mid(tbl(0)("保険分1").ToString, 2, 1), IIf(Len(tbl(0)("保険分1").ToString) = 3, Left(tbl(0)("保険分1").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(xlExcel8 + ((a - 1) * 64), 103) = IIf(Len(tbl(0)("保険分1").ToString) = 6, Mid(tbl(0)("保険分1").ToString, 5, 1), IIf(Len(tbl(0)("保険分1").ToString) = 5, Mid(tbl(0)("保険分1").ToString, 4, 1), IIf(Len(tbl(0)("保険分1").ToString) = 4, Mid(tbl(0)("保険分1").ToString, 3, 1), IIf(Len(tbl(0)("保険分1").ToString) = 3, Mid(tbl(0)("保険分1").ToString, 2, 1), IIf(Len(tbl(0)("保険分1").ToString) = 2, Left(tbl(0)("保険分1").ToString, 1), "")))))


                    ' The units cell uses a numeric comparison. A value of 0 leaves it blank, and
                    ' since "0" has length 1, the other five cells are blank too, so the row shows
                    ' nothing.
                    .Cells(xlExcel8 + ((a - 1) * 64), 106) = IIf(tbl(0)("保険分1").ToString = 0, "", Right(tbl(0)("保険分1").ToString, 1))
                End If

                ' Same six-column layout as 保険分1, one row down, at row 57 of each copy.
                If IsDBNull(tbl(0)("保険分2").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(57 + ((a - 1) * 64), 91) = IIf(Len(tbl(0)("保険分2").ToString) = 6, Left(tbl(0)("保険分2").ToString, 1), "")
                    .Cells(57 + ((a - 1) * 64), 94) = IIf(Len(tbl(0)("保険分2").ToString) = 6, Mid(tbl(0)("保険分2").ToString, 2, 1), IIf(Len(tbl(0)("保険分2").ToString) = 5, Left(tbl(0)("保険分2").ToString, 1), ""))
                    '五桁
                    .Cells(57 + (a - 1) * 64, 97) = IIf(Len(tbl(0)("保険分2").ToString) = 6, Mid(tbl(0)("保険分2").ToString, 3, 1), IIf(Len(tbl(0)("保険分2").ToString) = 5, Mid(tbl(0)("保険分2").ToString, 2, 1), IIf(Len(tbl(0)("保険分2").ToString) = 4, Left(tbl(0)("保険分2").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(57 + ((a - 1) * 64), 100) = IIf(Len(tbl(0)("保険分2").ToString) = 6, Mid(tbl(0)("保険分2").ToString, 4, 1), IIf(Len(tbl(0)("保険分2").ToString) = 5, Mid(tbl(0)("保険分2").ToString, 3, 1), IIf(Len(tbl(0)("保険分2").ToString) = 4, Mid(tbl(0)("保険分2").ToString, 2, 1), IIf(Len(tbl(0)("保険分2").ToString) = 3, Left(tbl(0)("保険分2").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(57 + ((a - 1) * 64), 103) = IIf(Len(tbl(0)("保険分2").ToString) = 6, Mid(tbl(0)("保険分2").ToString, 5, 1), IIf(Len(tbl(0)("保険分2").ToString) = 5, Mid(tbl(0)("保険分2").ToString, 4, 1), IIf(Len(tbl(0)("保険分2").ToString) = 4, Mid(tbl(0)("保険分2").ToString, 3, 1), IIf(Len(tbl(0)("保険分2").ToString) = 3, Mid(tbl(0)("保険分2").ToString, 2, 1), IIf(Len(tbl(0)("保険分2").ToString) = 2, Left(tbl(0)("保険分2").ToString, 1), "")))))


                    .Cells(57 + ((a - 1) * 64), 106) = IIf(tbl(0)("保険分2").ToString = 0, "", Right(tbl(0)("保険分2").ToString, 1))
                End If

                ' Same layout at row 58 of each copy.
                If IsDBNull(tbl(0)("保険分3").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(58 + ((a - 1) * 64), 91) = IIf(Len(tbl(0)("保険分3").ToString) = 6, Left(tbl(0)("保険分3").ToString, 1), "")
                    .Cells(58 + ((a - 1) * 64), 94) = IIf(Len(tbl(0)("保険分3").ToString) = 6, Mid(tbl(0)("保険分3").ToString, 2, 1), IIf(Len(tbl(0)("保険分3").ToString) = 5, Left(tbl(0)("保険分3").ToString, 1), ""))
                    '五桁
                    .Cells(58 + (a - 1) * 64, 97) = IIf(Len(tbl(0)("保険分3").ToString) = 6, Mid(tbl(0)("保険分3").ToString, 3, 1), IIf(Len(tbl(0)("保険分3").ToString) = 5, Mid(tbl(0)("保険分3").ToString, 2, 1), IIf(Len(tbl(0)("保険分3").ToString) = 4, Left(tbl(0)("保険分3").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(58 + ((a - 1) * 64), 100) = IIf(Len(tbl(0)("保険分3").ToString) = 6, Mid(tbl(0)("保険分3").ToString, 4, 1), IIf(Len(tbl(0)("保険分3").ToString) = 5, Mid(tbl(0)("保険分3").ToString, 3, 1), IIf(Len(tbl(0)("保険分3").ToString) = 4, Mid(tbl(0)("保険分3").ToString, 2, 1), IIf(Len(tbl(0)("保険分3").ToString) = 3, Left(tbl(0)("保険分3").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(58 + ((a - 1) * 64), 103) = IIf(Len(tbl(0)("保険分3").ToString) = 6, Mid(tbl(0)("保険分3").ToString, 5, 1), IIf(Len(tbl(0)("保険分3").ToString) = 5, Mid(tbl(0)("保険分3").ToString, 4, 1), IIf(Len(tbl(0)("保険分3").ToString) = 4, Mid(tbl(0)("保険分3").ToString, 3, 1), IIf(Len(tbl(0)("保険分3").ToString) = 3, Mid(tbl(0)("保険分3").ToString, 2, 1), IIf(Len(tbl(0)("保険分3").ToString) = 2, Left(tbl(0)("保険分3").ToString, 1), "")))))


                    .Cells(58 + ((a - 1) * 64), 106) = IIf(tbl(0)("保険分3").ToString = 0, "", Right(tbl(0)("保険分3").ToString, 1))
                End If

                ' Same layout at row 59 of each copy.
                If IsDBNull(tbl(0)("保険分4").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(59 + ((a - 1) * 64), 91) = IIf(Len(tbl(0)("保険分4").ToString) = 6, Left(tbl(0)("保険分4").ToString, 1), "")
                    .Cells(59 + ((a - 1) * 64), 94) = IIf(Len(tbl(0)("保険分4").ToString) = 6, Mid(tbl(0)("保険分4").ToString, 2, 1), IIf(Len(tbl(0)("保険分4").ToString) = 5, Left(tbl(0)("保険分4").ToString, 1), ""))
                    '五桁
                    .Cells(59 + (a - 1) * 64, 97) = IIf(Len(tbl(0)("保険分4").ToString) = 6, Mid(tbl(0)("保険分4").ToString, 3, 1), IIf(Len(tbl(0)("保険分4").ToString) = 5, Mid(tbl(0)("保険分4").ToString, 2, 1), IIf(Len(tbl(0)("保険分4").ToString) = 4, Left(tbl(0)("保険分4").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(59 + ((a - 1) * 64), 100) = IIf(Len(tbl(0)("保険分4").ToString) = 6, Mid(tbl(0)("保険分4").ToString, 4, 1), IIf(Len(tbl(0)("保険分4").ToString) = 5, Mid(tbl(0)("保険分4").ToString, 3, 1), IIf(Len(tbl(0)("保険分4").ToString) = 4, Mid(tbl(0)("保険分4").ToString, 2, 1), IIf(Len(tbl(0)("保険分4").ToString) = 3, Left(tbl(0)("保険分4").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(59 + ((a - 1) * 64), 103) = IIf(Len(tbl(0)("保険分4").ToString) = 6, Mid(tbl(0)("保険分4").ToString, 5, 1), IIf(Len(tbl(0)("保険分4").ToString) = 5, Mid(tbl(0)("保険分4").ToString, 4, 1), IIf(Len(tbl(0)("保険分4").ToString) = 4, Mid(tbl(0)("保険分4").ToString, 3, 1), IIf(Len(tbl(0)("保険分4").ToString) = 3, Mid(tbl(0)("保険分4").ToString, 2, 1), IIf(Len(tbl(0)("保険分4").ToString) = 2, Left(tbl(0)("保険分4").ToString, 1), "")))))


                    .Cells(59 + ((a - 1) * 64), 106) = IIf(tbl(0)("保険分4").ToString = 0, "", Right(tbl(0)("保険分4").ToString, 1))
                End If

                ' This runs after the four writes above and overrides them. If the first character
                ' of the stored text is "0", all six cells of that row are cleared, whatever was
                ' written a moment earlier.
                If Left(tbl(0)("保険分1").ToString, 1) = 0 Then
                    .Cells(xlExcel8 + ((a - 1) * 64), 91) = ""
                    .Cells(xlExcel8 + ((a - 1) * 64), 94) = ""
                    .Cells(xlExcel8 + ((a - 1) * 64), 97) = ""
                    .Cells(xlExcel8 + ((a - 1) * 64), 100) = ""
                    .Cells(xlExcel8 + ((a - 1) * 64), 103) = ""
                    .Cells(xlExcel8 + ((a - 1) * 64), 106) = ""
                End If
                ' Clears row 57 of this copy under the same leading-"0" rule, for 保険分2.
                If Left(tbl(0)("保険分2").ToString, 1) = 0 Then
                    .Cells(57 + ((a - 1) * 64), 91) = ""
                    .Cells(57 + ((a - 1) * 64), 94) = ""
                    .Cells(57 + ((a - 1) * 64), 97) = ""
                    .Cells(57 + ((a - 1) * 64), 100) = ""
                    .Cells(57 + ((a - 1) * 64), 103) = ""
                    .Cells(57 + ((a - 1) * 64), 106) = ""
                End If
                ' Clears row 58 of this copy under the same leading-"0" rule, for 保険分3.
                If Left(tbl(0)("保険分3").ToString, 1) = 0 Then
                    .Cells(58 + ((a - 1) * 64), 91) = ""
                    .Cells(58 + ((a - 1) * 64), 94) = ""
                    .Cells(58 + ((a - 1) * 64), 97) = ""
                    .Cells(58 + ((a - 1) * 64), 100) = ""
                    .Cells(58 + ((a - 1) * 64), 103) = ""
                    .Cells(58 + ((a - 1) * 64), 106) = ""
                End If
                ' Clears row 59 of this copy under the same leading-"0" rule, for 保険分4.
                If Left(tbl(0)("保険分4").ToString, 1) = 0 Then
                    .Cells(59 + ((a - 1) * 64), 91) = ""
                    .Cells(59 + ((a - 1) * 64), 94) = ""
                    .Cells(59 + ((a - 1) * 64), 97) = ""
                    .Cells(59 + ((a - 1) * 64), 100) = ""
                    .Cells(59 + ((a - 1) * 64), 103) = ""
                    .Cells(59 + ((a - 1) * 64), 106) = ""
                End If


                ' The counter must advance before the Loop test, or the Do Until never ends.
                a = a + 1
            Loop

            ' A second pass over the same three copies for the 特定治療 block. It uses a wider grid:
            ' columns 85 to 110 in steps of 5 for 保険分, and 115 to 140 for 公費分, on rows 49 and 51
            ' to 53.
            n = 1
            Do Until n > 3
                ' The same right-aligned six-digit rule, on row 49. For "3456" the cells at 85 to
                ' 110 get "", "", "3", "4", "5", "6".
                If IsDBNull(tbl(0)("保険分特定治療給付単位数").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(49 + ((n - 1) * 64), 85) = IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 6, Left(tbl(0)("保険分特定治療給付単位数").ToString, 1), "")
                    .Cells(49 + ((n - 1) * 64), 90) = IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 6, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 5, Left(tbl(0)("保険分特定治療給付単位数").ToString, 1), ""))
                    '五桁
                    .Cells(49 + (n - 1) * 64, 95) = IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 6, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 5, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 4, Left(tbl(0)("保険分特定治療給付単位数").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(49 + ((n - 1) * 64), 100) = IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 6, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 5, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 4, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 3, Left(tbl(0)("保険分特定治療給付単位数").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(49 + ((n - 1) * 64), 105) = IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 6, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 5, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 5, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 4, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 3, Mid(tbl(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療給付単位数").ToString) = 2, Left(tbl(0)("保険分特定治療給付単位数").ToString, 1), "")))))


                    ' Unlike the 保険分1 to 4 rows, the last cell is written without a zero test. A
                    ' value of 0 prints "0" here and blanks the five cells before it.
                    .Cells(49 + ((n - 1) * 64), 110) = Right(tbl(0)("保険分特定治療給付単位数").ToString, 1)
                End If
                ' The rate uses three cells on row 51. For 100, they get 1, 0 and "0". For 90,
                ' they get "", "9" and "0". The string is compared numerically against 100, so the
                ' text must be convertible to a number.
                If IsDBNull(tbl(0)("保険分特定治療給付率").ToString) = False Then
                    '半角英数一桁
                    .Cells(51 + ((n - 1) * 64), 85) = IIf(tbl(0)("保険分特定治療給付率").ToString = 100, 1, "")
                    .Cells(51 + ((n - 1) * 64), 90) = IIf(tbl(0)("保険分特定治療給付率").ToString < 100, Left(tbl(0)("保険分特定治療給付率").ToString, 1), 0)
                    .Cells(51 + ((n - 1) * 64), 95) = Right(tbl(0)("保険分特定治療給付率").ToString, 1)
                End If
                ' 保険分特定治療請求額 uses the six-digit layout on row 52, columns 85 to 110.
                If IsDBNull(tbl(0)("保険分特定治療請求額").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(52 + ((n - 1) * 64), 85) = IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 6, Left(tbl(0)("保険分特定治療請求額").ToString, 1), "")
                    .Cells(52 + ((n - 1) * 64), 90) = IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 6, Mid(tbl(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 5, Left(tbl(0)("保険分特定治療請求額").ToString, 1), ""))
                    '五桁
                    .Cells(52 + (n - 1) * 64, 95) = IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 6, Mid(tbl(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 5, Mid(tbl(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 4, Left(tbl(0)("保険分特定治療請求額").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(52 + ((n - 1) * 64), 100) = IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 6, Mid(tbl(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 5, Mid(tbl(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 4, Mid(tbl(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 3, Left(tbl(0)("保険分特定治療請求額").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(52 + ((n - 1) * 64), 105) = IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 6, Mid(tbl(0)("保険分特定治療請求額").ToString, 5, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 5, Mid(tbl(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 4, Mid(tbl(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 3, Mid(tbl(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療請求額").ToString) = 2, Left(tbl(0)("保険分特定治療請求額").ToString, 1), "")))))


                    .Cells(52 + ((n - 1) * 64), 110) = Right(tbl(0)("保険分特定治療請求額").ToString, 1)
                End If
                ' 保険分特定治療利用者負担額 uses the six-digit layout on row 53, columns 85 to 110.
                If IsDBNull(tbl(0)("保険分特定治療利用者負担額").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(53 + ((n - 1) * 64), 85) = IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 6, Left(tbl(0)("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(53 + ((n - 1) * 64), 90) = IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 5, Left(tbl(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                    '五桁
                    .Cells(53 + (n - 1) * 64, 95) = IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 4, Left(tbl(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(53 + ((n - 1) * 64), 100) = IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 3, Left(tbl(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(53 + ((n - 1) * 64), 105) = IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(tbl(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(tbl(0)("保険分特定治療利用者負担額").ToString) = 2, Left(tbl(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(53 + ((n - 1) * 64), 110) = Right(tbl(0)("保険分特定治療利用者負担額").ToString, 1)
                End If

                ' 公費分特定治療給付単位数 uses the same row, 49, as the 保険分 units, shifted 30 columns right
                ' to 115 to 140.
                If IsDBNull(tbl(0)("公費分特定治療給付単位数").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(49 + ((n - 1) * 64), 115) = IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 6, Left(tbl(0)("公費分特定治療給付単位数").ToString, 1), "")
                    .Cells(49 + ((n - 1) * 64), 120) = IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 6, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 5, Left(tbl(0)("公費分特定治療給付単位数").ToString, 1), ""))
                    '五桁
                    .Cells(49 + (n - 1) * 64, 125) = IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 6, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 5, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 4, Left(tbl(0)("公費分特定治療給付単位数").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(49 + ((n - 1) * 64), 130) = IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 6, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 5, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 4, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 3, Left(tbl(0)("公費分特定治療給付単位数").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(49 + ((n - 1) * 64), 135) = IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 6, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 5, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 5, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 4, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 3, Mid(tbl(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療給付単位数").ToString) = 2, Left(tbl(0)("公費分特定治療給付単位数").ToString, 1), "")))))


                    .Cells(49 + ((n - 1) * 64), 140) = Right(tbl(0)("公費分特定治療給付単位数").ToString, 1)
                End If

                ' After n passes 3, all three copies hold the 保険分 特定治療 rows and the 公費分 units row.
                n = n + 1
            Loop


            ' v runs over the same three copies, 64 rows apart. It fills the rest of the 公費分 特定治療
            ' block, the 利用者負担額 rows, and the totals on rows 60 and 61.
            v = 1
            Do Until v > 3
                ' Same three-cell rate rule as 保険分特定治療給付率, on row 51, columns 115, 120 and 125.
                ' For 100 the cells get 1, 0 and "0".
                If IsDBNull(tbl(0)("公費分特定治療給付率").ToString) = False Then
                    '半角英数一桁
                    .Cells(51 + ((v - 1) * 64), 115) = IIf(tbl(0)("公費分特定治療給付率").ToString = 100, 1, "")
                    .Cells(51 + ((v - 1) * 64), 120) = IIf(tbl(0)("公費分特定治療給付率").ToString < 100, Left(tbl(0)("公費分特定治療給付率").ToString, 1), 0)
                    .Cells(51 + ((v - 1) * 64), 125) = Right(tbl(0)("公費分特定治療給付率").ToString, 1)
                End If
                ' 公費分特定治療請求額 uses the six-digit layout on row 52, columns 115 to 140.
                If IsDBNull(tbl(0)("公費分特定治療請求額").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(52 + ((v - 1) * 64), 115) = IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 6, Left(tbl(0)("公費分特定治療請求額").ToString, 1), "")
                    .Cells(52 + ((v - 1) * 64), 120) = IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 6, Mid(tbl(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 5, Left(tbl(0)("公費分特定治療請求額").ToString, 1), ""))
                    '五桁
                    .Cells(52 + (v - 1) * 64, 125) = IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 6, Mid(tbl(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 5, Mid(tbl(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 4, Left(tbl(0)("公費分特定治療請求額").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(52 + ((v - 1) * 64), 130) = IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 6, Mid(tbl(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 5, Mid(tbl(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 4, Mid(tbl(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 3, Left(tbl(0)("公費分特定治療請求額").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(52 + ((v - 1) * 64), 135) = IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 6, Mid(tbl(0)("公費分特定治療請求額").ToString, 5, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 5, Mid(tbl(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 4, Mid(tbl(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 3, Mid(tbl(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療請求額").ToString) = 2, Left(tbl(0)("公費分特定治療請求額").ToString, 1), "")))))


                    ' No zero test here either, so a value of 0 shows "0" in the last cell.
                    .Cells(52 + ((v - 1) * 64), 140) = Right(tbl(0)("公費分特定治療請求額").ToString, 1)
                End If
                ' 公費分特定治療利用者負担額 uses the six-digit layout on row 53, columns 115 to 140.
                If IsDBNull(tbl(0)("公費分特定治療利用者負担額").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(53 + ((v - 1) * 64), 115) = IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 6, Left(tbl(0)("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(53 + ((v - 1) * 64), 120) = IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 5, Left(tbl(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                    '五桁
                    .Cells(53 + (v - 1) * 64, 125) = IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 4, Left(tbl(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(53 + ((v - 1) * 64), 130) = IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 3, Left(tbl(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(53 + ((v - 1) * 64), 135) = IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(tbl(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(tbl(0)("公費分特定治療利用者負担額").ToString) = 2, Left(tbl(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(53 + ((v - 1) * 64), 140) = Right(tbl(0)("公費分特定治療利用者負担額").ToString, 1)
                End If
                ' 利用者負担額1 to 4 use a five-cell layout: columns 130, 133, 136, 139 and 142, on the
                ' rows xlExcel8 and 57 to 59. For "2500" the cells get "", "2", "5", "0", "0". A
                ' value of six or more characters matches none of the lengths, so only its last
                ' digit appears.
                If IsDBNull(tbl(0)("利用者負担額1").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(xlExcel8 + ((v - 1) * 64), 130) = IIf(Len(tbl(0)("利用者負担額1").ToString) = 5, Left(tbl(0)("利用者負担額1").ToString, 1), "")
                    .Cells(xlExcel8 + ((v - 1) * 64), 133) = IIf(Len(tbl(0)("利用者負担額1").ToString) = 5, Mid(tbl(0)("利用者負担額1").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額1").ToString) = 4, Left(tbl(0)("利用者負担額1").ToString, 1), ""))
                    '五桁
                    .Cells(xlExcel8 + ((v - 1) * 64), 136) = IIf(Len(tbl(0)("利用者負担額1").ToString) = 5, Mid(tbl(0)("利用者負担額1").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額1").ToString) = 4, Mid(tbl(0)("利用者負担額1").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額1").ToString) = 3, Left(tbl(0)("利用者負担額1").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(xlExcel8 + ((v - 1) * 64), 139) = IIf(Len(tbl(0)("利用者負担額1").ToString) = 5, Mid(tbl(0)("利用者負担額1").ToString, 4, 1), IIf(Len(tbl(0)("利用者負担額1").ToString) = 4, Mid(tbl(0)("利用者負担額1").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額1").ToString) = 3, Mid(tbl(0)("利用者負担額1").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額1").ToString) = 2, Left(tbl(0)("利用者負担額1").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(xlExcel8 + ((v - 1) * 64), 142) = IIf(tbl(0)("利用者負担額1").ToString = 0, "", Right(tbl(0)("利用者負担額1").ToString, 1))

                End If
                ' Same five-cell layout for 利用者負担額2, at row 57 of each copy. There is no
                ' leading-"0" clearing pass for these rows.
                If IsDBNull(tbl(0)("利用者負担額2").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(57 + ((v - 1) * 64), 130) = IIf(Len(tbl(0)("利用者負担額2").ToString) = 5, Left(tbl(0)("利用者負担額2").ToString, 1), "")
                    .Cells(57 + ((v - 1) * 64), 133) = IIf(Len(tbl(0)("利用者負担額2").ToString) = 5, Mid(tbl(0)("利用者負担額2").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額2").ToString) = 4, Left(tbl(0)("利用者負担額2").ToString, 1), ""))
                    '五桁
                    .Cells(57 + ((v - 1) * 64), 136) = IIf(Len(tbl(0)("利用者負担額2").ToString) = 5, Mid(tbl(0)("利用者負担額2").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額2").ToString) = 4, Mid(tbl(0)("利用者負担額2").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額2").ToString) = 3, Left(tbl(0)("利用者負担額2").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(57 + ((v - 1) * 64), 139) = IIf(Len(tbl(0)("利用者負担額2").ToString) = 5, Mid(tbl(0)("利用者負担額2").ToString, 4, 1), IIf(Len(tbl(0)("利用者負担額2").ToString) = 4, Mid(tbl(0)("利用者負担額2").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額2").ToString) = 3, Mid(tbl(0)("利用者負担額2").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額2").ToString) = 2, Left(tbl(0)("利用者負担額2").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(57 + ((v - 1) * 64), 142) = IIf(tbl(0)("利用者負担額2").ToString = 0, "", Right(tbl(0)("利用者負担額2").ToString, 1))
                End If
                ' Same five-cell layout for 利用者負担額3, at row 58 of each copy.
                If IsDBNull(tbl(0)("利用者負担額3").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(58 + ((v - 1) * 64), 130) = IIf(Len(tbl(0)("利用者負担額3").ToString) = 5, Left(tbl(0)("利用者負担額3").ToString, 1), "")
                    .Cells(58 + ((v - 1) * 64), 133) = IIf(Len(tbl(0)("利用者負担額3").ToString) = 5, Mid(tbl(0)("利用者負担額3").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額3").ToString) = 4, Left(tbl(0)("利用者負担額3").ToString, 1), ""))
                    '五桁
                    .Cells(58 + ((v - 1) * 64), 136) = IIf(Len(tbl(0)("利用者負担額3").ToString) = 5, Mid(tbl(0)("利用者負担額3").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額3").ToString) = 4, Mid(tbl(0)("利用者負担額3").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額3").ToString) = 3, Left(tbl(0)("利用者負担額3").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(58 + ((v - 1) * 64), 139) = IIf(Len(tbl(0)("利用者負担額3").ToString) = 5, Mid(tbl(0)("利用者負担額3").ToString, 4, 1), IIf(Len(tbl(0)("利用者負担額3").ToString) = 4, Mid(tbl(0)("利用者負担額3").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額3").ToString) = 3, Mid(tbl(0)("利用者負担額3").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額3").ToString) = 2, Left(tbl(0)("利用者負担額3").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(58 + ((v - 1) * 64), 142) = IIf(tbl(0)("利用者負担額3").ToString = 0, "", Right(tbl(0)("利用者負担額3").ToString, 1))
                End If
                ' Same five-cell layout for 利用者負担額4, at row 59 of each copy.
                If IsDBNull(tbl(0)("利用者負担額4").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(59 + ((v - 1) * 64), 130) = IIf(Len(tbl(0)("利用者負担額4").ToString) = 5, Left(tbl(0)("利用者負担額4").ToString, 1), "")
                    .Cells(59 + ((v - 1) * 64), 133) = IIf(Len(tbl(0)("利用者負担額4").ToString) = 5, Mid(tbl(0)("利用者負担額4").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額4").ToString) = 4, Left(tbl(0)("利用者負担額4").ToString, 1), ""))
                    '五桁
                    .Cells(59 + ((v - 1) * 64), 136) = IIf(Len(tbl(0)("利用者負担額4").ToString) = 5, Mid(tbl(0)("利用者負担額4").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額4").ToString) = 4, Mid(tbl(0)("利用者負担額4").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額4").ToString) = 3, Left(tbl(0)("利用者負担額4").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(59 + ((v - 1) * 64), 139) = IIf(Len(tbl(0)("利用者負担額4").ToString) = 5, Mid(tbl(0)("利用者負担額4").ToString, 4, 1), IIf(Len(tbl(0)("利用者負担額4").ToString) = 4, Mid(tbl(0)("利用者負担額4").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額4").ToString) = 3, Mid(tbl(0)("利用者負担額4").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額4").ToString) = 2, Left(tbl(0)("利用者負担額4").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(59 + ((v - 1) * 64), 142) = IIf(tbl(0)("利用者負担額4").ToString = 0, "", Right(tbl(0)("利用者負担額4").ToString, 1))

                End If
                ' 費用額合計 sits on row 60, in the leftmost grid: columns 73 to 88, three apart, six
                ' digits. For "123456" the cells get "1" through "6" in order.
                If IsDBNull(tbl(0)("費用額合計").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(60 + ((v - 1) * 64), 73) = IIf(Len(tbl(0)("費用額合計").ToString) = 6, Left(tbl(0)("費用額合計").ToString, 1), "")
                    .Cells(60 + ((v - 1) * 64), 76) = IIf(Len(tbl(0)("費用額合計").ToString) = 6, Mid(tbl(0)("費用額合計").ToString, 2, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 5, Left(tbl(0)("費用額合計").ToString, 1), ""))
                    '五桁
                    .Cells(60 + ((v - 1) * 64), 79) = IIf(Len(tbl(0)("費用額合計").ToString) = 6, Mid(tbl(0)("費用額合計").ToString, 3, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 5, Mid(tbl(0)("費用額合計").ToString, 2, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 4, Left(tbl(0)("費用額合計").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(60 + ((v - 1) * 64), 82) = IIf(Len(tbl(0)("費用額合計").ToString) = 6, Mid(tbl(0)("費用額合計").ToString, 4, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 5, Mid(tbl(0)("費用額合計").ToString, 3, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 4, Mid(tbl(0)("費用額合計").ToString, 2, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 3, Left(tbl(0)("費用額合計").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(60 + ((v - 1) * 64), 85) = IIf(Len(tbl(0)("費用額合計").ToString) = 6, Mid(tbl(0)("費用額合計").ToString, 5, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 5, Mid(tbl(0)("費用額合計").ToString, 4, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 4, Mid(tbl(0)("費用額合計").ToString, 3, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 3, Mid(tbl(0)("費用額合計").ToString, 2, 1), IIf(Len(tbl(0)("費用額合計").ToString) = 2, Left(tbl(0)("費用額合計").ToString, 1), "")))))


                    ' A total of 0 leaves the units cell blank, matching the 保険分1 rows.
                    .Cells(60 + ((v - 1) * 64), 88) = IIf(tbl(0)("費用額合計").ToString = 0, "", Right(tbl(0)("費用額合計").ToString, 1))
                End If
                ' Clears all six total cells when the stored text starts with "0". It runs after
                ' the write, so it wins.
                If Left(tbl(0)("費用額合計").ToString, 1) = 0 Then
                    .Cells(60 + ((v - 1) * 64), 73) = ""
                    .Cells(60 + ((v - 1) * 64), 76) = ""
                    .Cells(60 + ((v - 1) * 64), 79) = ""
                    .Cells(60 + ((v - 1) * 64), 82) = ""
                    .Cells(60 + ((v - 1) * 64), 85) = ""
                    .Cells(60 + ((v - 1) * 64), 88) = ""
                End If

                ' 利用者負担額合計 goes on row 60 in the same five columns, 130 to 142, as the per-row
                ' 利用者負担額 values above it. It follows the same rule that values of six or more
                ' characters show only the last digit.
                If IsDBNull(tbl(0)("利用者負担額合計").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(60 + ((v - 1) * 64), 130) = IIf(Len(tbl(0)("利用者負担額合計").ToString) = 5, Left(tbl(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(60 + ((v - 1) * 64), 133) = IIf(Len(tbl(0)("利用者負担額合計").ToString) = 5, Mid(tbl(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額合計").ToString) = 4, Left(tbl(0)("利用者負担額合計").ToString, 1), ""))
                    '五桁
                    .Cells(60 + ((v - 1) * 64), 136) = IIf(Len(tbl(0)("利用者負担額合計").ToString) = 5, Mid(tbl(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額合計").ToString) = 4, Mid(tbl(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額合計").ToString) = 3, Left(tbl(0)("利用者負担額合計").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(60 + ((v - 1) * 64), 139) = IIf(Len(tbl(0)("利用者負担額合計").ToString) = 5, Mid(tbl(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(tbl(0)("利用者負担額合計").ToString) = 4, Mid(tbl(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(tbl(0)("利用者負担額合計").ToString) = 3, Mid(tbl(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(tbl(0)("利用者負担額合計").ToString) = 2, Left(tbl(0)("利用者負担額合計").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(60 + ((v - 1) * 64), 142) = IIf(tbl(0)("利用者負担額合計").ToString = 0, "", Right(tbl(0)("利用者負担額合計").ToString, 1))
                End If

                ' 保険分請求額 goes on row 61, in the 91 to 106 columns used by 保険分1 to 4, with the same
                ' six-digit rule.
                If IsDBNull(tbl(0)("保険分請求額").ToString) = False Then
                    '六桁、五桁、四桁
                    .Cells(61 + ((v - 1) * 64), 91) = IIf(Len(tbl(0)("保険分請求額").ToString) = 6, Left(tbl(0)("保険分請求額").ToString, 1), "")
                    .Cells(61 + ((v - 1) * 64), 94) = IIf(Len(tbl(0)("保険分請求額").ToString) = 6, Mid(tbl(0)("保険分請求額").ToString, 2, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 5, Left(tbl(0)("保険分請求額").ToString, 1), ""))
                    '五桁
                    .Cells(61 + (v - 1) * 64, 97) = IIf(Len(tbl(0)("保険分請求額").ToString) = 6, Mid(tbl(0)("保険分請求額").ToString, 3, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 5, Mid(tbl(0)("保険分請求額").ToString, 2, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 4, Left(tbl(0)("保険分請求額").ToString, 1), "")))
                    '六桁、五桁、四桁、三桁
                    .Cells(61 + ((v - 1) * 64), 100) = IIf(Len(tbl(0)("保険分請求額").ToString) = 6, Mid(tbl(0)("保険分請求額").ToString, 4, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 5, Mid(tbl(0)("保険分請求額").ToString, 3, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 4, Mid(tbl(0)("保険分請求額").ToString, 2, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 3, Left(tbl(0)("保険分請求額").ToString, 1), ""))))
                    '六桁、五桁、四桁、三桁、二桁
                    .Cells(61 + ((v - 1) * 64), 103) = IIf(Len(tbl(0)("保険分請求額").ToString) = 6, Mid(tbl(0)("保険分請求額").ToString, 5, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 5, Mid(tbl(0)("保険分請求額").ToString, 4, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 4, Mid(tbl(0)("保険分請求額").ToString, 3, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 3, Mid(tbl(0)("保険分請求額").ToString, 2, 1), IIf(Len(tbl(0)("保険分請求額").ToString) = 2, Left(tbl(0)("保険分請求額").ToString, 1), "")))))


                    .Cells(61 + ((v - 1) * 64), 106) = IIf(tbl(0)("保険分請求額").ToString = 0, "", Right(tbl(0)("保険分請求額").ToString, 1))
                End If

                ' Same leading-"0" clearing as for 費用額合計, applied to row 61 of this copy.
                If Left(tbl(0)("保険分請求額").ToString, 1) = 0 Then
                    .Cells(61 + ((v - 1) * 64), 91) = ""
                    .Cells(61 + ((v - 1) * 64), 94) = ""
                    .Cells(61 + ((v - 1) * 64), 97) = ""
                    .Cells(61 + ((v - 1) * 64), 100) = ""
                    .Cells(61 + ((v - 1) * 64), 103) = ""
                    .Cells(61 + ((v - 1) * 64), 106) = ""
                End If

                ' Ends the third copy once v reaches 4. Everything is written before any save is
                ' tried.
                v = v + 1
            Loop

        End With

        ' Alerts are turned off so that SaveAs can write over the existing file of the same name
        ' without an overwrite prompt, which a hidden instance could not show.
        app.DisplayAlerts = False


        ' app.Version is a string such as "16.0", converted for the numeric comparison. Below 12,
        ' nothing is saved. Finally then quits with alerts off, and the written cells are
        ' discarded.
        If app.Version >= 12 Then   'office07以降対応


            ' Built from the same form fields and folder as newFileName, so SaveAs replaces the
            ' file that was opened. The form text is read again here, so it must not change while
            ' the method runs.
            myFilePath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & "サービス提供証明書6複数公費1" & "(" & 提供サービス_実績フォロー.氏名.Text _
            & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"


            ' This hidden instance opened only the one workbook, so ActiveWorkbook is the book
            ' opened above.
            app.ActiveWorkbook.SaveAs(myFilePath)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Passing True saves any remaining changes. After SaveAs the workbook refers to the
            ' Documents file.
            app.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored only when the save branch completes. Finally turns them off again
        ' right away before Quit.
        app.DisplayAlerts = True
        Finally
            ' Turning alerts off before Quit stops Excel from asking about unsaved changes. On any
            ' exception before the save, the edits are lost instead of blocking on a prompt.
            app.DisplayAlerts = False
            ' Quit ends the hidden Excel instance started at the top of the method. It runs on
            ' both the normal path and the exception path.
            app.Quit()
            ' After Quit, the Application reference is passed to MRComObject. It is the last use
            ' of app in this method.
            MRComObject(app)
        End Try

    End Sub


End Module
