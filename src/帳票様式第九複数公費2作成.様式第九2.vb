' Fills the first sheet of an existing Excel workbook with one record from the 様式第九 table, then
' saves the workbook back to the same path. 様式第九2 builds the file name from the 氏名 and cbo実施年月
' text on 提供サービス_実績フォロー, reads the record from an Access database by 実施年月 and 整理番号, and writes its
' fields into fixed cells. Each section is written twice, with the second copy 61 rows below the
' first. Numbers are split into single digits and laid out right-aligned across fixed columns, and
' most zero values leave their cells blank. The Finally block always releases the Excel COM
' references and quits the hidden Excel instance.
Imports System.Data.OleDb

Partial Module 帳票様式第九複数公費2作成

    ''' <summary>
    ''' Runs as one call. Excel is started, the workbook is filled, saved and closed, and Excel is
    ''' shut down before the sub returns. The workbook must already exist, because it is opened and
    ''' not created. If Open throws, control goes straight to the Finally block.
    ''' </summary>
    Public Sub 様式第九2()

        '------------------------
        'Excelオブジェクトの作成
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        ' Workbooks is held in its own variable so that the Finally block can release it
        ' separately from the application.
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks = xlApp.Workbooks
        ' The path is the user's Documents folder plus a name built from the person's name and the
        ' 実施年月 text. For example, 氏名 "A" and 実施年月 "X" give "…（様式第九複数公費）(A_X).xlsx".
        Dim strFileName As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' These start as Nothing so the Finally block can pass them to MRComObject even when Open
        ' throws before they are assigned.
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets = Nothing
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        Try
        ' The second argument (UpdateLinks) is omitted, and ReadOnly is False, so the workbook is
        ' opened for writing.
        xlBook = xlBooks.Open(strFileName, , False)
        xlSheets = xlBook.Worksheets
        ' The sheet is taken by position, so the record always goes to the first worksheet,
        ' whatever its name.
        xlSheet = xlSheets.Item(1)
        xlApp.Visible = False
        xlApp.Visible = False

        ' Each of the six sections below has its own counter (i, l, j, k, m, n), and every one of
        ' them runs 1 to 2, once for each copy of the form.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer

        '様式第九テーブルから「緊急時治療管理」を取得
        Dim cnt9 As OleDb.OleDbConnection
        Dim da9 As OleDb.OleDbDataAdapter
        Dim ds9 As DataTable

        ' The Jet 4.0 OLE DB provider is 32-bit only, so this connection opens only when the
        ' process runs as 32-bit. The database path is fixed.
        cnt9 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnt9.Open()

        ' OleDb binds "?" placeholders by position and ignores parameter names, so the two
        ' AddWithValue calls must stay in the same order as the placeholders.
        da9 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =?", cnt9)
        da9.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads only the leading numeric part of the text box, so "12a" is sent as 12 and an
        ' empty box is sent as 0.
        da9.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ds9 = New DataTable
        ' Every read below uses Rows(0), so exactly one matching record is expected. With no
        ' match, the first read throws, and the hidden Excel instance is then quit unsaved.
        da9.Fill(ds9)
        ' The connection is closed at once, and every read after this comes from the in-memory
        ' DataTable.
        cnt9.Close()

        ' Inside this block, .Cells(row, column) takes 1-based numbers. Row r of the first copy
        ' corresponds to row r + 61 of the second copy.
        With xlSheet

            '保険分特定治療利用者負担額
            For i = 1 To 2
                ' This check is made on the raw column value, so a null amount leaves all six
                ' cells as they were in the workbook.
                If IsDBNull(ds9.Rows(0)("保険分特定治療利用者負担額")) = False Then
                    ' The amount is laid out right-aligned, one digit per cell, in columns 85, 90,
                    ' 95, 100, 105 and 110. This leftmost cell is filled only when the text has
                    ' six characters. Because IIf evaluates both branches, every Left and Mid call
                    ' runs whichever length applies.
                    .Cells(52 + (i - 1) * 61, 85) = IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Left(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(52 + (i - 1) * 61, 90) = IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 5, Left(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                    ' Each cell takes the character that falls at its position once the text is
                    ' right-aligned. For example, 4500 has length 4, so columns 85 and 90 stay
                    ' blank and column 95 gets "4".
                    .Cells(52 + (i - 1) * 61, 95) = IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 4, Left(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(52 + (i - 1) * 61, 100) = IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 3, Left(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(52 + (i - 1) * 61, 105) = IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分特定治療利用者負担額").ToString) = 2, Left(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                    ' The units digit is always the last character. Comparing the text with 0
                    ' converts it to a number, so a zero amount blanks this cell and every
                    ' longer-length test fails. As a result, 0 leaves all six cells empty. Tracing
                    ' 4500 gives the cells "", "", "4", "5", "0", "0".
                    .Cells(52 + (i - 1) * 61, 110) = IIf(ds9.Rows(0)("保険分特定治療利用者負担額").ToString = 0, "", Right(ds9.Rows(0)("保険分特定治療利用者負担額").ToString, 1))
                End If
            Next

            '公費分特定治療利用者負担額
            For l = 1 To 2
                ' This uses the same six-digit layout as the insurance amount above, moved to
                ' columns 115 to 140 on the same rows (52 and 113).
                If IsDBNull(ds9.Rows(0)("公費分特定治療利用者負担額")) = False Then
                    .Cells(52 + (l - 1) * 61, 115) = IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Left(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(52 + (l - 1) * 61, 120) = IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 5, Left(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(52 + (l - 1) * 61, 125) = IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 4, Left(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(52 + (l - 1) * 61, 130) = IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 3, Left(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(52 + (l - 1) * 61, 135) = IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分特定治療利用者負担額").ToString) = 2, Left(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                    ' A zero public-expense amount leaves columns 115 to 140 blank, in the same
                    ' way as column 110 above.
                    .Cells(52 + (l - 1) * 61, 140) = IIf(ds9.Rows(0)("公費分特定治療利用者負担額").ToString = 0, "", Right(ds9.Rows(0)("公費分特定治療利用者負担額").ToString, 1))
                End If
            Next


            ' j = 1 writes rows 29 to 39, and j = 2 writes rows 90 to 100.
            For j = 1 To 2

                '傷病情報
                .Cells(29 + (j - 1) * 61, 23) = IIf(IsDBNull(ds9.Rows(0)("緊急時傷病名1").ToString), "", ds9.Rows(0)("緊急時傷病名1").ToString)
                .Cells(30 + (j - 1) * 61, 23) = IIf(IsDBNull(ds9.Rows(0)("緊急時傷病名2").ToString), "", ds9.Rows(0)("緊急時傷病名2").ToString)
                .Cells(31 + (j - 1) * 61, 23) = IIf(IsDBNull(ds9.Rows(0)("緊急時傷病名3").ToString), "", ds9.Rows(0)("緊急時傷病名3").ToString)
                ' This test always passes because its argument is a String. A null date becomes
                ' "", and Mid and Right then write empty cells.
                If IsDBNull(ds9.Rows(0)("緊急治療開始年月日1").ToString) = False Then
                    ' Only characters 2, 3, 5, 6, 8 and the last character are written, to columns
                    ' 100, 105, 115, 120, 130 and 135. Characters 1, 4 and 7 are never placed on
                    ' the sheet.
                    .Cells(29 + (j - 1) * 61, 100) = Mid(ds9.Rows(0)("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells(29 + (j - 1) * 61, 105) = Mid(ds9.Rows(0)("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(29 + (j - 1) * 61, 115) = Mid(ds9.Rows(0)("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(29 + (j - 1) * 61, 120) = Mid(ds9.Rows(0)("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(29 + (j - 1) * 61, 130) = Mid(ds9.Rows(0)("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(29 + (j - 1) * 61, 135) = Right(ds9.Rows(0)("緊急治療開始年月日1").ToString, 1)
                End If
                ' This is the same character layout as the first date, placed on the second
                ' diagnosis row.
                If IsDBNull(ds9.Rows(0)("緊急治療開始年月日2").ToString) = False Then
                    .Cells(30 + (j - 1) * 61, 100) = Mid(ds9.Rows(0)("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(30 + (j - 1) * 61, 105) = Mid(ds9.Rows(0)("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(30 + (j - 1) * 61, 115) = Mid(ds9.Rows(0)("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(30 + (j - 1) * 61, 120) = Mid(ds9.Rows(0)("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(30 + (j - 1) * 61, 130) = Mid(ds9.Rows(0)("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(30 + (j - 1) * 61, 135) = Right(ds9.Rows(0)("緊急治療開始年月日2").ToString, 1)
                End If
                ' This is the same character layout, placed on the third diagnosis row.
                If IsDBNull(ds9.Rows(0)("緊急治療開始年月日3").ToString) = False Then
                    .Cells(31 + (j - 1) * 61, 100) = Mid(ds9.Rows(0)("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(31 + (j - 1) * 61, 105) = Mid(ds9.Rows(0)("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(31 + (j - 1) * 61, 115) = Mid(ds9.Rows(0)("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(31 + (j - 1) * 61, 120) = Mid(ds9.Rows(0)("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(31 + (j - 1) * 61, 130) = Mid(ds9.Rows(0)("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(31 + (j - 1) * 61, 135) = Right(ds9.Rows(0)("緊急治療開始年月日3").ToString, 1)
                End If

                If IsDBNull(ds9.Rows(0)("緊急時治療管理単位数計").ToString) = False Then
                    ' The whole value goes into one cell, without being split into digits.
                    .Cells(32 + (j - 1) * 61, 36) = ds9.Rows(0)("緊急時治療管理単位数計").ToString
                End If

                If IsDBNull(ds9.Rows(0)("緊急時治療管理単位数").ToString) = False Then
                    ' A zero unit count leaves column 54 blank. Any other value is written whole.
                    .Cells(32 + (j - 1) * 61, 54) = IIf(ds9.Rows(0)("緊急時治療管理単位数").ToString = 0, "", ds9.Rows(0)("緊急時治療管理単位数").ToString)
                End If
                If IsDBNull(ds9.Rows(0)("緊急時治療管理日").ToString) = False Then
                    ' The day goes into two cells. The tens digit appears only for two-character
                    ' text, so "7" gives "" and "7", while "15" gives "1" and "5". A zero day
                    ' blanks the units cell in column 76.
                    .Cells(32 + (j - 1) * 61, 72) = IIf(Len(ds9.Rows(0)("緊急時治療管理日").ToString) = 2, Left(ds9.Rows(0)("緊急時治療管理日").ToString, 1), "")
                    .Cells(32 + (j - 1) * 61, 76) = IIf(ds9.Rows(0)("緊急時治療管理日").ToString = 0, "", Right(ds9.Rows(0)("緊急時治療管理日").ToString, 1))
                End If

                If IsDBNull(ds9.Rows(0)("リハビリテーション").ToString) = False Then
                    ' Rows 33 to 37 in column 36 each take one treatment value as whole text. The
                    ' row order is rehabilitation, 処置, 手術, 麻酔, 放射線治療.
                    .Cells(33 + (j - 1) * 61, 36) = ds9.Rows(0)("リハビリテーション").ToString
                End If
                If IsDBNull(ds9.Rows(0)("処置").ToString) = False Then
                    .Cells(34 + (j - 1) * 61, 36) = ds9.Rows(0)("処置").ToString
                End If
                If IsDBNull(ds9.Rows(0)("手術").ToString) = False Then
                    .Cells(35 + (j - 1) * 61, 36) = ds9.Rows(0)("手術").ToString
                End If
                If IsDBNull(ds9.Rows(0)("麻酔").ToString) = False Then
                    .Cells(36 + (j - 1) * 61, 36) = ds9.Rows(0)("麻酔").ToString
                End If
                If IsDBNull(ds9.Rows(0)("放射線治療").ToString) = False Then
                    .Cells(37 + (j - 1) * 61, 36) = ds9.Rows(0)("放射線治療").ToString
                End If


                If IsDBNull(ds9.Rows(0)("合計").ToString) = False Then
                    ' The total is worked out here from the five values above rather than read
                    ' from 合計, whose check always passes. Val turns an empty or null value into 0,
                    ' so "120", "", "30", "", "" give 150.
                    .Cells(38 + (j - 1) * 61, 36) = IIf(IsDBNull(ds9.Rows(0)("リハビリテーション").ToString), 0, Val(ds9.Rows(0)("リハビリテーション").ToString)) + IIf(IsDBNull(ds9.Rows(0)("処置").ToString), 0, Val(ds9.Rows(0)("処置").ToString)) + IIf(IsDBNull(ds9.Rows(0)("手術").ToString), 0, Val(ds9.Rows(0)("手術").ToString)) + IIf(IsDBNull(ds9.Rows(0)("麻酔").ToString), 0, Val(ds9.Rows(0)("麻酔").ToString)) + IIf(IsDBNull(ds9.Rows(0)("放射線治療").ToString), 0, Val(ds9.Rows(0)("放射線治療").ToString))
                End If

                If IsDBNull(ds9.Rows(0)("往診日数").ToString) = False Then
                    ' This uses the same two-cell split as the day count, in columns 19 and 23. No
                    ' zero check is made, so a value of 0 shows as "0".
                    .Cells(39 + (j - 1) * 61, 19) = IIf(Len(ds9.Rows(0)("往診日数").ToString) = 2, Left(ds9.Rows(0)("往診日数").ToString, 1), "")
                    .Cells(39 + (j - 1) * 61, 23) = Right(ds9.Rows(0)("往診日数").ToString, 1)
                End If
                If IsDBNull(ds9.Rows(0)("往診医療機関名").ToString) = False Then
                    .Cells(39 + (j - 1) * 61, 44) = ds9.Rows(0)("往診医療機関名").ToString
                End If
                If IsDBNull(ds9.Rows(0)("通院日数").ToString) = False Then
                    ' This is the same two-cell split for 通院日数, in columns 91 and 95.
                    .Cells(39 + (j - 1) * 61, 91) = IIf(Len(ds9.Rows(0)("通院日数").ToString) = 2, Left(ds9.Rows(0)("通院日数").ToString, 1), "")
                    .Cells(39 + (j - 1) * 61, 95) = Right(ds9.Rows(0)("通院日数").ToString, 1)
                End If
                If IsDBNull(ds9.Rows(0)("通院医療機関名").ToString) = False Then
                    .Cells(39 + (j - 1) * 61, 116) = ds9.Rows(0)("通院医療機関名").ToString
                End If
                If IsDBNull(ds9.Rows(0)("摘要").ToString) = False Then
                    ' The remarks go to row 34, column 54, next to the 処置 row.
                    .Cells(34 + (j - 1) * 61, 54) = ds9.Rows(0)("摘要").ToString
                End If

            Next

            ' k = 1 writes detail rows 43 and 44, and k = 2 writes rows 104 and 105.
            For k = 1 To 2

                '保険給付対象内訳
                .Cells(43 + (k - 1) * 61, 16) = IIf(IsDBNull(ds9.Rows(0)("傷病名").ToString), "", ds9.Rows(0)("傷病名").ToString)
                ' Only the first and last characters of the code are written, to columns 6 and 11,
                ' so a one-character code appears in both cells. A zero code leaves both blank.
                .Cells(43 + (k - 1) * 61, 6) = IIf(ds9.Rows(0)("識別番号1").ToString = 0, "", Left(ds9.Rows(0)("識別番号1").ToString, 1))
                .Cells(43 + (k - 1) * 61, 11) = IIf(ds9.Rows(0)("識別番号1").ToString = 0, "", Right(ds9.Rows(0)("識別番号1").ToString, 1))
                ' Unlike the first code, the second code has no zero check, so a value of 0 shows
                ' as "0" in both cells.
                .Cells(44 + (k - 1) * 61, 6) = IIf(IsDBNull(ds9.Rows(0)("識別番号2").ToString), "", Left(ds9.Rows(0)("識別番号2").ToString, 1))
                .Cells(44 + (k - 1) * 61, 11) = IIf(IsDBNull(ds9.Rows(0)("識別番号2").ToString), "", Right(ds9.Rows(0)("識別番号2").ToString, 1))
                .Cells(43 + (k - 1) * 61, 16) = IIf(IsDBNull(ds9.Rows(0)("内容1").ToString), "", ds9.Rows(0)("内容1").ToString)
                .Cells(44 + (k - 1) * 61, 16) = IIf(IsDBNull(ds9.Rows(0)("内容2").ToString), "", ds9.Rows(0)("内容2").ToString)
                ' The four-digit unit count is laid out right-aligned in columns 44, 48, 52 and
                ' 56. For example, "850" gives "", "8", "5", "0".
                .Cells(43 + (k - 1) * 61, 44) = IIf(Len(ds9.Rows(0)("特別療養費単位数1").ToString) = 4, Left(ds9.Rows(0)("特別療養費単位数1").ToString, 1), "")
                .Cells(43 + (k - 1) * 61, 48) = IIf(Len(ds9.Rows(0)("特別療養費単位数1").ToString) = 4, Mid(ds9.Rows(0)("特別療養費単位数1").ToString, 2, 1), IIf(Len(ds9.Rows(0)("特別療養費単位数1").ToString) = 3, Left(ds9.Rows(0)("特別療養費単位数1").ToString, 1), ""))
                .Cells(43 + (k - 1) * 61, 52) = IIf(Len(ds9.Rows(0)("特別療養費単位数1").ToString) = 4, Mid(ds9.Rows(0)("特別療養費単位数1").ToString, 3, 1), IIf(Len(ds9.Rows(0)("特別療養費単位数1").ToString) = 3, Mid(ds9.Rows(0)("特別療養費単位数1").ToString, 2, 1), IIf(Len(ds9.Rows(0)("特別療養費単位数1").ToString) = 2, Left(ds9.Rows(0)("特別療養費単位数1").ToString, 1), "")))
                .Cells(43 + (k - 1) * 61, 56) = IIf(IsDBNull(ds9.Rows(0)("特別療養費単位数1").ToString), "", Right(ds9.Rows(0)("特別療養費単位数1").ToString, 1))
                .Cells(44 + (k - 1) * 61, 44) = IIf(Len(ds9.Rows(0)("特別療養費単位数2").ToString) = 4, Left(ds9.Rows(0)("特別療養費単位数2").ToString, 1), "")
                .Cells(44 + (k - 1) * 61, 48) = IIf(Len(ds9.Rows(0)("特別療養費単位数2").ToString) = 4, Mid(ds9.Rows(0)("特別療養費単位数2").ToString, 2, 1), IIf(Len(ds9.Rows(0)("特別療養費単位数2").ToString) = 3, Left(ds9.Rows(0)("特別療養費単位数2").ToString, 1), ""))
                .Cells(44 + (k - 1) * 61, 52) = IIf(Len(ds9.Rows(0)("特別療養費単位数2").ToString) = 4, Mid(ds9.Rows(0)("特別療養費単位数2").ToString, 3, 1), IIf(Len(ds9.Rows(0)("特別療養費単位数2").ToString) = 3, Mid(ds9.Rows(0)("特別療養費単位数2").ToString, 2, 1), IIf(Len(ds9.Rows(0)("特別療養費単位数2").ToString) = 2, Left(ds9.Rows(0)("特別療養費単位数2").ToString, 1), "")))
                .Cells(44 + (k - 1) * 61, 56) = IIf(IsDBNull(ds9.Rows(0)("特別療養費単位数2").ToString), "", Right(ds9.Rows(0)("特別療養費単位数2").ToString, 1))

                ' This runs after the digit writes and clears all four cells, so a zero unit count
                ' leaves the row empty. It must stay after the writes above.
                If ds9.Rows(0)("特別療養費単位数1").ToString = 0 Then
                    .Cells(43 + (k - 1) * 61, 44) = ""
                    .Cells(43 + (k - 1) * 61, 48) = ""
                    .Cells(43 + (k - 1) * 61, 52) = ""
                    .Cells(43 + (k - 1) * 61, 56) = ""
                End If
                If ds9.Rows(0)("特別療養費単位数2").ToString = 0 Then
                    .Cells(44 + (k - 1) * 61, 44) = ""
                    .Cells(44 + (k - 1) * 61, 48) = ""
                    .Cells(44 + (k - 1) * 61, 52) = ""
                    .Cells(44 + (k - 1) * 61, 56) = ""
                End If

                ' The two-digit count goes to columns 60 (tens, only for two characters) and 64
                ' (units, blank when the count is zero).
                .Cells(43 + (k - 1) * 61, 60) = IIf(Len(ds9.Rows(0)("特別療養費回数1").ToString) = 2, Left(ds9.Rows(0)("特別療養費回数1").ToString, 1), "")
                .Cells(43 + (k - 1) * 61, 64) = IIf(ds9.Rows(0)("特別療養費回数1").ToString = 0, "", Right(ds9.Rows(0)("特別療養費回数1").ToString, 1))
                .Cells(44 + (k - 1) * 61, 60) = IIf(Len(ds9.Rows(0)("特別療養費回数2").ToString) = 2, Left(ds9.Rows(0)("特別療養費回数2").ToString, 1), "")
                .Cells(44 + (k - 1) * 61, 64) = IIf(ds9.Rows(0)("特別療養費回数2").ToString = 0, "", Right(ds9.Rows(0)("特別療養費回数2").ToString, 1))

                ' The five-digit unit count is laid out right-aligned in columns 68, 72, 76, 80
                ' and 84, using the same nested length tests as the four-digit field above.
                .Cells(43 + (k - 1) * 61, 68) = IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 5, Left(ds9.Rows(0)("保険分単位数1").ToString, 1), "")
                .Cells(43 + (k - 1) * 61, 72) = IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数1").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 4, Left(ds9.Rows(0)("保険分単位数1").ToString, 1), ""))
                .Cells(43 + (k - 1) * 61, 76) = IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数1").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 4, Mid(ds9.Rows(0)("保険分単位数1").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 3, Left(ds9.Rows(0)("保険分単位数1").ToString, 1), "")))
                .Cells(43 + (k - 1) * 61, 80) = IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数1").ToString, 4, 1), IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 4, Mid(ds9.Rows(0)("保険分単位数1").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 3, Mid(ds9.Rows(0)("保険分単位数1").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数1").ToString) = 2, Left(ds9.Rows(0)("保険分単位数1").ToString, 1), ""))))
                .Cells(43 + (k - 1) * 61, 84) = IIf(IsDBNull(ds9.Rows(0)("保険分単位数1").ToString), "", Right(ds9.Rows(0)("保険分単位数1").ToString, 1))
                .Cells(44 + (k - 1) * 61, 68) = IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 5, Left(ds9.Rows(0)("保険分単位数2").ToString, 1), "")
                .Cells(44 + (k - 1) * 61, 72) = IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数2").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 4, Left(ds9.Rows(0)("保険分単位数2").ToString, 1), ""))
                .Cells(44 + (k - 1) * 61, 76) = IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数2").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 4, Mid(ds9.Rows(0)("保険分単位数2").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 3, Left(ds9.Rows(0)("保険分単位数2").ToString, 1), "")))
                .Cells(44 + (k - 1) * 61, 80) = IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数2").ToString, 4, 1), IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 4, Mid(ds9.Rows(0)("保険分単位数2").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 3, Mid(ds9.Rows(0)("保険分単位数2").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数2").ToString) = 2, Left(ds9.Rows(0)("保険分単位数2").ToString, 1), ""))))
                .Cells(44 + (k - 1) * 61, 84) = IIf(IsDBNull(ds9.Rows(0)("保険分単位数2").ToString), "", Right(ds9.Rows(0)("保険分単位数2").ToString, 1))

                ' Both insurance unit rows are cleared when zero, after being written, in the same
                ' way as the unit counts above.
                If ds9.Rows(0)("保険分単位数1").ToString = 0 Then
                    .Cells(43 + (k - 1) * 61, 68) = ""
                    .Cells(43 + (k - 1) * 61, 72) = ""
                    .Cells(43 + (k - 1) * 61, 76) = ""
                    .Cells(43 + (k - 1) * 61, 80) = ""
                    .Cells(43 + (k - 1) * 61, 84) = ""
                End If
                If ds9.Rows(0)("保険分単位数2").ToString = 0 Then
                    .Cells(44 + (k - 1) * 61, 68) = ""
                    .Cells(44 + (k - 1) * 61, 72) = ""
                    .Cells(44 + (k - 1) * 61, 76) = ""
                    .Cells(44 + (k - 1) * 61, 80) = ""
                    .Cells(44 + (k - 1) * 61, 84) = ""
                End If

                ' The public-expense columns 88 to 112 are written only when 公費1負担者番号 on 利用者登録 is
                ' not empty. Otherwise, those cells keep whatever the workbook already held.
                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' This is the same two-cell count layout, in columns 88 and 92. The zero
                    ' checks below clear both cells afterwards.
                    .Cells(43 + (k - 1) * 61, 88) = IIf(Len(ds9.Rows(0)("公費回数1").ToString) = 2, Left(ds9.Rows(0)("公費回数1").ToString, 1), "")
                    .Cells(43 + (k - 1) * 61, 92) = IIf(IsDBNull(ds9.Rows(0)("公費回数1").ToString), "", Right(ds9.Rows(0)("公費回数1").ToString, 1))

                    .Cells(44 + (k - 1) * 61, 88) = IIf(Len(ds9.Rows(0)("公費回数2").ToString) = 2, Left(ds9.Rows(0)("公費回数2").ToString, 1), "")
                    .Cells(44 + (k - 1) * 61, 92) = IIf(IsDBNull(ds9.Rows(0)("公費回数2").ToString), "", Right(ds9.Rows(0)("公費回数2").ToString, 1))

                    If ds9.Rows(0)("公費回数1").ToString = 0 Then
                        .Cells(43 + (k - 1) * 61, 88) = ""
                        .Cells(43 + (k - 1) * 61, 92) = ""
                    End If
                    If ds9.Rows(0)("公費回数2").ToString = 0 Then
                        .Cells(44 + (k - 1) * 61, 88) = ""
                        .Cells(44 + (k - 1) * 61, 92) = ""
                    End If

                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50

                    ' The five-digit public-expense units use columns 96, 100, 104, 108 and 112,
                    ' with the same right alignment as the insurance units.
                    .Cells(43 + (k - 1) * 61, 96) = IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 5, Left(ds9.Rows(0)("公費分単位数1").ToString, 1), "")
                    .Cells(43 + (k - 1) * 61, 100) = IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数1").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 4, Left(ds9.Rows(0)("公費分単位数1").ToString, 1), ""))
                    .Cells(43 + (k - 1) * 61, 104) = IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数1").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 4, Mid(ds9.Rows(0)("公費分単位数1").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 3, Left(ds9.Rows(0)("公費分単位数1").ToString, 1), "")))
                    .Cells(43 + (k - 1) * 61, 108) = IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数1").ToString, 4, 1), IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 4, Mid(ds9.Rows(0)("公費分単位数1").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 3, Mid(ds9.Rows(0)("公費分単位数1").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数1").ToString) = 2, Left(ds9.Rows(0)("公費分単位数1").ToString, 1), ""))))
                    .Cells(43 + (k - 1) * 61, 112) = IIf(IsDBNull(ds9.Rows(0)("公費分単位数1").ToString), "", Right(ds9.Rows(0)("公費分単位数1").ToString, 1))
                    .Cells(44 + (k - 1) * 61, 96) = IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 5, Left(ds9.Rows(0)("公費分単位数2").ToString, 1), "")
                    .Cells(44 + (k - 1) * 61, 100) = IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数2").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 4, Left(ds9.Rows(0)("公費分単位数2").ToString, 1), ""))
                    .Cells(44 + (k - 1) * 61, 104) = IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数2").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 4, Mid(ds9.Rows(0)("公費分単位数2").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 3, Left(ds9.Rows(0)("公費分単位数2").ToString, 1), "")))
                    .Cells(44 + (k - 1) * 61, 108) = IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数2").ToString, 4, 1), IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 4, Mid(ds9.Rows(0)("公費分単位数2").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 3, Mid(ds9.Rows(0)("公費分単位数2").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数2").ToString) = 2, Left(ds9.Rows(0)("公費分単位数2").ToString, 1), ""))))
                    .Cells(44 + (k - 1) * 61, 112) = IIf(IsDBNull(ds9.Rows(0)("公費分単位数2").ToString), "", Right(ds9.Rows(0)("公費分単位数2").ToString, 1))

                    ' The zero clears again run after the writes, so a zero public-expense count
                    ' leaves the whole group empty.
                    If ds9.Rows(0)("公費分単位数1").ToString = 0 Then
                        .Cells(43 + (k - 1) * 61, 96) = ""
                        .Cells(43 + (k - 1) * 61, 100) = ""
                        .Cells(43 + (k - 1) * 61, 104) = ""
                        .Cells(43 + (k - 1) * 61, 108) = ""
                        .Cells(43 + (k - 1) * 61, 112) = ""
                    End If
                    If ds9.Rows(0)("公費分単位数2").ToString = 0 Then
                        .Cells(44 + (k - 1) * 61, 96) = ""
                        .Cells(44 + (k - 1) * 61, 100) = ""
                        .Cells(44 + (k - 1) * 61, 104) = ""
                        .Cells(44 + (k - 1) * 61, 108) = ""
                        .Cells(44 + (k - 1) * 61, 112) = ""
                    End If
                End If

                ' The remarks for each detail row go to column 116 as whole text.
                .Cells(43 + (k - 1) * 61, 116) = IIf(IsDBNull(ds9.Rows(0)("摘要1").ToString), "", ds9.Rows(0)("摘要1").ToString)
                .Cells(44 + (k - 1) * 61, 116) = IIf(IsDBNull(ds9.Rows(0)("摘要2").ToString), "", ds9.Rows(0)("摘要2").ToString)

            Next

            ' The insurance unit total goes to row 45 (m = 1) and row 106 (m = 2), in the five
            ' columns used by the detail rows.
            For m = 1 To 2
                '保険給付単位数の計
                If IsDBNull(ds9.Rows(0)("保険分単位数合計").ToString) = False Then
                    .Cells(45 + (m - 1) * 61, 68) = IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 5, Left(ds9.Rows(0)("保険分単位数合計").ToString, 1), "")
                    .Cells(45 + (m - 1) * 61, 72) = IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 4, Left(ds9.Rows(0)("保険分単位数合計").ToString, 1), ""))
                    .Cells(45 + (m - 1) * 61, 76) = IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数合計").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 4, Mid(ds9.Rows(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 3, Left(ds9.Rows(0)("保険分単位数合計").ToString, 1), "")))
                    .Cells(45 + (m - 1) * 61, 80) = IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 5, Mid(ds9.Rows(0)("保険分単位数合計").ToString, 4, 1), IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 4, Mid(ds9.Rows(0)("保険分単位数合計").ToString, 3, 1), IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 3, Mid(ds9.Rows(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(ds9.Rows(0)("保険分単位数合計").ToString) = 2, Left(ds9.Rows(0)("保険分単位数合計").ToString, 1), ""))))
                    ' A zero total blanks the units cell, and with it every longer-length cell, so
                    ' the total row stays empty.
                    .Cells(45 + (m - 1) * 61, 84) = IIf(ds9.Rows(0)("保険分単位数合計").ToString = 0, "", Right(ds9.Rows(0)("保険分単位数合計").ToString, 1))
                End If
            Next

            ' Each pass either writes the public-expense total as digits or blanks all five cells
            ' explicitly. Because of this, these cells never keep earlier content, whatever the 公費
            ' text box holds.
            For n = 1 To 2
                '公費の給付単位数の計
                If ds9.Rows(0)("公費分単位数合計").ToString <> 0 Then
                    .Cells(45 + (n - 1) * 61, 96) = IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 5, Left(ds9.Rows(0)("公費分単位数合計").ToString, 1), "")
                    .Cells(45 + (n - 1) * 61, 100) = IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 4, Left(ds9.Rows(0)("公費分単位数合計").ToString, 1), ""))
                    .Cells(45 + (n - 1) * 61, 104) = IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数合計").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 4, Mid(ds9.Rows(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 3, Left(ds9.Rows(0)("公費分単位数合計").ToString, 1), "")))
                    .Cells(45 + (n - 1) * 61, 108) = IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 5, Mid(ds9.Rows(0)("公費分単位数合計").ToString, 4, 1), IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 4, Mid(ds9.Rows(0)("公費分単位数合計").ToString, 3, 1), IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 3, Mid(ds9.Rows(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(ds9.Rows(0)("公費分単位数合計").ToString) = 2, Left(ds9.Rows(0)("公費分単位数合計").ToString, 1), ""))))
                    ' No zero check is needed here, because the Else branch handles a zero total.
                    .Cells(45 + (n - 1) * 61, 112) = Right(ds9.Rows(0)("公費分単位数合計").ToString, 1)
                Else
                    .Cells(45 + (n - 1) * 61, 96) = ""
                    .Cells(45 + (n - 1) * 61, 100) = ""
                    .Cells(45 + (n - 1) * 61, 104) = ""
                    .Cells(45 + (n - 1) * 61, 108) = ""
                    .Cells(45 + (n - 1) * 61, 112) = ""
                End If
            Next

        End With


        ' Alerts are turned off so that SaveAs overwrites the existing file without asking for
        ' confirmation.
        xlApp.DisplayAlerts = False
        ' Excel version 12 (Excel 2007) is the first to read and write .xlsx. On an older version
        ' nothing is saved, and the workbook is discarded when Excel quits.
        If xlApp.Version >= 12 Then
            ' The Personal and MyDocuments folder settings name the same folder, so this is the
            ' same path that was opened. SaveAs therefore replaces the file that was just read.
            Dim strSaveFileName As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第九複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook here is the workbook opened above, since this new Excel instance
            ' opened no other workbook.
            xlApp.ActiveWorkbook.SaveAs(strSaveFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook is closed right after being saved. Passing True saves any changes, so
            ' closing raises no prompt.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on only after a normal run. On an exception, control skips to the
        ' Finally block.
        xlApp.DisplayAlerts = True

        Finally
            ' Alerts are turned off again so that Quit never shows a save prompt. That can happen
            ' when the save was skipped or an exception left the workbook open.
            xlApp.DisplayAlerts = False
            ' References are released from the innermost object outward (sheet, Sheets, workbook,
            ' Workbooks), and the application is released last, after Quit.
            MRComObject(xlSheet)
            MRComObject(xlSheets)
            MRComObject(xlBook)
            MRComObject(xlBooks)
            ' Quit must come before the application reference is released, because it is a call on
            ' that reference.
            xlApp.Quit()
            MRComObject(xlApp)
            ' A forced collection finalizes the runtime wrappers that were never stored in
            ' variables, such as the Range objects returned by each .Cells call above.
            GC.Collect()
        End Try

    End Sub

End Module
