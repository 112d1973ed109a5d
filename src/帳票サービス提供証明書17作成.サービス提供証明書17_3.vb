' Fills an existing Excel certificate workbook with one user's monthly figures and saves it back.
' The workbook sits in the user's Documents folder and is named from 帳票名 plus the name and month
' shown on 提供サービス_実績フォロー. Header amounts come from the first row of the 様式第八 table in an Access
' database, matched on month and 整理番号. Per-line details come from DataGridView2 on the same form.
' Numbers are written one digit per cell, right-aligned into fixed column groups of the first
' worksheet, so a shorter value leaves its leading cells blank. The form must already hold the
' month, name and grid rows before the call, and the Finally block quits Excel and releases its
' objects whether filling succeeds or not.
Partial Module 帳票サービス提供証明書17作成

#Region "サービス提供証明書17_3"

    ''' <summary>
    ''' 帳票名 is used only to build the file name, both for opening and for saving, so whatever name a
    ''' caller passes needs a matching workbook already in the Documents folder. There is no Catch
    ''' anywhere in this routine, so an error from opening, querying or writing reaches the caller
    ''' after the Finally cleanup has run.
    ''' </summary>
    Sub サービス提供証明書17_3(Optional ByVal 帳票名 As String = "サービス提供証明書17")

        'ADOオブジェクト
        Dim CN As System.Data.OleDb.OleDbConnection
        Dim DA As System.Data.OleDb.OleDbDataAdapter
        Dim DT As DataTable


        ' Created before the Try, so the Finally block can call Quit on it even when opening the
        ' workbook fails.
        Dim oXlApp As Microsoft.Office.Interop.Excel.Application
        Dim BOOK As Microsoft.Office.Interop.Excel.Workbook
        Dim BOOKS As Microsoft.Office.Interop.Excel.Workbooks

        Dim sFilename As String

        Dim mySheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim mySheets As Microsoft.Office.Interop.Excel.Sheets

        ' r indexes DataGridView2 rows and doubles as the sheet row offset from 23; s walks sheet
        ' rows 23 to 31 in the zero cleanup after the grid loop.
        Dim r As Integer
        Dim s As Integer


        '***************************************
        'Excelの設定等
        '***************************************

        '新しいインスタンスを作成
        oXlApp = New Microsoft.Office.Interop.Excel.Application
        ' Errors are not caught here; they propagate after the Finally block has released the COM
        ' references and quit Excel.
        Try

        'エクセルブックを開く
        BOOKS = oXlApp.Workbooks

        'ブック名
        sFilename = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        '既に開いている時の処理
        BOOK = BOOKS.Open(sFilename, , False)

        'Sheetsコレクション取得
        mySheets = BOOK.Worksheets

        'sheets(i)でも.itemを省略しても動く　これx(1,1)でも動く
        mySheet = CType(mySheets.Item(1),
           Microsoft.Office.Interop.Excel.Worksheet)

        'Visible プロパティで、アプリケーションを表示する場合は true
        oXlApp.Visible = False

        '再表示（これしないと集計がうまくいかない）
        oXlApp.Visible = False

        'データベース開く
        CN = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\" &
            "介護給付費請求業務_H27FYTrial.mdb")
        ' The Jet 4.0 provider reads .mdb files and exists only as a 32-bit component, so the
        ' process must run as 32-bit for this Open to succeed.
        CN.Open()

        'クエリー生成
        DA = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=?" &
            " AND 整理番号 =?", CN)
        ' OleDb binds ? placeholders by position and ignores the parameter names, so these two
        ' AddWithValue calls must stay in the same order as the ? marks in the SQL: month first,
        ' then 整理番号.
        DA.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a Double, so blank or non-numeric input becomes 0 and text such
        ' as 12ab becomes 12, and the query then looks for that number.
        DA.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        'データセット生成
        DT = New DataTable()

        'データセットにテーブル設定(CDname)
        DA.Fill(DT)

        ' Everything below reads DT(0), the first returned row. If no row matched, that index
        ' raises an exception and control goes straight to Finally without saving. Sheet row 51
        ' takes the columns ending in 51, and sheet row 52 the columns ending in 54.
        With mySheet
            ' The column is turned into a String before IsDBNull sees it, so this test never finds
            ' DBNull and the block runs for null columns too. A null becomes an empty string,
            ' which fits none of the length tests, so every cell of the group, the Right cell
            ' included, is written blank.
            If IsDBNull(DT(0)("受領すべき利用者負担の総額51").ToString) = False Then
                ' Each amount is spread over six cells four columns apart (47, 51, 55, 59, 63,
                ' 67), right-aligned by its length. For example 12345 has length 5, so 47 is blank
                ' and 51 to 67 get 1, 2, 3, 4, 5. A 軽減率 whose Val is 0, including a blank or
                ' non-numeric rate, blanks the whole group.
                .Cells(51, 47) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 6,
                               Left(DT(0)("受領すべき利用者負担の総額51").ToString, 1), ""))
                ' IIf evaluates every branch before choosing one. Mid and Left return an empty
                ' string rather than failing when the text is shorter than asked, so the nested
                ' calls stay harmless for short values.
                .Cells(51, 51) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 6,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 2, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 5,
                               Left(DT(0)("受領すべき利用者負担の総額51").ToString, 1), "")))
                .Cells(51, 55) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 6,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 3, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 5,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 2, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 4,
                               Left(DT(0)("受領すべき利用者負担の総額51").ToString, 1), ""))))
                .Cells(51, 59) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 6,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 4, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 5,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 3, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 4,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 2, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 3,
                               Left(DT(0)("受領すべき利用者負担の総額51").ToString, 1), "")))))
                .Cells(51, 63) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 6,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 5, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 5,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 4, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 4,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 3, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 3,
                               Mid(DT(0)("受領すべき利用者負担の総額51").ToString, 2, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額51").ToString) = 2,
                               Left(DT(0)("受領すべき利用者負担の総額51").ToString, 1), ""))))))
                ' The ones digit is taken with Right, so it is filled for any non-empty value. A
                ' value longer than six characters matches none of the length tests above and
                ' shows only its last digit here.
                .Cells(51, 67) = IIf(Val(DT(0)("軽減率").ToString) = 0, "", Right(DT(0)("受領すべき利用者負担の総額51").ToString, 1))
            End If

            ' Same six-cell layout as the block above, on sheet row 52, for the column ending in
            ' 54.
            If IsDBNull(DT(0)("受領すべき利用者負担の総額54").ToString) = False Then
                .Cells(52, 47) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 6,
                               Left(DT(0)("受領すべき利用者負担の総額54").ToString, 1), ""))
                .Cells(52, 51) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 6,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 2, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 5,
                               Left(DT(0)("受領すべき利用者負担の総額54").ToString, 1), "")))
                .Cells(52, 55) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 6,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 3, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 5,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 2, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 4,
                               Left(DT(0)("受領すべき利用者負担の総額54").ToString, 1), ""))))
                .Cells(52, 59) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 6,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 4, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 5,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 3, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 4,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 2, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 3,
                               Left(DT(0)("受領すべき利用者負担の総額54").ToString, 1), "")))))
                .Cells(52, 63) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 6,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 5, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 5,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 4, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 4,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 3, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 3,
                               Mid(DT(0)("受領すべき利用者負担の総額54").ToString, 2, 1),
                               IIf(Len(DT(0)("受領すべき利用者負担の総額54").ToString) = 2,
                               Left(DT(0)("受領すべき利用者負担の総額54").ToString, 1), ""))))))
                .Cells(52, 67) = IIf(Val(DT(0)("軽減率").ToString) = 0, "", Right(DT(0)("受領すべき利用者負担の総額54").ToString, 1))
            End If

            ' 軽減額 uses the next column group, 71 to 91, still gated by 軽減率 and right-aligned by
            ' length. For example 4500 lands as blank, blank, 4, 5, 0, 0.
            If IsDBNull(DT(0)("軽減額51").ToString) = False Then
                .Cells(51, 71) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額51").ToString) = 6,
                               Left(DT(0)("軽減額51").ToString, 1), ""))
                .Cells(51, 75) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額51").ToString) = 6,
                               Mid(DT(0)("軽減額51").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 5,
                               Left(DT(0)("軽減額51").ToString, 1), "")))
                .Cells(51, 79) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額51").ToString) = 6,
                               Mid(DT(0)("軽減額51").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 5,
                               Mid(DT(0)("軽減額51").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 4,
                               Left(DT(0)("軽減額51").ToString, 1), ""))))
                .Cells(51, 83) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額51").ToString) = 6,
                               Mid(DT(0)("軽減額51").ToString, 4, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 5,
                               Mid(DT(0)("軽減額51").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 4,
                               Mid(DT(0)("軽減額51").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 3,
                               Left(DT(0)("軽減額51").ToString, 1), "")))))
                .Cells(51, 87) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額51").ToString) = 6,
                               Mid(DT(0)("軽減額51").ToString, 5, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 5,
                               Mid(DT(0)("軽減額51").ToString, 4, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 4,
                               Mid(DT(0)("軽減額51").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 3,
                               Mid(DT(0)("軽減額51").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減額51").ToString) = 2,
                               Left(DT(0)("軽減額51").ToString, 1), ""))))))
                .Cells(51, 91) = IIf(Val(DT(0)("軽減率").ToString) = 0, "", Right(DT(0)("軽減額51").ToString, 1))
            End If

            ' Row 52 counterpart of the 軽減額 group, fed from the column ending in 54.
            If IsDBNull(DT(0)("軽減額54").ToString) = False Then
                .Cells(52, 71) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額54").ToString) = 6,
                               Left(DT(0)("軽減額54").ToString, 1), ""))
                .Cells(52, 75) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額54").ToString) = 6,
                               Mid(DT(0)("軽減額54").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 5,
                               Left(DT(0)("軽減額54").ToString, 1), "")))
                .Cells(52, 79) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額54").ToString) = 6,
                               Mid(DT(0)("軽減額54").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 5,
                               Mid(DT(0)("軽減額54").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 4,
                               Left(DT(0)("軽減額54").ToString, 1), ""))))
                .Cells(52, 83) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額54").ToString) = 6,
                               Mid(DT(0)("軽減額54").ToString, 4, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 5,
                               Mid(DT(0)("軽減額54").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 4,
                               Mid(DT(0)("軽減額54").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 3,
                               Left(DT(0)("軽減額54").ToString, 1), "")))))
                .Cells(52, 87) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減額54").ToString) = 6,
                               Mid(DT(0)("軽減額54").ToString, 5, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 5,
                               Mid(DT(0)("軽減額54").ToString, 4, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 4,
                               Mid(DT(0)("軽減額54").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 3,
                               Mid(DT(0)("軽減額54").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減額54").ToString) = 2,
                               Left(DT(0)("軽減額54").ToString, 1), ""))))))
                .Cells(52, 91) = IIf(Val(DT(0)("軽減率").ToString) = 0, "", Right(DT(0)("軽減額54").ToString, 1))
            End If

            ' The amount after reduction fills columns 95 to 115 the same way. A three-digit 800
            ' leaves 95, 99 and 103 blank, then writes 8, 0, 0 into 107, 111 and 115.
            If IsDBNull(DT(0)("軽減後利用者負担額51").ToString) = False Then
                .Cells(51, 95) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 6,
                               Left(DT(0)("軽減後利用者負担額51").ToString, 1), ""))
                .Cells(51, 99) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 6,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 5,
                               Left(DT(0)("軽減後利用者負担額51").ToString, 1), "")))
                .Cells(51, 103) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 6,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 5,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 4,
                               Left(DT(0)("軽減後利用者負担額51").ToString, 1), ""))))
                .Cells(51, 107) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 6,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 4, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 5,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 4,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 3,
                               Left(DT(0)("軽減後利用者負担額51").ToString, 1), "")))))
                .Cells(51, 111) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 6,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 5, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 5,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 4, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 4,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 3,
                               Mid(DT(0)("軽減後利用者負担額51").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額51").ToString) = 2,
                               Left(DT(0)("軽減後利用者負担額51").ToString, 1), ""))))))
                .Cells(51, 115) = IIf(Val(DT(0)("軽減率").ToString) = 0, "", Right(DT(0)("軽減後利用者負担額51").ToString, 1))
            End If

            ' Row 52 counterpart of the group above, fed from the column ending in 54.
            If IsDBNull(DT(0)("軽減後利用者負担額54").ToString) = False Then
                .Cells(52, 95) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 6,
                               Left(DT(0)("軽減後利用者負担額54").ToString, 1), ""))
                .Cells(52, 99) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 6,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 5,
                               Left(DT(0)("軽減後利用者負担額54").ToString, 1), "")))
                .Cells(52, 103) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 6,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 5,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 4,
                               Left(DT(0)("軽減後利用者負担額54").ToString, 1), ""))))
                .Cells(52, 107) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 6,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 4, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 5,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 4,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 3,
                               Left(DT(0)("軽減後利用者負担額54").ToString, 1), "")))))
                .Cells(52, 111) = IIf(Val(DT(0)("軽減率").ToString) = 0, "",
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 6,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 5, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 5,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 4, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 4,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 3, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 3,
                               Mid(DT(0)("軽減後利用者負担額54").ToString, 2, 1),
                               IIf(Len(DT(0)("軽減後利用者負担額54").ToString) = 2,
                               Left(DT(0)("軽減後利用者負担額54").ToString, 1), ""))))))
                .Cells(52, 115) = IIf(Val(DT(0)("軽減率").ToString) = 0, "", Right(DT(0)("軽減後利用者負担額54").ToString, 1))
            End If

            ' 備考 text goes unsplit into a single cell at column 119, but it is also blanked when
            ' 軽減率 is 0, so notes appear only alongside a nonzero rate.
            .Cells(51, 119) = IIf(Val(DT(0)("軽減率").ToString) = 0, "", DT(0)("備考51").ToString)
            .Cells(52, 119) = IIf(Val(DT(0)("軽減率").ToString) = 0, "", DT(0)("備考54").ToString)

            ' Grid row r is written to sheet row 23 + r for every row the grid reports. The zero
            ' cleanup after this loop covers only rows 23 to 31.
            For r = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Column 1 of the grid is written directly into a single cell without splitting.
                .Cells(23 + r, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(1).Value         '月日
                ' Grid column 2 is written one character per cell, left to right, across columns
                ' 35 to 50, three columns apart. A six-character code fills each cell. With
                ' shorter text the positions past its end are blank, except column 50, which still
                ' gets the last character through Right.
                .Cells(23 + r, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)        'サービス内容
                .Cells(23 + r, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 2, 1)        'サービス内容
                .Cells(23 + r, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 3, 1)        'サービス内容
                .Cells(23 + r, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 4, 1)        'サービス内容
                .Cells(23 + r, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 5, 1)        'サービス内容
                .Cells(23 + r, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(2).Value, 1)     'サービス内容

                ' Grid column 3 is right-aligned into the four cells 53, 56, 59 and 62. For
                ' example 120 (length 3) clears 53 and writes 1, 2, 0. Lengths other than 2, 3 or
                ' 4 match none of these blocks, so those four cells keep whatever the workbook
                ' already held.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value) = 4 Then
                    .Cells(23 + r, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)        '給付日数（単位数）
                    .Cells(23 + r, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)        '給付日数（単位数）
                    .Cells(23 + r, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 3, 1)        '給付日数（単位数）
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)     '給付日数（単位数）
                End If

                ' From here on the length is taken from CStr of the value, so it counts characters
                ' of the value's text form.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value)) = 3 Then
                    .Cells(23 + r, 53) = ""
                    .Cells(23 + r, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)        '給付日数（単位数）
                    .Cells(23 + r, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 2, 1)        '給付日数（単位数）
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)     '給付日数（単位数）
                End If

                ' With two characters the two leading cells are cleared first, so no digit left
                ' over in the workbook survives next to the new ones.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value)) = 2 Then
                    .Cells(23 + r, 53) = ""
                    .Cells(23 + r, 56) = ""
                    .Cells(23 + r, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)        '給付日数（単位数）
                    .Cells(23 + r, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(3).Value, 1)     '給付日数（単位数）
                End If

                '単位数
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value) = False Then
                    ' A two-character unit count fills 65 and 68. A one-character count writes
                    ' only 68 and leaves 65 as it was, unlike the null case below, which clears
                    ' both.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value)) = 2 Then
                        .Cells(23 + r, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)        '単位数
                        .Cells(23 + r, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)     '単位数
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value)) = 1 Then
                        .Cells(23 + r, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(4).Value, 1)     '単位数
                    End If
                Else
                    ' This test is on the raw Value, not on a string, so it does detect DBNull and
                    ' clears both cells.
                    .Cells(23 + r, 65) = ""
                    .Cells(23 + r, 68) = ""
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value) = False Then
                    ' The unit price spreads right-aligned over six cells, 71 to 86, three columns
                    ' apart. With six characters a leading 0 is shown as blank in 71. Comparing
                    ' the character with 0 converts it to a number, so the first character has to
                    ' be a digit for this line to work.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 6 Then
                        .Cells(23 + r, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, "",
                                             Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))        '１単位の単価
                        .Cells(23 + r, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)        '１単位の単価
                        .Cells(23 + r, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)        '１単位の単価
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 4, 1)        '１単位の単価
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 5, 1)        '１単位の単価
                        ' The IIf yields the number 0 for a zero digit and the digit text
                        ' otherwise, so column 86 may hold either a number or a string.
                        .Cells(23 + r, 86) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, 0,
                                             Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))     '１単位の単価
                    End If

                    ' With five characters, 71 is cleared and the rest shift right one cell. For
                    ' example 11400 becomes blank, 1, 1, 4, 0, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 5 Then
                        .Cells(23 + r, 71) = ""      '１単位の単価
                        .Cells(23 + r, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)        '１単位の単価
                        .Cells(23 + r, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)        '１単位の単価
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)        '１単位の単価
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 4, 1)        '１単位の単価
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)     '１単位の単価
                    End If

                    ' With four characters, the two leading cells are cleared and the value starts
                    ' in column 77.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 4 Then
                        .Cells(23 + r, 71) = ""      '１単位の単価
                        .Cells(23 + r, 74) = ""        '１単位の単価
                        .Cells(23 + r, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)        '１単位の単価
                        .Cells(23 + r, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)        '１単位の単価
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 3, 1)        '１単位の単価
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)     '１単位の単価
                    End If

                    ' With three characters, only 80, 83 and 86 are used, and the outer two pass
                    ' through the numeric comparison with 0. For example 105 writes 1, 0, 5, with
                    ' the 5 written as text.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 3 Then
                        .Cells(23 + r, 71) = ""      '１単位の単価
                        .Cells(23 + r, 74) = ""        '１単位の単価
                        .Cells(23 + r, 77) = ""      '１単位の単価
                        .Cells(23 + r, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, 0,
                                             Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))        '１単位の単価
                        .Cells(23 + r, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 2, 1)        '１単位の単価
                        .Cells(23 + r, 86) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1) = 0, 0,
                                             Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1))     '１単位の単価
                    End If

                    ' Two characters fill just 83 and 86. Lengths of 1 or more than 6 match no
                    ' block and leave all six cells as they were.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value)) = 2 Then
                        .Cells(23 + r, 71) = ""      '１単位の単価
                        .Cells(23 + r, 74) = ""        '１単位の単価
                        .Cells(23 + r, 77) = ""      '１単位の単価
                        .Cells(23 + r, 80) = ""      '１単位の単価
                        .Cells(23 + r, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)        '１単位の単価
                        .Cells(23 + r, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(5).Value, 1)     '１単位の単価
                    End If
                Else
                    ' A null price clears all six cells.
                    .Cells(23 + r, 71) = ""      '１単位の単価
                    .Cells(23 + r, 74) = ""        '１単位の単価
                    .Cells(23 + r, 77) = ""      '１単位の単価
                    .Cells(23 + r, 80) = ""      '１単位の単価
                    .Cells(23 + r, 83) = ""      '１単位の単価
                    .Cells(23 + r, 86) = ""      '１単位の単価
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value) = False Then
                    ' 給付率 fills 89 and 92, and a one-character rate clears 89 and writes only 92.
                    ' Column 92 is visited again after the loop, where a 0 there is blanked.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value)) = 2 Then
                        .Cells(23 + r, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)      '給付率
                        .Cells(23 + r, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)   '給付率
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value)) = 1 Then
                        .Cells(23 + r, 89) = ""      '給付率
                        .Cells(23 + r, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(6).Value, 1)   '給付率
                    End If
                Else
                    ' A null rate clears both cells.
                    .Cells(23 + r, 89) = ""      '給付率
                    .Cells(23 + r, 92) = ""      '給付率
                End If

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value) = False Then
                    ' 保険対象単位数 fills five cells, 95 to 107, right-aligned for lengths 5 down to 1.
                    ' For example 980 clears 95 and 98, then writes 9, 8, 0.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 5 Then
                        .Cells(23 + r, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)        '保険対象単位数
                        .Cells(23 + r, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)        '保険対象単位数
                        .Cells(23 + r, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)        '保険対象単位数
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 4, 1)        '保険対象単位数
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)     '保険対象単位数
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 4 Then
                        .Cells(23 + r, 95) = ""      '保険対象単位数
                        .Cells(23 + r, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)        '保険対象単位数
                        .Cells(23 + r, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)        '保険対象単位数
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 3, 1)        '保険対象単位数
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)     '保険対象単位数
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 3 Then
                        .Cells(23 + r, 95) = ""      '保険対象単位数
                        .Cells(23 + r, 98) = ""      '保険対象単位数
                        .Cells(23 + r, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)        '保険対象単位数
                        .Cells(23 + r, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 2, 1)        '保険対象単位数
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)     '保険対象単位数
                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 2 Then
                        .Cells(23 + r, 95) = ""      '保険対象単位数
                        .Cells(23 + r, 98) = ""      '保険対象単位数
                        .Cells(23 + r, 101) = ""      '保険対象単位数
                        .Cells(23 + r, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)        '保険対象単位数
                        .Cells(23 + r, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1)     '保険対象単位数
                    End If
                    ' For a single character, the value 0 is written as a blank, so a lone 0
                    ' leaves all five cells empty.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value)) = 1 Then
                        .Cells(23 + r, 95) = ""      '保険対象単位数
                        .Cells(23 + r, 98) = ""      '保険対象単位数
                        .Cells(23 + r, 101) = ""      '保険対象単位数
                        .Cells(23 + r, 104) = ""      '保険対象単位数
                        .Cells(23 + r, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1) = 0, "",
                                             Right(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(7).Value, 1))     '保険対象単位数
                    End If
                Else
                    ' A null value clears all five cells.
                    .Cells(23 + r, 95) = ""      '保険対象単位数
                    .Cells(23 + r, 98) = ""      '保険対象単位数
                    .Cells(23 + r, 101) = ""      '保険対象単位数
                    .Cells(23 + r, 104) = ""      '保険対象単位数
                    .Cells(23 + r, 107) = ""      '保険対象単位数
                End If


                ' Grid column 10 goes to column 110 unchanged, or blank when null. Grid columns 8
                ' and 9 are not read anywhere in this routine.
                .Cells(23 + r, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(r).Cells(10).Value)        '費用単位

            Next r

            ' Both cells on row 54 get the fixed value 1, whatever the data.
            .Cells(54, 127) = 1 '費用単位
            .Cells(54, 136) = 1 '費用単位

            ' Runs after every grid row has been written, over sheet rows 23 to 31 only, and
            ' blanks column 92 where it reads 0. Under late binding an empty cell's value also
            ' compares equal to 0, so it is set to an empty string as well.
            For s = 0 To 8
                If .Cells(23 + s, 92).value = 0 Then .Cells(23 + s, 92) = ""   '１単位の単価
            Next s

            ' Column 107 on row 32 and column 80 on row 35 get the same zero-to-blank treatment.
            ' They fall on grid row indexes 9 and 12, so they hold grid data only when the grid
            ' has at least 10 or 13 rows.
            If .Cells(32, 107).value = 0 Then .Cells(32, 107) = ""  '費用単位
            If .Cells(35, 80).value = 0 Then .Cells(35, 80) = ""  '費用単位
        End With

        ' With alerts off, SaveAs replaces an existing file of the same name without asking.
        ' Alerts are switched back on after saving.
        oXlApp.DisplayAlerts = False
        ' Version is a string, and comparing it with 12 converts it to a number under late
        ' binding. When the test fails, nothing is saved or closed here, and the Quit in Finally
        ' discards the changes because alerts are off at that point. SpecialFolder.Personal and
        ' MyDocuments name the same folder, so the save goes to the same path the workbook was
        ' opened from.
        If oXlApp.Version >= 12 Then 'Excel2007以降の場合

            '上書き保存　ファイルや保存場所を変更しても勝手に上書きしてしまう
            oXlApp.ActiveWorkbook.SaveAs(System.Environment.GetFolderPath(
                                         Environment.SpecialFolder.MyDocuments) &
                                         "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" &
                                         提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            'ブックを閉じる
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' The cursor reset just above happens only in this branch, so on older Excel or after
            ' an error the form's cursor is left as it was.
            oXlApp.ActiveWorkbook.Close(True)

        End If
        ' Restores prompts for the rest of the session; the Finally block turns them off again
        ' before Quit.
        oXlApp.DisplayAlerts = True

        Finally

        ' References are handed to MRComObject in reverse order of acquisition: worksheet, sheet
        ' collection, workbook, workbook collection. Excel is quit and its Application object
        ' released only after these.
        MRComObject(mySheet, False)
        MRComObject(mySheets, False)
        MRComObject(BOOK, False)
        MRComObject(BOOKS, False)
        'データベース閉じる
        If CN IsNot Nothing Then CN.Close()
        'エクセルを終了
        oXlApp.DisplayAlerts = False
        ' Alerts are turned off again here so that Quit does not stop to prompt about an unsaved
        ' workbook, as happens when an error interrupted the code above or the version test
        ' skipped the save.
        oXlApp.Quit()
        '後処理
        MRComObject(oXlApp, False)
        End Try

    End Sub

#End Region

End Module
