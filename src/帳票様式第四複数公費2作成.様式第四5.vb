' Copies the rows of DataGridView2 on 提供サービス_実績フォロー into the first worksheet of the workbook named
' from the form's 氏名 and 実施年月, then saves it under the same name. The Excel objects are created
' and the workbook is opened before the Try. The Try part fills the cells, and the Finally block
' passes each Excel reference to MRComObject and quits the instance. Grid row n goes to sheet row
' 23 + n and again 64 rows lower. Numeric grid values are split into single-character boxes,
' right-aligned by length, and unused leading boxes are blanked.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票様式第四複数公費2作成
    ''' <summary>
    ''' Grid columns 1 to 7 and 10 supply the cells. Columns 1 and 10 are written whole. Columns 2,
    ''' 3, 5 and 7 are split into rows of boxes, and columns 4 and 6 into two-box pairs.
    ''' </summary>
    Public Sub 様式第四5()
        ' The application, workbook collection, workbook, sheet collection and sheet are each held
        ' in a variable so the Finally block can hand them to MRComObject one by one.
        Dim xlApp As Excel.Application = New Excel.Application
        Dim xlBooks As Excel.Workbooks = xlApp.Workbooks
        Dim filePath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' Open's third argument is ReadOnly, passed as False so the file can be saved back. The
        ' file must already exist in Documents under this name.
        Dim xlBook = xlBooks.Open(filePath, , False)
        Dim xlSheets As Excel.Sheets = xlBook.Worksheets
        ' xlSheets(1) is the first worksheet in tab order, because Excel collections start at 1.
        Dim xlSheet As Excel.Worksheet = xlSheets(1)
        ' The Try begins after all five Excel references have been assigned, so the Finally block
        ' works with objects that exist.
        Try
        ' Excel stays hidden while the cells are filled.
        xlApp.Visible = False
        xlApp.Visible = False

        ' 印刷用に追加　ここから


        'データベース接続
        '《データベースとの接続を開く》

        Dim con = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        con.Open()

        'SQL文を作成する。（「"」の中に命令文を記入する...）
        '《データセットを埋める（データテーブル）》
        'SQL文に基づいた、仮想のテーブルを作成
        Dim sql = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & "", con)
        ' OLE DB binds "?" markers by position, not by name. Parameters must be added in the same
        ' order as their markers appear in the SQL.
        sql.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        '《データセットを定義する（データテーブル）》
        'テーブルにデータテーブルを定義
        Dim table = New DataTable()

        'データセットを移し替える
        sql.Fill(table)
        con.Close()


        ' 印刷処理の開始
        For counter = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
            ' Each grid row is written twice: the second copy of the form sits 64 rows below the
            ' first, so grid row 0 lands on sheet rows 23 and 87.
            For counter2 = 1 To 2
                ' Inside With xlSheet, each write uses .Cells on the first worksheet, and the row
                ' 23 + counter + (counter2 − 1) × 64 is recomputed for every cell.
                With xlSheet
                    ' The 内容 value from grid column 1 is written whole into column 6, whatever its
                    ' type.
                    .Cells(23 + counter + (counter2 - 1) * 64, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(1).Value '内容
                    ' The insured number is expected to have six characters, one per box, with the
                    ' boxes three columns apart (35, 38, … 50).
                    .Cells(23 + counter + (counter2 - 1) * 64, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(2).Value, 1) '被保険者番号
                    ' Mid returns empty text past the end of the string, and Right takes the last
                    ' character. A five-character value "12345" therefore prints 1, 2, 3, 4, 5, 5
                    ' across columns 35 to 50.
                    .Cells(23 + counter + (counter2 - 1) * 64, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(2).Value, 2, 1)
                    .Cells(23 + counter + (counter2 - 1) * 64, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(2).Value, 3, 1)
                    .Cells(23 + counter + (counter2 - 1) * 64, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(2).Value, 4, 1)
                    .Cells(23 + counter + (counter2 - 1) * 64, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(2).Value, 5, 1)
                    .Cells(23 + counter + (counter2 - 1) * 64, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(2).Value, 1)

                    ' The service code is right-aligned into four boxes at columns 53, 56, 59 and
                    ' 62. Shorter codes blank the leading boxes, so "123" gives "", 1, 2, 3. A
                    ' value of any other length leaves these boxes as the template had them.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value) = 4 Then .Cells(23 + counter + (counter2 - 1) * 64, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 1) : .Cells(23 + counter + (counter2 - 1) * 64, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 2, 1) : .Cells(23 + counter + (counter2 - 1) * 64, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 3, 1) : .Cells(23 + counter + (counter2 - 1) * 64, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 1)
                    ' The three length tests are separate If lines, not ElseIf, but a value has
                    ' one length, so at most one of them writes.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value)) = 3 Then .Cells(23 + counter + (counter2 - 1) * 64, 53) = "" : .Cells(23 + counter + (counter2 - 1) * 64, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 1) : .Cells(23 + counter + (counter2 - 1) * 64, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 2, 1) : .Cells(23 + counter + (counter2 - 1) * 64, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 1)
                    ' Two characters blank columns 53 and 56. "45" prints 4 and 5 in columns 59
                    ' and 62.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value)) = 2 Then .Cells(23 + counter + (counter2 - 1) * 64, 53) = "" : .Cells(23 + counter + (counter2 - 1) * 64, 56) = "" : .Cells(23 + counter + (counter2 - 1) * 64, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 1) : .Cells(23 + counter + (counter2 - 1) * 64, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(3).Value, 1)

                    '内容に別単位1　8件目２段目　別単位１（1段目）

                    ' 印刷用に追加　ここから

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(4).Value) Then
                        ' Grid column 4 goes into columns 65 and 68: "12" gives 1 and 2. "7"
                        ' writes only column 68 and leaves column 65 as it was. Other lengths
                        ' write nothing.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(4).Value)) = 2 Then
                            .Cells(23 + counter + (counter2 - 1) * 64, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(4).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(4).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(4).Value)) = 1 Then
                            .Cells(23 + counter + (counter2 - 1) * 64, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(4).Value, 1)
                        End If

                    Else '空白

                        .Cells(23 + counter + (counter2 - 1) * 64, 65) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 68) = ""
                    End If
                    '回数に２段目
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value) Then '削除データは空白

                        ' Counts are right-aligned into six boxes at columns 71 to 86. Each branch
                        ' blanks the boxes to the left of the first digit.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)) = 6 Then

                            ' Left returns text, and comparing it with 0 converts it to a number,
                            ' so a leading "0" blanks column 71. "012345" prints "", 1, 2, 3, 4,
                            ' 5.
                            .Cells(23 + counter + (counter2 - 1) * 64, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1))
                            .Cells(23 + counter + (counter2 - 1) * 64, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 2, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 3, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 4, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 5, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1)

                        End If
                        ' Five characters start one box to the right, so "12345" prints "", 1, 2,
                        ' 3, 4, 5 across columns 71 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)) = 5 Then

                            .Cells(23 + counter + (counter2 - 1) * 64, 71) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 2, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 3, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 4, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1)

                        End If
                        ' Four characters leave columns 71 and 74 blank, and "1234" fills columns
                        ' 77 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)) = 4 Then

                            .Cells(23 + counter + (counter2 - 1) * 64, 71) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 74) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 2, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 3, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1)

                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)) = 3 Then

                            .Cells(23 + counter + (counter2 - 1) * 64, 71) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 74) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 77) = ""
                            ' As in the six-character case, a leading "0" is blanked. "045" leaves
                            ' column 80 empty and puts 4 and 5 in columns 83 and 86.
                            .Cells(23 + counter + (counter2 - 1) * 64, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1))
                            .Cells(23 + counter + (counter2 - 1) * 64, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 2, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1)

                        End If
                        ' Two characters blank the first four boxes. A one-character count matches
                        ' no branch, so columns 71 to 86 keep what they held before.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value)) = 2 Then
                            .Cells(23 + counter + (counter2 - 1) * 64, 71) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 74) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 77) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 80) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(5).Value, 1)

                        End If

                    Else '空白
                        ' A DBNull count clears all six boxes.
                        .Cells(23 + counter + (counter2 - 1) * 64, 71) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 74) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 77) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 80) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 83) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 86) = ""

                    End If

                    ' Days go into two boxes at columns 89 and 92. A one-digit day blanks the tens
                    ' box, so "7" gives "", 7.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(6).Value) Then
                        ' Two characters fill both boxes, so "15" gives 1 in column 89 and 5 in
                        ' column 92.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(6).Value)) = 2 Then
                            .Cells(23 + counter + (counter2 - 1) * 64, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(6).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(6).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(6).Value)) = 1 Then
                            .Cells(23 + counter + (counter2 - 1) * 64, 89) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(6).Value, 1)
                        End If
                    Else
                        ' A DBNull day clears both boxes so that nothing left over from the
                        ' template prints.
                        .Cells(23 + counter + (counter2 - 1) * 64, 89) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 92) = ""
                    End If
                    '単位数入力の内容に別単位２　8件目２段目　別単位２（1段目）
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value) Then
                        ' Units are right-aligned into five boxes at columns 95 to 107, so "340"
                        ' gives "", "", 3, 4, 0. A value whose length is not 1 to 5 leaves the
                        ' boxes untouched.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value)) = 5 Then
                            ' A five-digit value fills every box: "12345" gives 1, 2, 3, 4 and 5
                            ' across columns 95 to 107.
                            .Cells(23 + counter + (counter2 - 1) * 64, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 2, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 3, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 4, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1)

                        End If
                        ' Four characters blank column 95, and "1234" fills columns 98 to 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value)) = 4 Then
                            .Cells(23 + counter + (counter2 - 1) * 64, 95) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 2, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 3, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1)

                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value)) = 3 Then
                            .Cells(23 + counter + (counter2 - 1) * 64, 95) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 98) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 2, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1)

                        End If
                        ' Two characters fill only the last two boxes, so "45" gives 4 in column
                        ' 104 and 5 in column 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value)) = 2 Then
                            .Cells(23 + counter + (counter2 - 1) * 64, 95) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 98) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 101) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1)
                            .Cells(23 + counter + (counter2 - 1) * 64, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1)

                        End If
                        ' A single-digit value of 0 prints as an empty box rather than "0".
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value)) = 1 Then
                            ' A one-character value blanks columns 95 to 104 and writes at most
                            ' column 107, so "7" appears in the last box alone.
                            .Cells(23 + counter + (counter2 - 1) * 64, 95) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 98) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 101) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 104) = ""
                            .Cells(23 + counter + (counter2 - 1) * 64, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(7).Value, 1))

                        End If
                    Else
                        ' A DBNull unit value clears all five boxes.
                        .Cells(23 + counter + (counter2 - 1) * 64, 95) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 98) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 101) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 104) = ""
                        .Cells(23 + counter + (counter2 - 1) * 64, 107) = ""
                    End If
                    ' A DBNull value is written as an empty string. Any other value is written as
                    ' it stands, without being split into digits.
                    .Cells(23 + counter + (counter2 - 1) * 64, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(counter).Cells(10).Value)

                End With

            Next
        Next

        ' With alerts off, SaveAs overwrites an existing file of the same name without asking.
        xlApp.DisplayAlerts = False

        'Excelバージョン12以降の場合
        If xlApp.Version >= 12 Then
            ' filePath2 is built the same way as filePath, so SaveAs targets the file that was
            ' opened at the top.
            Dim filePath2 As String = _
          System.Environment.GetFolderPath( _
          System.Environment.SpecialFolder.Personal) & _
          "\居宅サービス介護給付費明細書（様式第四複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            xlApp.ActiveWorkbook.SaveAs(filePath2)

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves the workbook again, now to its new path in Documents, before it
            ' closes.
            xlApp.ActiveWorkbook.Close(True)
        End If

        ' Alerts are switched back on before the instance quits.
        xlApp.DisplayAlerts = True
        Finally
        ' Each reference goes to MRComObject from the innermost object outward: sheet, sheets,
        ' book, books. Quit is called before the application reference itself is passed on.
        MRComObject(xlSheet, False)
        MRComObject(xlSheets, False)
        MRComObject(xlBook, False)
        MRComObject(xlBooks, False)
        ' Alerts are switched off again before Quit, since the Try part turned them back on. With
        ' alerts off, Quit does not prompt about unsaved work.
        xlApp.DisplayAlerts = False
        ' Quit ends the hidden Excel instance started at the top of the method, before MRComObject
        ' receives the application reference.
        xlApp.Quit()
        MRComObject(xlApp, False)
        End Try
    End Sub
End Module
