' Fills the first sheet of an existing workbook in the user's Documents folder and saves it back
' under the same name. The file name is built from the form's 氏名 and 実施年月 fields. Totals come from
' the first row of a query on table 様式第八, chosen by the month and the 整理番号 typed on 提供サービス_実績フォロー;
' line items come from that form's DataGridView2. The sheet holds three blocks 54 rows apart, each
' with the same totals and grid lines, and every amount is split into single characters, one per
' cell, right-aligned so its last character lands in the rightmost cell. Excel is started hidden
' before the database is read, and its COM objects go to MRComObject from the sheet outward, with
' Quit called before the application itself.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書17複数公費3作成


    ''' <summary>
    ''' Reads the controls of 提供サービス_実績フォロー directly (氏名, cbo実施年月, txt整理番号, DataGridView2), so that
    ''' form must be loaded and filled before this runs. The workbook must already exist at the path
    ''' built below, because it is opened, not created.
    ''' </summary>
    Sub 様式第八3()


        ' Connection to the Access database, used only for the single 様式第八 query in this method.
        Dim cn As OleDbConnection
        ' Adapter that runs the parameterised SELECT and copies its rows into ds.
        Dim da As OleDbDataAdapter
        ' Despite its name this is a DataTable. The code reads ds(0) as the first returned row
        ' throughout, so it expects the query to match at least one row.
        Dim ds As DataTable

        'エクセルの定義

        'オートメーション用エクセル作成
        Dim GuidEXCEL As New System.Guid("00024500-0000-0000-C000-000000000046")
        ' The COM class is created from its ProgId, and the cast lets the result be used as
        ' Excel.Application. xlApp must stay usable until Quit, so it is the last object handed to
        ' MRComObject.
        Dim xlApp = CType(CreateObject("Excel.Application"), Excel.Application)

        'エクセルファイルを開く
        Dim xlBooks As Excel.Workbooks = xlApp.Workbooks

        ' Holds the workbook path. The same string is rebuilt at save time as FILE_NAME, and the
        ' two must stay identical for SaveAs to write back over this file.
        Dim strFILAname As String

        ' Example: with 氏名 text X and 実施年月 text Y, the path is the Documents folder plus
        ' \サービス提供証明書17複数公費1(X_Y).xlsx. Both texts go in exactly as typed.
        strFILAname = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書17複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The workbook is opened read-write, and only SaveAs writes it out, back to the same path.
        Dim xlBook As Excel.Workbook = xlBooks.Open(strFILAname, , False)
        ' The Worksheets collection is kept in its own variable so that it can be handed to
        ' MRComObject separately at the end.
        Dim xlSheets As Excel.Sheets = xlBook.Worksheets
        ' Excel collections are 1-based, so Item(1) is the first worksheet. Every cell write below
        ' targets this one sheet.
        Dim xlSheet As Excel.Worksheet = CType(xlSheets.Item(1), Excel.Worksheet)


        ' Excel runs without a window while the sheet is filled and saved.
        xlApp.Visible = False
        xlApp.Visible = False


        'VBからデータの読み込みと編集
        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '①データベースを開く
        cn.Open()

        '②SQLの設定
        da = New OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OleDb binds ? markers by position, not by name, so this value fills the only ? (実施年月)
        ' with the combo box text. 整理番号 goes into the SQL text through Val instead, which turns
        ' "12" into 12, "12a" into 12 and an empty box into 0.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Because of SELECT *, every column of the matching 様式第八 rows is available by name through
        ' ds(0).Item.
        ds = New DataTable

        '③データベースとデータセットの同期
        da.Fill(ds)


        '　　〇エクセルの作成
        With xlSheet


            '★負担額文字列
            For i As Integer = 1 To 3

                ' The loop writes the same database totals into each of the three blocks. For i =
                ' 1, 2, 3 the rows are 51/52, 105/106 and 159/160 (51 + 54·(i−1)). The upper row
                ' takes the fields ending in 51, and the lower row takes the fields ending in 54.
                If IsDBNull(ds(0).Item("受領すべき利用者負担の総額51").ToString) = False Then
                    ' Each total is split one digit per cell over columns 47, 51, 55, 59, 63 and
                    ' 67, four apart, right-aligned for up to six digits. When 軽減率 reads as 0 (its
                    ' text is compared numerically with 0), every cell is set blank instead. IIf
                    ' evaluates both branches, so the digit extraction runs even when the result
                    ' is blank. Column 47 gets a digit only for a six-digit value.
                    .Cells(51 + 54 * (i - 1), 47) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Left(ds(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))
                    ' Column 51 is the second of six places. It takes digit 2 of a six-digit value
                    ' or digit 1 of a five-digit value, and is blank for shorter ones. Example:
                    ' "12345" gives 47 blank, 51 "1", 55 "2", 59 "3", 63 "4", 67 "5".
                    .Cells(51 + 54 * (i - 1), 51) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Left(ds(0).Item("受領すべき利用者負担の総額51").ToString, 1), "")))
                    ' Each place further right accepts one more length: column 55 is filled for
                    ' lengths 6, 5 and 4, picking the character that keeps the value
                    ' right-aligned.
                    .Cells(51 + 54 * (i - 1), 55) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Left(ds(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))))
                    .Cells(51 + 54 * (i - 1), 59) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 4, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 3, Left(ds(0).Item("受領すべき利用者負担の総額51").ToString, 1), "")))))
                    ' For "7" (length 1), columns 47 to 63 stay blank and only column 67 gets "7".
                    ' For a value longer than six characters no length test matches, so 47 to 63
                    ' are blank and 67 still gets the last character.
                    .Cells(51 + 54 * (i - 1), 63) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 6, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 5, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 5, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 4, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 4, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 3, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 3, Mid(ds(0).Item("受領すべき利用者負担の総額51").ToString, 2, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額51").ToString) = 2, Left(ds(0).Item("受領すべき利用者負担の総額51").ToString, 1), ""))))))
                    '一の位
                    .Cells(51 + 54 * (i - 1), 67) = IIf(ds(0).Item("軽減率").ToString = 0, "", Right(ds(0).Item("受領すべき利用者負担の総額51").ToString, 1))
                End If
                ' The 54-suffixed total goes one row lower, with the same column layout and the
                ' same 軽減率 blanking.
                If IsDBNull(ds(0).Item("受領すべき利用者負担の総額54").ToString) = False Then
                    .Cells(52 + 54 * (i - 1), 47) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Left(ds(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))
                    .Cells(52 + 54 * (i - 1), 51) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Left(ds(0).Item("受領すべき利用者負担の総額54").ToString, 1), "")))
                    .Cells(52 + 54 * (i - 1), 55) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Left(ds(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))))
                    .Cells(52 + 54 * (i - 1), 59) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 4, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 3, Left(ds(0).Item("受領すべき利用者負担の総額54").ToString, 1), "")))))
                    .Cells(52 + 54 * (i - 1), 63) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 6, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 5, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 5, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 4, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 4, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 3, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 3, Mid(ds(0).Item("受領すべき利用者負担の総額54").ToString, 2, 1), IIf(Len(ds(0).Item("受領すべき利用者負担の総額54").ToString) = 2, Left(ds(0).Item("受領すべき利用者負担の総額54").ToString, 1), ""))))))
                    '一の位
                    .Cells(52 + 54 * (i - 1), 67) = IIf(ds(0).Item("軽減率").ToString = 0, "", Right(ds(0).Item("受領すべき利用者負担の総額54").ToString, 1))
                End If

                '★軽減額文字列
                If IsDBNull(ds(0).Item("軽減額51").ToString) = False Then
                    ' 軽減額51 uses the same six-place right-aligned split, shifted to columns 71 to
                    ' 91, still four apart.
                    .Cells(51 + 54 * (i - 1), 71) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額51").ToString) = 6, Left(ds(0).Item("軽減額51").ToString, 1), ""))
                    .Cells(51 + 54 * (i - 1), 75) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額51").ToString) = 6, Mid(ds(0).Item("軽減額51").ToString, 2, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 5, Left(ds(0).Item("軽減額51").ToString, 1), "")))
                    .Cells(51 + 54 * (i - 1), 79) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額51").ToString) = 6, Mid(ds(0).Item("軽減額51").ToString, 3, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 5, Mid(ds(0).Item("軽減額51").ToString, 2, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 4, Left(ds(0).Item("軽減額51").ToString, 1), ""))))
                    .Cells(51 + 54 * (i - 1), 83) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額51").ToString) = 6, Mid(ds(0).Item("軽減額51").ToString, 4, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 5, Mid(ds(0).Item("軽減額51").ToString, 3, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 4, Mid(ds(0).Item("軽減額51").ToString, 2, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 3, Left(ds(0).Item("軽減額51").ToString, 1), "")))))
                    .Cells(51 + 54 * (i - 1), 87) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額51").ToString) = 6, Mid(ds(0).Item("軽減額51").ToString, 5, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 5, Mid(ds(0).Item("軽減額51").ToString, 4, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 4, Mid(ds(0).Item("軽減額51").ToString, 3, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 3, Mid(ds(0).Item("軽減額51").ToString, 2, 1), IIf(Len(ds(0).Item("軽減額51").ToString) = 2, Left(ds(0).Item("軽減額51").ToString, 1), ""))))))
                    ' The rightmost place is always the last character of the text, so a one-digit
                    ' amount appears here alone.
                    .Cells(51 + 54 * (i - 1), 91) = IIf(ds(0).Item("軽減率").ToString = 0, "", Right(ds(0).Item("軽減額51").ToString, 1))
                End If
                ' Same split for 軽減額54 on the lower row of each block.
                If IsDBNull(ds(0).Item("軽減額54").ToString) = False Then
                    .Cells(52 + 54 * (i - 1), 71) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額54").ToString) = 6, Left(ds(0).Item("軽減額54").ToString, 1), ""))
                    .Cells(52 + 54 * (i - 1), 75) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額54").ToString) = 6, Mid(ds(0).Item("軽減額54").ToString, 2, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 5, Left(ds(0).Item("軽減額54").ToString, 1), "")))
                    .Cells(52 + 54 * (i - 1), 79) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額54").ToString) = 6, Mid(ds(0).Item("軽減額54").ToString, 3, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 5, Mid(ds(0).Item("軽減額54").ToString, 2, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 4, Left(ds(0).Item("軽減額54").ToString, 1), ""))))
                    .Cells(52 + 54 * (i - 1), 83) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額54").ToString) = 6, Mid(ds(0).Item("軽減額54").ToString, 4, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 5, Mid(ds(0).Item("軽減額54").ToString, 3, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 4, Mid(ds(0).Item("軽減額54").ToString, 2, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 3, Left(ds(0).Item("軽減額54").ToString, 1), "")))))
                    .Cells(52 + 54 * (i - 1), 87) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減額54").ToString) = 6, Mid(ds(0).Item("軽減額54").ToString, 5, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 5, Mid(ds(0).Item("軽減額54").ToString, 4, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 4, Mid(ds(0).Item("軽減額54").ToString, 3, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 3, Mid(ds(0).Item("軽減額54").ToString, 2, 1), IIf(Len(ds(0).Item("軽減額54").ToString) = 2, Left(ds(0).Item("軽減額54").ToString, 1), ""))))))
                    .Cells(52 + 54 * (i - 1), 91) = IIf(ds(0).Item("軽減率").ToString = 0, "", Right(ds(0).Item("軽減額54").ToString, 1))
                End If
                '★軽減後利用者負担額文字列
                If IsDBNull(ds(0).Item("軽減後利用者負担額51").ToString) = False Then
                    ' 軽減後利用者負担額51 goes into columns 95 to 115 with the same six-place rule. For
                    ' example, "980" gives 95, 99 and 103 blank, 107 "9", 111 "8", 115 "0".
                    .Cells(51 + 54 * (i - 1), 95) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 6, Left(ds(0).Item("軽減後利用者負担額51").ToString, 1), ""))
                    .Cells(51 + 54 * (i - 1), 99) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 6, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 5, Left(ds(0).Item("軽減後利用者負担額51").ToString, 1), "")))
                    .Cells(51 + 54 * (i - 1), 103) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 6, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 5, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 4, Left(ds(0).Item("軽減後利用者負担額51").ToString, 1), ""))))
                    .Cells(51 + 54 * (i - 1), 107) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 6, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 4, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 5, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 4, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 3, Left(ds(0).Item("軽減後利用者負担額51").ToString, 1), "")))))
                    .Cells(51 + 54 * (i - 1), 111) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 6, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 5, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 5, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 4, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 4, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 3, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 3, Mid(ds(0).Item("軽減後利用者負担額51").ToString, 2, 1), IIf(Len(ds(0).Item("軽減後利用者負担額51").ToString) = 2, Left(ds(0).Item("軽減後利用者負担額51").ToString, 1), ""))))))
                    .Cells(51 + 54 * (i - 1), 115) = IIf(ds(0).Item("軽減率").ToString = 0, "", Right(ds(0).Item("軽減後利用者負担額51").ToString, 1))
                End If
                ' Lower-row counterpart, using 軽減後利用者負担額54 and the same columns 95 to 115.
                If IsDBNull(ds(0).Item("軽減後利用者負担額54").ToString) = False Then
                    .Cells(52 + 54 * (i - 1), 95) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 6, Left(ds(0).Item("軽減後利用者負担額54").ToString, 1), ""))
                    .Cells(52 + 54 * (i - 1), 99) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 6, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 5, Left(ds(0).Item("軽減後利用者負担額54").ToString, 1), "")))
                    .Cells(52 + 54 * (i - 1), 103) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 6, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 5, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 4, Left(ds(0).Item("軽減後利用者負担額54").ToString, 1), ""))))
                    .Cells(52 + 54 * (i - 1), 107) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 6, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 4, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 5, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 4, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 3, Left(ds(0).Item("軽減後利用者負担額54").ToString, 1), "")))))
                    .Cells(52 + 54 * (i - 1), 111) = IIf(ds(0).Item("軽減率").ToString = 0, "", IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 6, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 5, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 5, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 4, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 4, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 3, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 3, Mid(ds(0).Item("軽減後利用者負担額54").ToString, 2, 1), IIf(Len(ds(0).Item("軽減後利用者負担額54").ToString) = 2, Left(ds(0).Item("軽減後利用者負担額54").ToString, 1), ""))))))
                    .Cells(52 + 54 * (i - 1), 115) = IIf(ds(0).Item("軽減率").ToString = 0, "", Right(ds(0).Item("軽減後利用者負担額54").ToString, 1))
                End If

                ' 備考51 and 備考54 go whole into column 119 of the two total rows. They sit outside
                ' the digit-splitting blocks but are blanked the same way when 軽減率 is 0; ToString
                ' turns a DBNull remark into an empty string.
                .Cells(51 + 54 * (i - 1), 119) = IIf(ds(0).Item("軽減率").ToString = 0, "", ds(0).Item("備考51").ToString)
                ' Written on the lower row of the same block, matching the 54-suffixed totals.
                .Cells(52 + 54 * (i - 1), 119) = IIf(ds(0).Item("軽減率").ToString = 0, "", ds(0).Item("備考54").ToString)
            Next

            '明細


            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' First block: grid row i goes to sheet row 23 + i, so grid rows 0, 1, 2 land on
                ' 23, 24, 25, and every grid row up to RowCount − 1 is written. Grid column 1 goes
                ' whole into column 6.
                .Cells(23 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                ' Grid column 2 is laid out one character per cell in columns 35 to 50, three
                ' apart. Positions 1 to 5 come from Left and Mid, and column 50 takes the last
                ' character via Right, so the layout lines up when the value has six characters:
                ' "123456" fills 1, 2, 3, 4, 5, 6.
                .Cells(23 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(23 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(23 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(23 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(23 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                ' Right takes the final character whatever the length, so column 50 is filled even
                ' for shorter values.
                .Cells(23 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                '　　軽減後給付率

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value) = 4 Then
                    ' 軽減後給付率 (grid column 3) is right-aligned into cells 53, 56, 59 and 62. The
                    ' three length tests are separate Ifs, but at most one matches a given value.
                    ' Lengths other than 2 to 4 write none of these cells, leaving whatever the
                    ' template holds.
                    .Cells(23 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(23 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 2, 1)
                    .Cells(23 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 3, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If
                ' Example: "100" gives 53 blank, 56 "1", 59 "0", 62 "0".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value)) = 3 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(23 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 2, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If
                ' Two characters such as "90" blank 53 and 56 and put "9" in 59 and "0" in 62.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value)) = 2 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = ""
                    .Cells(23 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If


                '　　　軽減率
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) = False Then
                    ' Grid column 4 fills columns 65 and 68. Two characters are split across both
                    ' cells. One character goes to 68 only, and column 65 is not written in that
                    ' case.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                        .Cells(23 + i, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        .Cells(23 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                        .Cells(23 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                Else
                    ' DBNull in grid column 4 clears both cells.
                    .Cells(23 + i, 65) = ""
                    .Cells(23 + i, 68) = ""
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) = False Then
                    ' Grid column 5 is right-aligned into six cells, 71 to 86, three apart.
                    ' Lengths 2 to 6 are handled, DBNull blanks all six, and other lengths write
                    ' nothing.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                        ' A leading "0" is dropped: the first character is compared numerically
                        ' with 0, so "012345" gives 71 blank and "1" to "5" in 74 to 86.
                        .Cells(23 + i, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(23 + i, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Five characters shift one cell right: "12345" gives 71 blank, 74 "1", 77
                    ' "2", 80 "3", 83 "4", 86 "5".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Four characters leave 71 and 74 blank and fill 77 to 86.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        ' With three characters the first one is also suppressed when it is "0":
                        ' "050" gives 80 blank, 83 "5", 86 "0".
                        .Cells(23 + i, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Two characters fill only 83 and 86, with no zero suppression, so "05" shows
                    ' "0" and "5".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = ""
                        .Cells(23 + i, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                Else
                    ' DBNull in grid column 5 clears all six cells.
                    .Cells(23 + i, 71) = ""
                    .Cells(23 + i, 74) = ""
                    .Cells(23 + i, 77) = ""
                    .Cells(23 + i, 80) = ""
                    .Cells(23 + i, 83) = ""
                    .Cells(23 + i, 86) = ""
                End If


                '　　　　軽減額

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                    ' Grid column 6 takes at most two cells, 89 and 92. Two characters are split
                    ' across them, one character goes to 92 with 89 cleared, and DBNull clears
                    ' both. Longer values write neither cell.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(23 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(23 + i, 89) = ""
                        .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + i, 89) = ""
                    .Cells(23 + i, 92) = ""
                End If

                '　　　軽減後利用者負担額


                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                    ' Grid column 7 is right-aligned into five cells, 95 to 107, for lengths 1 to
                    ' 5. DBNull blanks all five, and longer values write nothing.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(23 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' Four characters leave 95 blank: "1234" gives 98 "1", 101 "2", 104 "3", 107
                    ' "4".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    ' Example: "45" gives 95 to 101 blank, 104 "4", 107 "5".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = ""
                        ' A lone "0" shows as a blank cell. Any other single digit lands in column
                        ' 107.
                        .Cells(23 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    ' DBNull in grid column 7 clears all five cells.
                    .Cells(23 + i, 95) = ""
                    .Cells(23 + i, 98) = ""
                    .Cells(23 + i, 101) = ""
                    .Cells(23 + i, 104) = ""
                    .Cells(23 + i, 107) = ""
                End If

                ' Grid column 10 goes whole into column 110, and DBNull becomes blank.
                .Cells(23 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next

            ' Second block, at rows 77 + i, 54 rows below the first. It uses the same grid columns
            ' and layout, except that columns 65 to 86 (grid columns 4 and 5) are cleared on every
            ' row instead of filled, so only the first block carries those values.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Grid column 1 goes whole into column 6, as in the first block.
                .Cells(77 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                .Cells(77 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(77 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(77 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(77 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(77 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(77 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                '　　軽減後給付率

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value) = 4 Then
                    ' Same four-cell right-aligned rule for grid column 3 as in the first block.
                    .Cells(77 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(77 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 2, 1)
                    .Cells(77 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 3, 1)
                    .Cells(77 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value)) = 3 Then
                    .Cells(77 + i, 53) = ""
                    .Cells(77 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(77 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 2, 1)
                    .Cells(77 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value)) = 2 Then
                    .Cells(77 + i, 53) = ""
                    .Cells(77 + i, 56) = ""
                    .Cells(77 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(77 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If


                '　　　軽減率

                .Cells(77 + i, 65) = ""
                .Cells(77 + i, 68) = ""
                .Cells(77 + i, 71) = ""
                .Cells(77 + i, 74) = ""
                .Cells(77 + i, 77) = ""
                .Cells(77 + i, 80) = ""
                .Cells(77 + i, 83) = ""
                .Cells(77 + i, 86) = ""

                '　　　　軽減額

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                    ' Grid column 6 follows the same two-cell rule as the first block.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(77 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(77 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(77 + i, 89) = ""
                        .Cells(77 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(77 + i, 89) = ""
                    .Cells(77 + i, 92) = ""
                End If

                '　　　軽減後利用者負担額


                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                    ' Grid column 7 follows the same five-cell rule, including the blank for a
                    ' lone "0".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(77 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(77 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(77 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(77 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(77 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(77 + i, 95) = ""
                        .Cells(77 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(77 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(77 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(77 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(77 + i, 95) = ""
                        .Cells(77 + i, 98) = ""
                        .Cells(77 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(77 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(77 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(77 + i, 95) = ""
                        .Cells(77 + i, 98) = ""
                        .Cells(77 + i, 101) = ""
                        .Cells(77 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(77 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(77 + i, 95) = ""
                        .Cells(77 + i, 98) = ""
                        .Cells(77 + i, 101) = ""
                        .Cells(77 + i, 104) = ""
                        .Cells(77 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(77 + i, 95) = ""
                    .Cells(77 + i, 98) = ""
                    .Cells(77 + i, 101) = ""
                    .Cells(77 + i, 104) = ""
                    .Cells(77 + i, 107) = ""
                End If

                ' Grid column 10 goes whole into column 110, and DBNull becomes blank, as in the
                ' first block.
                .Cells(77 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next


            ' Third block, at rows 131 + i (108 below the first). It is written by the same steps
            ' as the second block, including the cleared columns 65 to 86.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Grid column 1 goes whole into column 6 of the third block.
                .Cells(131 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                .Cells(131 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(131 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(131 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(131 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(131 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(131 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                '　　軽減後給付率

                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value) = 4 Then
                    .Cells(131 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(131 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 2, 1)
                    .Cells(131 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 3, 1)
                    .Cells(131 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value)) = 3 Then
                    .Cells(131 + i, 53) = ""
                    .Cells(131 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(131 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 2, 1)
                    .Cells(131 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value)) = 2 Then
                    .Cells(131 + i, 53) = ""
                    .Cells(131 + i, 56) = ""
                    .Cells(131 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                    .Cells(131 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).value, 1)
                End If


                '　　　軽減率

                .Cells(131 + i, 65) = ""
                .Cells(131 + i, 68) = ""
                .Cells(131 + i, 71) = ""
                .Cells(131 + i, 74) = ""
                .Cells(131 + i, 77) = ""
                .Cells(131 + i, 80) = ""
                .Cells(131 + i, 83) = ""
                .Cells(131 + i, 86) = ""

                '　　　　軽減額

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(131 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(131 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(131 + i, 89) = ""
                        .Cells(131 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(131 + i, 89) = ""
                    .Cells(131 + i, 92) = ""
                End If

                '　　　軽減後利用者負担額


                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(131 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(131 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(131 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(131 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(131 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(131 + i, 95) = ""
                        .Cells(131 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(131 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(131 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(131 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(131 + i, 95) = ""
                        .Cells(131 + i, 98) = ""
                        .Cells(131 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(131 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(131 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(131 + i, 95) = ""
                        .Cells(131 + i, 98) = ""
                        .Cells(131 + i, 101) = ""
                        .Cells(131 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(131 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(131 + i, 95) = ""
                        .Cells(131 + i, 98) = ""
                        .Cells(131 + i, 101) = ""
                        .Cells(131 + i, 104) = ""
                        .Cells(131 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(131 + i, 95) = ""
                    .Cells(131 + i, 98) = ""
                    .Cells(131 + i, 101) = ""
                    .Cells(131 + i, 104) = ""
                    .Cells(131 + i, 107) = ""
                End If

                ' Grid column 10 goes whole into column 110, and DBNull becomes blank, as in the
                ' first block.
                .Cells(131 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next


            ' Each block's footer row (54, 108 and 162, following the 54-row block offset) gets 3
            ' in column 127 and the block's own number, 1, 2 or 3, in column 136.
            .Cells(54, 127) = 3
            .Cells(54, 136) = 1
            .Cells(108, 127) = 3
            .Cells(108, 136) = 2
            .Cells(162, 127) = 3
            .Cells(162, 136) = 3

        End With

        'ファイル保存
        xlApp.DisplayAlerts = False

        ' The Version text is compared numerically with 12, and only for 12 or higher is the
        ' workbook saved, the form's cursor reset and the workbook closed. Otherwise the code goes
        ' straight to restoring alerts and releasing objects.
        If xlApp.Version >= 12 Then
            ' The workbook goes back to the user's Documents folder (SpecialFolder.Personal) under
            ' the name it was opened from. With DisplayAlerts off, the existing file of this name is
            ' replaced without asking.
            Dim FILE_NAME As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) &
                                        "\サービス提供証明書17複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' The target equals the path the workbook was opened from, so this writes over the
            ' source file. xlNoChange keeps the workbook's access mode as it is.
            CType(xlApp.ActiveWorkbook, Excel._Workbook).SaveAs(FILE_NAME, AccessMode:=Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Casting to _Workbook reaches the Close method without clashing with the Close event
            ' on Excel.Workbook. True asks Excel to save changes on close.
            CType(xlApp.ActiveWorkbook, Excel._Workbook).Close(True)
        End If
        ' Alerts are switched back on after saving, so the overwrite above is the only step that
        ' ran with prompts suppressed.
        xlApp.DisplayAlerts = True

        ' COM references go to MRComObject from the innermost (sheet) outward to the Workbooks
        ' collection, the reverse of the order they were obtained, each with False as the second
        ' argument.
        MRComObject(xlSheet, False)
        MRComObject(xlSheets, False)
        MRComObject(xlBook, False)
        ' After the Workbooks collection is handed over, Quit is called on xlApp while it is still
        ' held, and only then is xlApp itself passed to MRComObject.
        MRComObject(xlBooks, False)
        'エクセルアプリケーションの終了処理
        xlApp.Quit()
        ' 13 エクセルオブジェクトの開放
        MRComObject(xlApp, False)


    End Sub

End Module
