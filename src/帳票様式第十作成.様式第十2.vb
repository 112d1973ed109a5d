' Produces one filled copy of the 様式第十 detail statement for the person and month shown on
' 提供サービス_実績フォロー. The workbook path comes from that form's 氏名 and cbo実施年月 text, Excel is started
' hidden, and the first worksheet is opened for writing. One row of the 様式第十 table, chosen by
' month and 整理番号, is read into a DataTable through OleDb. Its columns are copied into fixed cells:
' text fields go in whole, while amounts, days, unit prices and service codes are split one
' character per box and right-aligned. The sheet is saved over the same path, and a Finally block
' quits Excel and releases its COM object whether or not a step failed.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第十作成
    ''' <summary>
    ''' Fills the facility-service detail statement for the month in cbo実施年月 and the reference
    ''' number in txt整理番号, then saves it back to the Documents folder. It reads controls on
    ''' 提供サービス_実績フォロー and 利用者登録 directly, so both forms must exist and be filled in before this
    ''' runs. The workbook named in sTarget1 must already exist in Documents, or Open raises an
    ''' error.
    ''' </summary>
    Public Sub 様式第十2()
        '整理番号に該当する実績をEXCELに出力

        'EXCELオブジェクトの生成
        Dim xlApp As New Excel.Application
        ' Everything from here on sits inside this Try so that the Finally at the end quits Excel
        ' even when Open fails, the query returns no row, or a cell conversion raises. Without it,
        ' a hidden Excel process could stay running with nothing left to close it.
        Try
        ' The Workbooks collection of the new hidden instance; Open below adds the statement
        ' workbook to it.
        Dim xlBooks As Excel.Workbooks = xlApp.Workbooks
        Dim xlBook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        Dim sTarget1 As String
        ' The file name is the fixed statement title followed by 氏名 and the month text in
        ' parentheses, as title(<氏名>_<実施年月>).xlsx. Both controls must therefore hold text that is
        ' legal in a Windows file name and that matches an existing file's name exactly.
        sTarget1 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第十）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The omitted second argument leaves UpdateLinks at its default, and False as the third
        ' argument opens the workbook writable rather than read-only, so it can be saved over at
        ' the end.
        xlBook = xlBooks.Open(sTarget1, , False)
        xlSheets = xlBook.Worksheets
        ' Item(1) takes the first worksheet by position, not by name, so placing another sheet in
        ' front of it in the workbook changes which sheet is filled.
        xlSheet = CType(xlSheets.Item(1), Excel.Worksheet)

        '危険な処理に対する保護（xlsxを非表示に）
        xlApp.Visible = False

        xlApp.Visible = False

        'OLEオブジェクトの生成
        Dim mycon1 As OleDb.OleDbConnection
        Dim myda1 As OleDb.OleDbDataAdapter
        ' Holds the query result; it is filled once and read only through its first row.
        Dim myDs1 As DataTable

        ' Uses the Jet 4.0 OLE DB provider on an Access .mdb file at a fixed absolute path. The
        ' database must exist there, and this provider loads only in 32-bit processes.
        mycon1 = New OleDb.OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The connection is opened here and closed in the Finally below, so it is released even if
        ' building the adapter or Fill raises.
        mycon1.Open()
        Try
        ' The month goes in as a ? parameter, while 整理番号 is placed in the SQL text as the number
        ' Val reads from the text box. Val reads only the leading numeric part, so "0012" gives
        ' 12, "12a" gives 12, and an empty box gives 0, which then selects rows whose 整理番号 is 0.
        myda1 = New OleDb.OleDbDataAdapter("SELECT * FROM " & "様式第十" & " WHERE " & "実施年月" & "=?" &
                                           " AND " & "整理番号" & " =" & Val(提供サービス_実績フォロー.txt整理番号.Text), mycon1)
        ' OleDb binds parameters by position, not by name, so this single value fills the one ? in
        ' the query. The value is the combo box text as a string, so it must match the stored 実施年月
        ' in the form that column expects.
        myda1.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        'Fill メソッドを使用して DataReader オブジェクトの値を セットする
        myDs1 = New DataTable
        ' Every read below uses row 0 only, so the query must return at least one row. With no
        ' rows, the first cell read raises an error. With several
        ' rows, only the first is printed.
        myda1.Fill(myDs1)
        Finally
            ' Closing the connection does not empty the DataTable, because Fill has already copied
            ' the rows into memory. Everything below reads myDs1 with the connection closed.
            mycon1.Close()
        End Try


        ' Cells(row, column) is 1-based, and every coordinate below is fixed to this workbook's
        ' layout. Rows 35 to 39 carry the five detail lines of the upper block and row 40 its
        ' totals, while rows 50 to 54 carry the lower block. Moving anything on the sheet means
        ' changing these numbers.
        With xlSheet
            'ここから傷病名

            .Cells(33, 20) = IIf(IsDBNull(myDs1(0)("傷病名").ToString), "", myDs1(0)("傷病名").ToString)
            'ここから識別番号
            .Cells(35, 6) = IIf(IsDBNull(myDs1(0)("識別番号1").ToString), "", myDs1(0)("識別番号1").ToString)
            ' Each field name ends in a digit from 1 to 5 and goes to row 34 plus that digit, so
            ' 識別番号3 lands in row 37, column 6. The other upper-block fields follow the same row
            ' rule, each in its own column.
            .Cells(36, 6) = IIf(IsDBNull(myDs1(0)("識別番号2").ToString), "", myDs1(0)("識別番号2").ToString)
            .Cells(37, 6) = IIf(IsDBNull(myDs1(0)("識別番号3").ToString), "", myDs1(0)("識別番号3").ToString)
            .Cells(38, 6) = IIf(IsDBNull(myDs1(0)("識別番号4").ToString), "", myDs1(0)("識別番号4").ToString)
            .Cells(39, 6) = IIf(IsDBNull(myDs1(0)("識別番号5").ToString), "", myDs1(0)("識別番号5").ToString)
            '内容欄
            .Cells(35, 20) = IIf(IsDBNull(myDs1(0)("内容1").ToString), "", myDs1(0)("内容1").ToString)
            .Cells(36, 20) = IIf(IsDBNull(myDs1(0)("内容2").ToString), "", myDs1(0)("内容2").ToString)
            .Cells(37, 20) = IIf(IsDBNull(myDs1(0)("内容3").ToString), "", myDs1(0)("内容3").ToString)
            .Cells(38, 20) = IIf(IsDBNull(myDs1(0)("内容4").ToString), "", myDs1(0)("内容4").ToString)
            .Cells(39, 20) = IIf(IsDBNull(myDs1(0)("内容5").ToString), "", myDs1(0)("内容5").ToString)
            '単位数
            .Cells(35, 48) = IIf(IsDBNull(myDs1(0)("単位数1").ToString), "", myDs1(0)("単位数1").ToString)
            ' 単位数 goes to column 48 as the column's plain text with no zero check, so a stored 0
            ' prints as 0, unlike the 保険分単位数 cells further down.
            .Cells(36, 48) = IIf(IsDBNull(myDs1(0)("単位数2").ToString), "", myDs1(0)("単位数2").ToString)
            .Cells(37, 48) = IIf(IsDBNull(myDs1(0)("単位数3").ToString), "", myDs1(0)("単位数3").ToString)
            .Cells(38, 48) = IIf(IsDBNull(myDs1(0)("単位数4").ToString), "", myDs1(0)("単位数4").ToString)
            .Cells(39, 48) = IIf(IsDBNull(myDs1(0)("単位数5").ToString), "", myDs1(0)("単位数5").ToString)
            If IsDBNull(myDs1(0)("単位数1").ToString) Then .Cells(35, 48) = ""
            If IsDBNull(myDs1(0)("単位数2").ToString) Then .Cells(36, 48) = ""
            If IsDBNull(myDs1(0)("単位数3").ToString) Then .Cells(37, 48) = ""
            If IsDBNull(myDs1(0)("単位数4").ToString) Then .Cells(38, 48) = ""
            If IsDBNull(myDs1(0)("単位数5").ToString) Then .Cells(39, 48) = ""
            '回数
            .Cells(35, 56) = IIf(IsDBNull(myDs1(0)("回数1").ToString), "", myDs1(0)("回数1").ToString)
            ' 回数 in column 56 is also written as plain text, so a null column gives an empty cell
            ' (DBNull's ToString is empty) and a stored 0 prints as 0.
            .Cells(36, 56) = IIf(IsDBNull(myDs1(0)("回数2").ToString), "", myDs1(0)("回数2").ToString)
            .Cells(37, 56) = IIf(IsDBNull(myDs1(0)("回数3").ToString), "", myDs1(0)("回数3").ToString)
            .Cells(38, 56) = IIf(IsDBNull(myDs1(0)("回数4").ToString), "", myDs1(0)("回数4").ToString)
            .Cells(39, 56) = IIf(IsDBNull(myDs1(0)("回数5").ToString), "", myDs1(0)("回数5").ToString)
            If IsDBNull(myDs1(0)("回数1").ToString.ToString) Then .Cells(35, 56) = ""
            If IsDBNull(myDs1(0)("回数2").ToString.ToString) Then .Cells(36, 56) = ""
            If IsDBNull(myDs1(0)("回数3").ToString.ToString) Then .Cells(37, 56) = ""
            If IsDBNull(myDs1(0)("回数4").ToString.ToString) Then .Cells(38, 56) = ""
            If IsDBNull(myDs1(0)("回数5").ToString.ToString) Then .Cells(39, 56) = ""
            '保険分単位数
            .Cells(35, 62) = IIf(Val(myDs1(0)("保険分単位数1").ToString.ToString) = 0, "", myDs1(0)("保険分単位数1").ToString)
            .Cells(36, 62) = IIf(Val(myDs1(0)("保険分単位数2").ToString.ToString) = 0, "", myDs1(0)("保険分単位数2").ToString)
            .Cells(37, 62) = IIf(Val(myDs1(0)("保険分単位数3").ToString.ToString) = 0, "", myDs1(0)("保険分単位数3").ToString)
            .Cells(38, 62) = IIf(Val(myDs1(0)("保険分単位数4").ToString.ToString) = 0, "", myDs1(0)("保険分単位数4").ToString)
            .Cells(39, 62) = IIf(Val(myDs1(0)("保険分単位数5").ToString.ToString) = 0, "", myDs1(0)("保険分単位数5").ToString)
            If Val(myDs1(0)("保険分単位数1").ToString.ToString) = 0 Then .Cells(35, 62) = ""
            If IsDBNull(myDs1(0)("保険分単位数2").ToString.ToString) Then .Cells(36, 62) = ""
            If IsDBNull(myDs1(0)("保険分単位数3").ToString.ToString) Then .Cells(37, 62) = ""
            If IsDBNull(myDs1(0)("保険分単位数4").ToString.ToString) Then .Cells(38, 62) = ""
            If IsDBNull(myDs1(0)("保険分単位数5").ToString.ToString) Then .Cells(39, 62) = ""
            '公費がある場合
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                '公費回数
                .Cells(35, 80) = IIf(IsDBNull(myDs1(0)("公費回数11").ToString), "", myDs1(0)("公費回数11").ToString)
                ' This block runs only when a first 公費 burden number is entered on 利用者登録.
                ' Otherwise columns 80 and 86 of rows 35 to 39 are not written and keep whatever
                ' the workbook already holds.
                .Cells(36, 80) = IIf(IsDBNull(myDs1(0)("公費回数12").ToString), "", myDs1(0)("公費回数12").ToString)
                .Cells(37, 80) = IIf(IsDBNull(myDs1(0)("公費回数13").ToString), "", myDs1(0)("公費回数13").ToString)
                .Cells(38, 80) = IIf(IsDBNull(myDs1(0)("公費回数14").ToString), "", myDs1(0)("公費回数14").ToString)
                .Cells(39, 80) = IIf(IsDBNull(myDs1(0)("公費回数15").ToString), "", myDs1(0)("公費回数15").ToString)
                ' These lines run after the IIf assignments and overwrite the same cells. A 公費回数
                ' whose Val is 0, such as "0" or an empty value, therefore ends up blank even
                ' though its text was written first.
                If Val(myDs1(0)("公費回数11").ToString.ToString) = 0 Then .Cells(35, 80) = ""
                If Val(myDs1(0)("公費回数12").ToString.ToString) = 0 Then .Cells(36, 80) = ""
                If Val(myDs1(0)("公費回数13").ToString.ToString) = 0 Then .Cells(37, 80) = ""
                If Val(myDs1(0)("公費回数14").ToString.ToString) = 0 Then .Cells(38, 80) = ""
                If Val(myDs1(0)("公費回数15").ToString.ToString) = 0 Then .Cells(39, 80) = ""

                提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50

                '公費分単位数
                .Cells(35, 86) = IIf(IsDBNull(myDs1(0)("公費分単位数11").ToString), "", myDs1(0)("公費分単位数11").ToString)
                ' The progress bar reaches 50 only when the 公費 block runs; without 公費, its next
                ' change is to 70 further down.
                .Cells(36, 86) = IIf(IsDBNull(myDs1(0)("公費分単位数12").ToString), "", myDs1(0)("公費分単位数12").ToString)
                .Cells(37, 86) = IIf(IsDBNull(myDs1(0)("公費分単位数13").ToString), "", myDs1(0)("公費分単位数13").ToString)
                .Cells(38, 86) = IIf(IsDBNull(myDs1(0)("公費分単位数14").ToString), "", myDs1(0)("公費分単位数14").ToString)
                .Cells(39, 86) = IIf(IsDBNull(myDs1(0)("公費分単位数15").ToString), "", myDs1(0)("公費分単位数15").ToString)
                ' As with the counts, a 公費分単位数 that reads as 0 through Val is blanked in column 86
                ' after its text has been written.
                If Val(myDs1(0)("公費分単位数11").ToString.ToString) = 0 Then .Cells(35, 86) = ""
                If Val(myDs1(0)("公費分単位数12").ToString.ToString) = 0 Then .Cells(36, 86) = ""
                If Val(myDs1(0)("公費分単位数13").ToString.ToString) = 0 Then .Cells(37, 86) = ""
                If Val(myDs1(0)("公費分単位数14").ToString.ToString) = 0 Then .Cells(38, 86) = ""
                If Val(myDs1(0)("公費分単位数15").ToString.ToString) = 0 Then .Cells(39, 86) = ""
            End If
            '摘要
            .Cells(35, 102) = IIf(IsDBNull(myDs1(0)("摘要1").ToString), "", myDs1(0)("摘要1").ToString)
            ' 摘要 is written outside the 公費 branch, so column 102 is filled on every run whether or
            ' not a 公費 number exists.
            .Cells(36, 102) = IIf(IsDBNull(myDs1(0)("摘要2").ToString), "", myDs1(0)("摘要2").ToString)
            .Cells(37, 102) = IIf(IsDBNull(myDs1(0)("摘要3").ToString), "", myDs1(0)("摘要3").ToString)
            .Cells(38, 102) = IIf(IsDBNull(myDs1(0)("摘要4").ToString), "", myDs1(0)("摘要4").ToString)
            .Cells(39, 102) = IIf(IsDBNull(myDs1(0)("摘要5").ToString), "", myDs1(0)("摘要5").ToString)
            '計欄の単位数
            If Val(myDs1(0)("保険分特定治療単位数合計").ToString.ToString) = 0 Then .Cells(40, 62) = IIf(myDs1(0)("保険分単位数合計").ToString = 0, "", myDs1(0)("保険分単位数合計").ToString)
            ' This tests the raw column for DBNull before the numeric comparison, so a null 公費
            ' total leaves row 40, column 86 unwritten. It is not tied to the 公費 burden number
            ' check, so a stored total is printed even when that number is empty.
            If Not IsDBNull(myDs1(0)("公費分単位数合計")) Then .Cells(40, 86) = IIf(myDs1(0)("公費分単位数合計").ToString = 0, "", myDs1(0)("公費分単位数合計").ToString)
            '各サービスの内容
            If Not IsDBNull(myDs1(0)("サービス内容1").ToString) Then .Cells(51, 6) = IIf(Len(myDs1(0)("サービス内容1").ToString) >= 5 And myDs1(0)("サービス内容1").ToString Like "*食費", "食費", IIf(myDs1(0)("サービス内容1").ToString Like "*室", "居住費", myDs1(0)("サービス内容1").ToString))
            If Not IsDBNull(myDs1(0)("サービス内容2").ToString) Then .Cells(52, 6) = IIf(Len(myDs1(0)("サービス内容2").ToString) >= 5 And myDs1(0)("サービス内容2").ToString Like "*食費", "食費", IIf(myDs1(0)("サービス内容2").ToString Like "*室", "居住費", myDs1(0)("サービス内容2").ToString))
            If Not IsDBNull(myDs1(0)("サービス内容3").ToString) Then .Cells(53, 6) = IIf(Len(myDs1(0)("サービス内容3").ToString) >= 5 And myDs1(0)("サービス内容3").ToString Like "*食費", "食費", IIf(myDs1(0)("サービス内容3").ToString Like "*室", "居住費", myDs1(0)("サービス内容3").ToString))
            If Not IsDBNull(myDs1(0)("サービス内容4").ToString) Then .Cells(54, 6) = IIf(Len(myDs1(0)("サービス内容4").ToString) >= 5 And myDs1(0)("サービス内容4").ToString Like "*食費", "食費", IIf(myDs1(0)("サービス内容4").ToString Like "*室", "居住費", myDs1(0)("サービス内容4").ToString))

            'コードに文字を入れ込む
            'コードのセルがnullだった場合はスキップ
            If Not IsDBNull(myDs1(0)("サービスコード1").ToString) Then
                ' The service code is written one character per box in columns 22, 25, 28, 31, 34
                ' and 37, with code 1 on row 50. Left, Mid and Right take positions 1 to 6, so the
                ' layout is built for six-character codes, for example "123456" giving 1, 2, 3, 4,
                ' 5, 6 across the row.
                .Cells(50, 22) = Left(myDs1(0)("サービスコード1").ToString, 1)
                .Cells(50, 25) = Mid(myDs1(0)("サービスコード1").ToString, 2, 1)
                .Cells(50, 28) = Mid(myDs1(0)("サービスコード1").ToString, 3, 1)
                .Cells(50, 31) = Mid(myDs1(0)("サービスコード1").ToString, 4, 1)
                .Cells(50, 34) = Mid(myDs1(0)("サービスコード1").ToString, 5, 1)
                .Cells(50, 37) = Right(myDs1(0)("サービスコード1").ToString, 1)
            End If
            ' Codes 2 to 4 repeat the same six-box split on rows 51 to 53.
            If Not IsDBNull(myDs1(0)("サービスコード2").ToString) Then
                .Cells(51, 22) = Left(myDs1(0)("サービスコード2").ToString, 1)
                .Cells(51, 25) = Mid(myDs1(0)("サービスコード2").ToString, 2, 1)
                .Cells(51, 28) = Mid(myDs1(0)("サービスコード2").ToString, 3, 1)
                .Cells(51, 31) = Mid(myDs1(0)("サービスコード2").ToString, 4, 1)
                .Cells(51, 34) = Mid(myDs1(0)("サービスコード2").ToString, 5, 1)
                .Cells(51, 37) = Right(myDs1(0)("サービスコード2").ToString, 1)
            End If
            If Not IsDBNull(myDs1(0)("サービスコード3").ToString) Then
                .Cells(52, 22) = Left(myDs1(0)("サービスコード3").ToString, 1)
                .Cells(52, 25) = Mid(myDs1(0)("サービスコード3").ToString, 2, 1)
                .Cells(52, 28) = Mid(myDs1(0)("サービスコード3").ToString, 3, 1)
                .Cells(52, 31) = Mid(myDs1(0)("サービスコード3").ToString, 4, 1)
                .Cells(52, 34) = Mid(myDs1(0)("サービスコード3").ToString, 5, 1)
                .Cells(52, 37) = Right(myDs1(0)("サービスコード3").ToString, 1)
            End If
            If Not IsDBNull(myDs1(0)("サービスコード4").ToString) Then
                .Cells(53, 22) = Left(myDs1(0)("サービスコード4").ToString, 1)
                .Cells(53, 25) = Mid(myDs1(0)("サービスコード4").ToString, 2, 1)
                .Cells(53, 28) = Mid(myDs1(0)("サービスコード4").ToString, 3, 1)
                .Cells(53, 31) = Mid(myDs1(0)("サービスコード4").ToString, 4, 1)
                .Cells(53, 34) = Mid(myDs1(0)("サービスコード4").ToString, 5, 1)
                .Cells(53, 37) = Right(myDs1(0)("サービスコード4").ToString, 1)
            End If
            '費用単価
            If Not IsDBNull(myDs1(0)("費用単価1")) Then
                ' The unit price is right-aligned into four boxes at columns 40, 43, 46 and 49 by
                ' checking its length. A four-digit value fills all four boxes, and a three-digit
                ' value leaves column 40 blank and starts at 43. For example, "850" gives 40
                ' blank, then 8, 5, 0, while "1200" gives 1, 2, 0, 0. Four digits is the widest
                ' value the boxes hold.
                .Cells(50, 40) = IIf(Len(myDs1(0)("費用単価1").ToString) = 4, Left(myDs1(0)("費用単価1").ToString, 1), "")
                .Cells(50, 43) = IIf(Len(myDs1(0)("費用単価1").ToString) = 4, Mid(myDs1(0)("費用単価1").ToString, 2, 1), IIf(Len(myDs1(0)("費用単価1").ToString) = 3, Left(myDs1(0)("費用単価1").ToString, 1), ""))
                .Cells(50, 46) = IIf(Len(myDs1(0)("費用単価1").ToString) = 4, Mid(myDs1(0)("費用単価1").ToString, 3, 1), IIf(Len(myDs1(0)("費用単価1").ToString) = 3, Mid(myDs1(0)("費用単価1").ToString, 2, 1), IIf(Len(myDs1(0)("費用単価1").ToString) = 2, Left(myDs1(0)("費用単価1").ToString, 1), "")))
                ' The last box takes the final character unless the value equals 0 as a number, so
                ' a stored 0 leaves all four boxes empty. The comparison converts the text to a
                ' number, so the column must hold a numeric value here.
                .Cells(50, 49) = IIf(myDs1(0)("費用単価1").ToString = 0, "", Right(myDs1(0)("費用単価1").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("費用単価2")) Then
                ' Unit prices 2 to 4 use the same four-box rule on rows 51 to 53.
                .Cells(51, 40) = IIf(Len(myDs1(0)("費用単価2").ToString) = 4, Left(myDs1(0)("費用単価2").ToString, 1), "")
                .Cells(51, 43) = IIf(Len(myDs1(0)("費用単価2").ToString) = 4, Mid(myDs1(0)("費用単価2").ToString, 2, 1), IIf(Len(myDs1(0)("費用単価2").ToString) = 3, Left(myDs1(0)("費用単価2").ToString, 1), ""))
                .Cells(51, 46) = IIf(Len(myDs1(0)("費用単価2").ToString) = 4, Mid(myDs1(0)("費用単価2").ToString, 3, 1), IIf(Len(myDs1(0)("費用単価2").ToString) = 3, Mid(myDs1(0)("費用単価2").ToString, 2, 1), IIf(Len(myDs1(0)("費用単価2").ToString) = 2, Left(myDs1(0)("費用単価2").ToString, 1), "")))
                .Cells(51, 49) = IIf(myDs1(0)("費用単価2").ToString = 0, "", Right(myDs1(0)("費用単価2").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("費用単価3")) Then
                .Cells(52, 40) = IIf(Len(myDs1(0)("費用単価3").ToString) = 4, Left(myDs1(0)("費用単価3").ToString, 1), "")
                .Cells(52, 43) = IIf(Len(myDs1(0)("費用単価3").ToString) = 4, Mid(myDs1(0)("費用単価3").ToString, 2, 1), IIf(Len(myDs1(0)("費用単価3").ToString) = 3, Left(myDs1(0)("費用単価3").ToString, 1), ""))
                .Cells(52, 46) = IIf(Len(myDs1(0)("費用単価3").ToString) = 4, Mid(myDs1(0)("費用単価3").ToString, 3, 1), IIf(Len(myDs1(0)("費用単価3").ToString) = 3, Mid(myDs1(0)("費用単価3").ToString, 2, 1), IIf(Len(myDs1(0)("費用単価3").ToString) = 2, Left(myDs1(0)("費用単価3").ToString, 1), "")))
                .Cells(52, 49) = IIf(myDs1(0)("費用単価3").ToString = 0, "", Right(myDs1(0)("費用単価3").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("費用単価4")) Then
                .Cells(53, 40) = IIf(Len(myDs1(0)("費用単価4").ToString) = 4, Left(myDs1(0)("費用単価4").ToString, 1), "")
                .Cells(53, 43) = IIf(Len(myDs1(0)("費用単価4").ToString) = 4, Mid(myDs1(0)("費用単価4").ToString, 2, 1), IIf(Len(myDs1(0)("費用単価4").ToString) = 3, Left(myDs1(0)("費用単価4").ToString, 1), ""))
                .Cells(53, 46) = IIf(Len(myDs1(0)("費用単価4").ToString) = 4, Mid(myDs1(0)("費用単価4").ToString, 3, 1), IIf(Len(myDs1(0)("費用単価4").ToString) = 3, Mid(myDs1(0)("費用単価4").ToString, 2, 1), IIf(Len(myDs1(0)("費用単価4").ToString) = 2, Left(myDs1(0)("費用単価4").ToString, 1), "")))
                .Cells(53, 49) = IIf(myDs1(0)("費用単価4").ToString = 0, "", Right(myDs1(0)("費用単価4").ToString, 1))
            End If
            '負担限度額
            If Not IsDBNull(myDs1(0)("負担限度額1")) Then
                ' 負担限度額 uses the same four-box right alignment at columns 52, 55, 58 and 61. For
                ' example, "360" gives column 52 blank, then 3, 6, 0, and a stored 0 leaves all
                ' four boxes empty.
                .Cells(50, 52) = IIf(Len(myDs1(0)("負担限度額1").ToString) = 4, Left(myDs1(0)("負担限度額1").ToString, 1), "")
                .Cells(50, 55) = IIf(Len(myDs1(0)("負担限度額1").ToString) = 4, Mid(myDs1(0)("負担限度額1").ToString, 2, 1), IIf(Len(myDs1(0)("負担限度額1").ToString) = 3, Left(myDs1(0)("負担限度額1").ToString, 1), ""))
                .Cells(50, 58) = IIf(Len(myDs1(0)("負担限度額1").ToString) = 4, Mid(myDs1(0)("負担限度額1").ToString, 3, 1), IIf(Len(myDs1(0)("負担限度額1").ToString) = 3, Mid(myDs1(0)("負担限度額1").ToString, 2, 1), IIf(Len(myDs1(0)("負担限度額1").ToString) = 2, Left(myDs1(0)("負担限度額1").ToString, 1), "")))
                .Cells(50, 61) = IIf(myDs1(0)("負担限度額1").ToString = 0, "", Right(myDs1(0)("負担限度額1").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("負担限度額2")) Then
                .Cells(51, 52) = IIf(Len(myDs1(0)("負担限度額2").ToString) = 4, Left(myDs1(0)("負担限度額2").ToString, 1), "")
                .Cells(51, 55) = IIf(Len(myDs1(0)("負担限度額2").ToString) = 4, Mid(myDs1(0)("負担限度額2").ToString, 2, 1), IIf(Len(myDs1(0)("負担限度額2").ToString) = 3, Left(myDs1(0)("負担限度額2").ToString, 1), ""))
                .Cells(51, 58) = IIf(Len(myDs1(0)("負担限度額2").ToString) = 4, Mid(myDs1(0)("負担限度額2").ToString, 3, 1), IIf(Len(myDs1(0)("負担限度額2").ToString) = 3, Mid(myDs1(0)("負担限度額2").ToString, 2, 1), IIf(Len(myDs1(0)("負担限度額2").ToString) = 2, Left(myDs1(0)("負担限度額2").ToString, 1), "")))
                .Cells(51, 61) = IIf(myDs1(0)("負担限度額2").ToString = 0, "", Right(myDs1(0)("負担限度額2").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("負担限度額3")) Then
                .Cells(52, 52) = IIf(Len(myDs1(0)("負担限度額3").ToString) = 4, Left(myDs1(0)("負担限度額3").ToString, 1), "")
                .Cells(52, 55) = IIf(Len(myDs1(0)("負担限度額3").ToString) = 4, Mid(myDs1(0)("負担限度額3").ToString, 2, 1), IIf(Len(myDs1(0)("負担限度額3").ToString) = 3, Left(myDs1(0)("負担限度額3").ToString, 1), ""))
                .Cells(52, 58) = IIf(Len(myDs1(0)("負担限度額3").ToString) = 4, Mid(myDs1(0)("負担限度額3").ToString, 3, 1), IIf(Len(myDs1(0)("負担限度額3").ToString) = 3, Mid(myDs1(0)("負担限度額3").ToString, 2, 1), IIf(Len(myDs1(0)("負担限度額3").ToString) = 2, Left(myDs1(0)("負担限度額3").ToString, 1), "")))
                .Cells(52, 61) = IIf(myDs1(0)("負担限度額3").ToString = 0, "", Right(myDs1(0)("負担限度額3").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("負担限度額4")) Then
                .Cells(53, 52) = IIf(Len(myDs1(0)("負担限度額4").ToString) = 4, Left(myDs1(0)("負担限度額4").ToString, 1), "")
                .Cells(53, 55) = IIf(Len(myDs1(0)("負担限度額4").ToString) = 4, Mid(myDs1(0)("負担限度額4").ToString, 2, 1), IIf(Len(myDs1(0)("負担限度額4").ToString) = 3, Left(myDs1(0)("負担限度額4").ToString, 1), ""))
                .Cells(53, 58) = IIf(Len(myDs1(0)("負担限度額4").ToString) = 4, Mid(myDs1(0)("負担限度額4").ToString, 3, 1), IIf(Len(myDs1(0)("負担限度額4").ToString) = 3, Mid(myDs1(0)("負担限度額4").ToString, 2, 1), IIf(Len(myDs1(0)("負担限度額4").ToString) = 2, Left(myDs1(0)("負担限度額4").ToString, 1), "")))
                .Cells(53, 61) = IIf(myDs1(0)("負担限度額4").ToString = 0, "", Right(myDs1(0)("負担限度額4").ToString, 1))
            End If
            '日数
            If Not IsDBNull(myDs1(0)("日数1")) Then
                ' 日数 fills two boxes. Column 64 takes the first digit only for a two-digit value,
                ' and column 67 takes the last digit unless the value is 0. So "15" gives 1 and 5,
                ' "7" gives a blank and 7, and 0 gives two blanks.
                .Cells(50, 64) = IIf(Len(myDs1(0)("日数1").ToString) = 2, Left(myDs1(0)("日数1").ToString, 1), "")
                .Cells(50, 67) = IIf(myDs1(0)("日数1").ToString = 0, "", Right(myDs1(0)("日数1").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("日数2")) Then
                .Cells(51, 64) = IIf(Len(myDs1(0)("日数2").ToString) = 2, Left(myDs1(0)("日数2").ToString, 1), "")
                .Cells(51, 67) = IIf(myDs1(0)("日数2").ToString = 0, "", Right(myDs1(0)("日数2").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("日数3")) Then
                .Cells(52, 64) = IIf(Len(myDs1(0)("日数3").ToString) = 2, Left(myDs1(0)("日数3").ToString, 1), "")
                .Cells(52, 67) = IIf(myDs1(0)("日数3").ToString = 0, "", Right(myDs1(0)("日数3").ToString, 1))
            End If

            If Not IsDBNull(myDs1(0)("日数4")) Then
                .Cells(53, 64) = IIf(Len(myDs1(0)("日数4").ToString) = 2, Left(myDs1(0)("日数4").ToString, 1), "")
                .Cells(53, 67) = IIf(myDs1(0)("日数4").ToString = 0, "", Right(myDs1(0)("日数4").ToString, 1))
            End If
            '費用額（公費）
            If Not IsDBNull(myDs1(0)("費用額1").ToString) Then
                ' When the first character reads as 0 through Val, all six boxes are cleared. That
                ' covers a stored 0, the empty string a null column gives, and any text whose
                ' first character is not a digit, since Val of such a character is 0.
                If Val(Left(myDs1(0)("費用額1").ToString, 1)) = 0 Then
                    .Cells(50, 70) = ""
                    .Cells(50, 73) = ""
                    .Cells(50, 76) = ""
                    .Cells(50, 79) = ""
                    .Cells(50, 82) = ""
                    .Cells(50, 85) = ""
                Else
                    ' Otherwise the amount is right-aligned into six boxes at columns 70 to 85,
                    ' three columns apart, with each box chosen by the text length. For "12345",
                    ' column 70 is blank and 73 to 85 get 1, 2, 3, 4, 5. For "980", columns 70 to
                    ' 76 are blank and 79 to 85 get 9, 8, 0. Six digits is the widest value the
                    ' boxes hold.
                    .Cells(50, 70) = IIf(Len(myDs1(0)("費用額1").ToString) = 6, Left(myDs1(0)("費用額1").ToString, 1), "")
                    .Cells(50, 73) = IIf(Len(myDs1(0)("費用額1").ToString) = 6, Mid(myDs1(0)("費用額1").ToString, 2, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 5, Left(myDs1(0)("費用額1").ToString, 1), ""))
                    .Cells(50, 76) = IIf(Len(myDs1(0)("費用額1").ToString) = 6, Mid(myDs1(0)("費用額1").ToString, 3, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 5, Mid(myDs1(0)("費用額1").ToString, 2, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 4, Left(myDs1(0)("費用額1").ToString, 1), "")))
                    .Cells(50, 79) = IIf(Len(myDs1(0)("費用額1").ToString) = 6, Mid(myDs1(0)("費用額1").ToString, 4, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 5, Mid(myDs1(0)("費用額1").ToString, 3, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 4, Mid(myDs1(0)("費用額1").ToString, 2, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 3, Left(myDs1(0)("費用額1").ToString, 1), ""))))
                    .Cells(50, 82) = IIf(Len(myDs1(0)("費用額1").ToString) = 6, Mid(myDs1(0)("費用額1").ToString, 5, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 5, Mid(myDs1(0)("費用額1").ToString, 4, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 4, Mid(myDs1(0)("費用額1").ToString, 3, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 3, Mid(myDs1(0)("費用額1").ToString, 2, 1), IIf(Len(myDs1(0)("費用額1").ToString) = 2, Left(myDs1(0)("費用額1").ToString, 1), "")))))
                    .Cells(50, 85) = IIf(myDs1(0)("費用額1").ToString = 0, "", Right(myDs1(0)("費用額1").ToString, 1))
                End If
            End If

            If Not IsDBNull(myDs1(0)("費用額2").ToString) Then
                ' Amounts 2 to 4 follow the same leading-digit check and six-box alignment on rows
                ' 51 to 53.
                If Val(Left(myDs1(0)("費用額2").ToString, 1)) = 0 Then
                    .Cells(51, 70) = ""
                    .Cells(51, 73) = ""
                    .Cells(51, 76) = ""
                    .Cells(51, 79) = ""
                    .Cells(51, 82) = ""
                    .Cells(51, 85) = ""
                Else
                    .Cells(51, 70) = IIf(Len(myDs1(0)("費用額2").ToString) = 6, Left(myDs1(0)("費用額2").ToString, 1), "")
                    .Cells(51, 73) = IIf(Len(myDs1(0)("費用額2").ToString) = 6, Mid(myDs1(0)("費用額2").ToString, 2, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 5, Left(myDs1(0)("費用額2").ToString, 1), ""))
                    .Cells(51, 76) = IIf(Len(myDs1(0)("費用額2").ToString) = 6, Mid(myDs1(0)("費用額2").ToString, 3, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 5, Mid(myDs1(0)("費用額2").ToString, 2, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 4, Left(myDs1(0)("費用額2").ToString, 1), "")))
                    .Cells(51, 79) = IIf(Len(myDs1(0)("費用額2").ToString) = 6, Mid(myDs1(0)("費用額2").ToString, 4, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 5, Mid(myDs1(0)("費用額2").ToString, 3, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 4, Mid(myDs1(0)("費用額2").ToString, 2, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 3, Left(myDs1(0)("費用額2").ToString, 1), ""))))
                    .Cells(51, 82) = IIf(Len(myDs1(0)("費用額2").ToString) = 6, Mid(myDs1(0)("費用額2").ToString, 5, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 5, Mid(myDs1(0)("費用額2").ToString, 4, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 4, Mid(myDs1(0)("費用額2").ToString, 3, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 3, Mid(myDs1(0)("費用額2").ToString, 2, 1), IIf(Len(myDs1(0)("費用額2").ToString) = 2, Left(myDs1(0)("費用額2").ToString, 1), "")))))
                    .Cells(51, 85) = IIf(myDs1(0)("費用額2").ToString = 0, "", Right(myDs1(0)("費用額2").ToString, 1))
                End If
            End If

            If Not IsDBNull(myDs1(0)("費用額3").ToString) Then
                If Val(Left(myDs1(0)("費用額3").ToString, 1)) = 0 Then
                    .Cells(52, 70) = ""
                    .Cells(52, 73) = ""
                    .Cells(52, 76) = ""
                    .Cells(52, 79) = ""
                    .Cells(52, 82) = ""
                    .Cells(52, 85) = ""
                Else
                    .Cells(52, 70) = IIf(Len(myDs1(0)("費用額3").ToString) = 6, Left(myDs1(0)("費用額3").ToString, 1), "")
                    .Cells(52, 73) = IIf(Len(myDs1(0)("費用額3").ToString) = 6, Mid(myDs1(0)("費用額3").ToString, 2, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 5, Left(myDs1(0)("費用額3").ToString, 1), ""))
                    .Cells(52, 76) = IIf(Len(myDs1(0)("費用額3").ToString) = 6, Mid(myDs1(0)("費用額3").ToString, 3, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 5, Mid(myDs1(0)("費用額3").ToString, 2, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 4, Left(myDs1(0)("費用額3").ToString, 1), "")))
                    .Cells(52, 79) = IIf(Len(myDs1(0)("費用額3").ToString) = 6, Mid(myDs1(0)("費用額3").ToString, 4, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 5, Mid(myDs1(0)("費用額3").ToString, 3, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 4, Mid(myDs1(0)("費用額3").ToString, 2, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 3, Left(myDs1(0)("費用額3").ToString, 1), ""))))
                    .Cells(52, 82) = IIf(Len(myDs1(0)("費用額3").ToString) = 6, Mid(myDs1(0)("費用額3").ToString, 5, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 5, Mid(myDs1(0)("費用額3").ToString, 4, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 4, Mid(myDs1(0)("費用額3").ToString, 3, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 3, Mid(myDs1(0)("費用額3").ToString, 2, 1), IIf(Len(myDs1(0)("費用額3").ToString) = 2, Left(myDs1(0)("費用額3").ToString, 1), "")))))
                    .Cells(52, 85) = IIf(myDs1(0)("費用額3").ToString = 0, "", Right(myDs1(0)("費用額3").ToString, 1))
                End If
            End If

            If Not IsDBNull(myDs1(0)("費用額4").ToString) Then
                If Val(Left(myDs1(0)("費用額4").ToString, 1)) = 0 Then
                    .Cells(53, 70) = ""
                    .Cells(53, 73) = ""
                    .Cells(53, 76) = ""
                    .Cells(53, 79) = ""
                    .Cells(53, 82) = ""
                    .Cells(53, 85) = ""
                Else
                    .Cells(53, 70) = IIf(Len(myDs1(0)("費用額4").ToString) = 6, Left(myDs1(0)("費用額4").ToString, 1), "")
                    .Cells(53, 73) = IIf(Len(myDs1(0)("費用額4").ToString) = 6, Mid(myDs1(0)("費用額4").ToString, 2, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 5, Left(myDs1(0)("費用額4").ToString, 1), ""))
                    .Cells(53, 76) = IIf(Len(myDs1(0)("費用額4").ToString) = 6, Mid(myDs1(0)("費用額4").ToString, 3, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 5, Mid(myDs1(0)("費用額4").ToString, 2, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 4, Left(myDs1(0)("費用額4").ToString, 1), "")))
                    .Cells(53, 79) = IIf(Len(myDs1(0)("費用額4").ToString) = 6, Mid(myDs1(0)("費用額4").ToString, 4, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 5, Mid(myDs1(0)("費用額4").ToString, 3, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 4, Mid(myDs1(0)("費用額4").ToString, 2, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 3, Left(myDs1(0)("費用額4").ToString, 1), ""))))
                    .Cells(53, 82) = IIf(Len(myDs1(0)("費用額4").ToString) = 6, Mid(myDs1(0)("費用額4").ToString, 5, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 5, Mid(myDs1(0)("費用額4").ToString, 4, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 4, Mid(myDs1(0)("費用額4").ToString, 3, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 3, Mid(myDs1(0)("費用額4").ToString, 2, 1), IIf(Len(myDs1(0)("費用額4").ToString) = 2, Left(myDs1(0)("費用額4").ToString, 1), "")))))
                    .Cells(53, 85) = IIf(myDs1(0)("費用額4").ToString = 0, "", Right(myDs1(0)("費用額4").ToString, 1))
                End If
            End If

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 70
            '保険分単位数
            If Not IsDBNull(myDs1(0)("保険分1").ToString) Then
                ' The progress bar has just been set to 70 whether or not the 公費 block ran. 保険分
                ' uses the same six-box scheme as 費用額, at columns 88 to 103. A leading character
                ' that reads as 0 clears all six boxes; otherwise the value is right-aligned, so
                ' "4560" gives 88 and 91 blank, then 4, 5, 6, 0.
                If Val(Left(myDs1(0)("保険分1").ToString, 1)) = 0 Then
                    .Cells(50, 88) = ""
                    .Cells(50, 91) = ""
                    .Cells(50, 94) = ""
                    .Cells(50, 97) = ""
                    .Cells(50, 100) = ""
                    .Cells(50, 103) = ""
                Else
                    ' For a six-digit value such as "123456", every box from column 88 to 103 gets
                    ' one digit, left to right.
                    .Cells(50, 88) = IIf(Len(myDs1(0)("保険分1").ToString) = 6, Left(myDs1(0)("保険分1").ToString, 1), "")
                    .Cells(50, 91) = IIf(Len(myDs1(0)("保険分1").ToString) = 6, Mid(myDs1(0)("保険分1").ToString, 2, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 5, Left(myDs1(0)("保険分1").ToString, 1), ""))
                    .Cells(50, 94) = IIf(Len(myDs1(0)("保険分1").ToString) = 6, Mid(myDs1(0)("保険分1").ToString, 3, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 5, Mid(myDs1(0)("保険分1").ToString, 2, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 4, Left(myDs1(0)("保険分1").ToString, 1), "")))
                    .Cells(50, 97) = IIf(Len(myDs1(0)("保険分1").ToString) = 6, Mid(myDs1(0)("保険分1").ToString, 4, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 5, Mid(myDs1(0)("保険分1").ToString, 3, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 4, Mid(myDs1(0)("保険分1").ToString, 2, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 3, Left(myDs1(0)("保険分1").ToString, 1), ""))))
                    .Cells(50, 100) = IIf(Len(myDs1(0)("保険分1").ToString) = 6, Mid(myDs1(0)("保険分1").ToString, 5, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 5, Mid(myDs1(0)("保険分1").ToString, 4, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 4, Mid(myDs1(0)("保険分1").ToString, 3, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 3, Mid(myDs1(0)("保険分1").ToString, 2, 1), IIf(Len(myDs1(0)("保険分1").ToString) = 2, Left(myDs1(0)("保険分1").ToString, 1), "")))))
                    .Cells(50, 103) = IIf(myDs1(0)("保険分1").ToString = 0, "", Right(myDs1(0)("保険分1").ToString, 1))
                End If
            End If

            If Not IsDBNull(myDs1(0)("保険分2").ToString) Then
                ' 保険分 2 to 4 repeat the same rule on rows 51 to 53.
                If Val(Left(myDs1(0)("保険分2").ToString, 1)) = 0 Then
                    .Cells(51, 88) = ""
                    .Cells(51, 91) = ""
                    .Cells(51, 94) = ""
                    .Cells(51, 97) = ""
                    .Cells(51, 100) = ""
                    .Cells(51, 103) = ""
                Else
                    .Cells(51, 88) = IIf(Len(myDs1(0)("保険分2").ToString) = 6, Left(myDs1(0)("保険分2").ToString, 1), "")
                    .Cells(51, 91) = IIf(Len(myDs1(0)("保険分2").ToString) = 6, Mid(myDs1(0)("保険分2").ToString, 2, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 5, Left(myDs1(0)("保険分2").ToString, 1), ""))
                    .Cells(51, 94) = IIf(Len(myDs1(0)("保険分2").ToString) = 6, Mid(myDs1(0)("保険分2").ToString, 3, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 5, Mid(myDs1(0)("保険分2").ToString, 2, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 4, Left(myDs1(0)("保険分2").ToString, 1), "")))
                    .Cells(51, 97) = IIf(Len(myDs1(0)("保険分2").ToString) = 6, Mid(myDs1(0)("保険分2").ToString, 4, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 5, Mid(myDs1(0)("保険分2").ToString, 3, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 4, Mid(myDs1(0)("保険分2").ToString, 2, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 3, Left(myDs1(0)("保険分2").ToString, 1), ""))))
                    .Cells(51, 100) = IIf(Len(myDs1(0)("保険分2").ToString) = 6, Mid(myDs1(0)("保険分2").ToString, 5, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 5, Mid(myDs1(0)("保険分2").ToString, 4, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 4, Mid(myDs1(0)("保険分2").ToString, 3, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 3, Mid(myDs1(0)("保険分2").ToString, 2, 1), IIf(Len(myDs1(0)("保険分2").ToString) = 2, Left(myDs1(0)("保険分2").ToString, 1), "")))))
                    .Cells(51, 103) = IIf(myDs1(0)("保険分2").ToString = 0, "", Right(myDs1(0)("保険分2").ToString, 1))
                End If
            End If

            If Not IsDBNull(myDs1(0)("保険分3").ToString) Then
                If Val(Left(myDs1(0)("保険分3").ToString, 1)) = 0 Then
                    .Cells(52, 88) = ""
                    .Cells(52, 91) = ""
                    .Cells(52, 94) = ""
                    .Cells(52, 97) = ""
                    .Cells(52, 100) = ""
                    .Cells(52, 103) = ""
                Else
                    .Cells(52, 88) = IIf(Len(myDs1(0)("保険分3").ToString) = 6, Left(myDs1(0)("保険分3").ToString, 1), "")
                    .Cells(52, 91) = IIf(Len(myDs1(0)("保険分3").ToString) = 6, Mid(myDs1(0)("保険分3").ToString, 2, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 5, Left(myDs1(0)("保険分3").ToString, 1), ""))
                    .Cells(52, 94) = IIf(Len(myDs1(0)("保険分3").ToString) = 6, Mid(myDs1(0)("保険分3").ToString, 3, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 5, Mid(myDs1(0)("保険分3").ToString, 2, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 4, Left(myDs1(0)("保険分3").ToString, 1), "")))
                    .Cells(52, 97) = IIf(Len(myDs1(0)("保険分3").ToString) = 6, Mid(myDs1(0)("保険分3").ToString, 4, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 5, Mid(myDs1(0)("保険分3").ToString, 3, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 4, Mid(myDs1(0)("保険分3").ToString, 2, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 3, Left(myDs1(0)("保険分3").ToString, 1), ""))))
                    .Cells(52, 100) = IIf(Len(myDs1(0)("保険分3").ToString) = 6, Mid(myDs1(0)("保険分3").ToString, 5, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 5, Mid(myDs1(0)("保険分3").ToString, 4, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 4, Mid(myDs1(0)("保険分3").ToString, 3, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 3, Mid(myDs1(0)("保険分3").ToString, 2, 1), IIf(Len(myDs1(0)("保険分3").ToString) = 2, Left(myDs1(0)("保険分3").ToString, 1), "")))))
                    .Cells(52, 103) = IIf(myDs1(0)("保険分3").ToString = 0, "", Right(myDs1(0)("保険分3").ToString, 1))
                End If
            End If

            If Not IsDBNull(myDs1(0)("保険分4").ToString) Then
                If Val(Left(myDs1(0)("保険分4").ToString, 1)) = 0 Then
                    .Cells(53, 88) = ""
                    .Cells(53, 91) = ""
                    .Cells(53, 94) = ""
                    .Cells(53, 97) = ""
                    .Cells(53, 100) = ""
                    .Cells(53, 103) = ""
                Else
                    .Cells(53, 88) = IIf(Len(myDs1(0)("保険分4").ToString) = 6, Left(myDs1(0)("保険分4").ToString, 1), "")
                    .Cells(53, 91) = IIf(Len(myDs1(0)("保険分4").ToString) = 6, Mid(myDs1(0)("保険分4").ToString, 2, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 5, Left(myDs1(0)("保険分4").ToString, 1), ""))
                    .Cells(53, 94) = IIf(Len(myDs1(0)("保険分4").ToString) = 6, Mid(myDs1(0)("保険分4").ToString, 3, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 5, Mid(myDs1(0)("保険分4").ToString, 2, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 4, Left(myDs1(0)("保険分4").ToString, 1), "")))
                    .Cells(53, 97) = IIf(Len(myDs1(0)("保険分4").ToString) = 6, Mid(myDs1(0)("保険分4").ToString, 4, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 5, Mid(myDs1(0)("保険分4").ToString, 3, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 4, Mid(myDs1(0)("保険分4").ToString, 2, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 3, Left(myDs1(0)("保険分4").ToString, 1), ""))))
                    .Cells(53, 100) = IIf(Len(myDs1(0)("保険分4").ToString) = 6, Mid(myDs1(0)("保険分4").ToString, 5, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 5, Mid(myDs1(0)("保険分4").ToString, 4, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 4, Mid(myDs1(0)("保険分4").ToString, 3, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 3, Mid(myDs1(0)("保険分4").ToString, 2, 1), IIf(Len(myDs1(0)("保険分4").ToString) = 2, Left(myDs1(0)("保険分4").ToString, 1), "")))))
                    .Cells(53, 103) = IIf(myDs1(0)("保険分4").ToString = 0, "", Right(myDs1(0)("保険分4").ToString, 1))
                End If
            End If
        End With

        ' Alerts are turned off so SaveAs can replace the existing file without a confirmation
        ' dialog, which would have no visible window in the hidden instance for anyone to answer.
        xlApp.DisplayAlerts = False
        ' Version returns text such as "16.0", which is compared with 12 as a number. Only at 12
        ' or later is the workbook saved here; below that, the Finally quits with alerts off, so
        ' the filled values are not kept.
        If xlApp.Version >= 12 Then

            Dim xlDoc As String 'EXCEL保存場所&ファイル名
            ' SpecialFolder.Personal and SpecialFolder.MyDocuments are the same enumeration value,
            ' so xlDoc resolves to the same path as sTarget1.
            xlDoc = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) &
                              "\施設サービス介護給付費明細書（様式第十）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' SaveAs writes the filled sheet under the same file name in Documents, the file it was
            ' opened from.
            xlApp.ActiveWorkbook.SaveAs(xlDoc)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) closes with SaveChanges set, so any change made since SaveAs is also
            ' written. After this, no workbook from this run is open in the instance.
            xlApp.ActiveWorkbook.Close(True)
        End If

        '後処理
        '警告メッセージをもとに戻す
        xlApp.DisplayAlerts = True
        Finally
            ' The Finally can be reached normally, after alerts were set back to True, or after an
            ' exception with the workbook still open and unsaved. Either way alerts go off here so
            ' Quit shows no save prompt, and any unsaved edits are discarded.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            ' ReleaseComObject drops the runtime wrapper's reference to the Excel application so
            ' .NET does not keep the process alive after Quit. The IsComObject check skips the
            ' call when xlApp is not a COM wrapper.
            If System.Runtime.InteropServices.Marshal.IsComObject(xlApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        End Try
    End Sub
End Module
