' Reads one 様式第二 record, matched by 実施年月 and 整理番号, through OleDb and writes its figures into sheet
' 1 of a workbook that must already exist. Four row bands are used: rows 50 to 53 in the first
' copy and rows 114 to 117 in the second. Each band has four sources side by side, each six cells
' wide and four columns apart: 25–45, 49–69, 73–93 and 97–117. Numbers are right-aligned so the
' last digit always lands in the group's rightmost cell. The second copy leaves rows 116 and 117
' blank, while the first copy gets 保険請求額 figures on row 52 and zeros on row 53. The Excel instance
' is quit in Finally whether or not the fill succeeds.
Partial Module 帳票サービス提供証明書1複数公費2作成

    ''' <summary>
    ''' Fills the multi-funding second-page form for the client and month selected on 提供サービス_実績フォロー.
    ''' It opens the workbook in Documents, writes sheet 1 and saves it back to Documents. Each
    ''' figure goes one character per cell, and the same block appears twice, 64 rows apart.
    ''' </summary>
    Public Sub 様式第二複数公費5()

        ' Base row of the first copy. The bands sit at 行数, 行数+1, 行数+2 and 行数+3, and each is
        ' repeated at +64, so the second copy uses rows 114 to 117.
        Const 行数 As Integer = 50
        Dim oExcel As Microsoft.Office.Interop.Excel.Application '' Excel入れ物
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbooks   '' Excelブック
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook     '' Excelブック
        Dim oSheets As Microsoft.Office.Interop.Excel.Sheets     '' Excelシート
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet   '' Excelシート
        Dim strBook As String
        ' Each counter drives a single loop: ii for the 公費分単位数 rows, iii for the 単位数単価 rows, iiii
        ' for the 保険請求額 rows, i for row 53/117, and iiiii for clearing row 116.
        Dim i As Integer, ii As Integer, iii As Integer, iiii As Integer, iiiii As Integer

        ' Built from the same folder, name and month as strBook, so the save overwrites the
        ' workbook that was opened.
        Dim sTargetFileName As String
        ' Excel is started before Try so that the Finally block always has an Application to quit,
        ' even when Open or the query throws.
        oExcel = New Microsoft.Office.Interop.Excel.Application
        Try
        oBooks = oExcel.Workbooks

        ' The workbook name is built from the client name and month fields. A file with exactly this
        ' name must already exist in Documents, or Open fails.
        strBook = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly = False, so the workbook opens writable and the later
        ' SaveAs can replace the file in place.
        oBook = oBooks.Open(strBook, , False)
        oSheets = oBook.Worksheets
        ' The sheet is taken by position, not by name, so the form must stay the first worksheet
        ' in the book.
        oSheet = oSheets.Item(1)

        oExcel.Visible = False

        ' 非表示
        oExcel.Visible = False

        '接続文字列

        Dim adapter As OleDb.OleDbDataAdapter
        ' Despite its name this is a single DataTable, not a DataSet.
        Dim ds As DataTable
        'データセットテーブル 複数の場合終了

        ' ''「Provider=Microsoft.Ace.OleDb.12.0」の部分は、1レコード表示　複数レコードの場合は　「Provider=Microsoft.Jet.OLEDB.4.0」
        Dim cnStr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"

        ' The connection is opened before Fill, and Fill leaves an already-open connection open,
        ' so cn.Close further down is what ends it.
        Dim cn As New OleDb.OleDbConnection(cnStr)
        cn.Open()

        '複数の（サービス区分[給付種類]選択時の場合)　adapterのパラメーターの場合入り込まない

        adapter = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", cn)
        adapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text box into a number. Text that does not start with digits becomes 0,
        ' which then matches only a record whose 整理番号 is 0.
        adapter.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ds = New DataTable()    '複数レコード
        adapter.Fill(ds)

        ' Every read below uses ds(0), so only the first matching record is written to the sheet.
        With oSheet ' Sheet1

            ' Runs twice to write 公費分単位数1 to 4 on row 50 and again on row 114. Both passes write
            ' the same values.
            For ii = 1 To 2

                If (IsDBNull(ds(0).Item("公費分単位数11").ToString())) = False Then
                    ' Digits are right-aligned across six cells by length. Each cell picks the
                    ' digit whose position depends on Len, and it is blank when the number is too
                    ' short to reach it. For "12345", column 25 is blank, 29 to 41 get 1, 2, 3, 4,
                    ' and 45 gets 5. A value longer than six characters matches no length branch,
                    ' so only the ones cell is filled.
                    .Cells(行数 - 0 + 64 * (ii - 1), 25).Value = IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 6, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数11").ToString(), 1), "")
                    .Cells(行数 - 0 + 64 * (ii - 1), 29).Value = IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 6, Mid(ds(0).Item("公費分単位数11").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 5, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数11").ToString(), 1), ""))
                    ' IIf evaluates every branch before choosing one, so Mid and Left run on
                    ' strings of any length. Mid with a start past the end returns "", so the
                    ' unused branches are harmless.
                    .Cells(行数 - 0 + 64 * (ii - 1), 33).Value = IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 6, Mid(ds(0).Item("公費分単位数11").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 5, Mid(ds(0).Item("公費分単位数11").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 4, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数11").ToString(), 1), "")))
                    .Cells(行数 - 0 + 64 * (ii - 1), 37).Value = IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 6, Mid(ds(0).Item("公費分単位数11").ToString(), 4, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 5, Mid(ds(0).Item("公費分単位数11").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 4, Mid(ds(0).Item("公費分単位数11").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 3, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数11").ToString(), 1), ""))))
                    .Cells(行数 - 0 + 64 * (ii - 1), 41).Value = IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 6, Mid(ds(0).Item("公費分単位数11").ToString(), 5, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 5, Mid(ds(0).Item("公費分単位数11").ToString(), 4, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 4, Mid(ds(0).Item("公費分単位数11").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 3, Mid(ds(0).Item("公費分単位数11").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数11").ToString()) = 2, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数11").ToString(), 1), "")))))
                    ' The ones cell compares the text with 0 numerically, so a zero amount leaves
                    ' the whole group blank rather than showing a lone 0. Any other value always
                    ' puts its last character here.
                    .Cells(行数 - 0 + 64 * (ii - 1), 45).Value = IIf(ds(0).Item("公費分単位数11").ToString() = 0, "", Microsoft.VisualBasic.Right(ds(0).Item("公費分単位数11").ToString(), 1))
                End If

                If (IsDBNull(ds(0).Item("公費分単位数12").ToString())) = False Then
                    ' Same six-cell right-aligned layout for source 2, shifted to columns 49 to
                    ' 69.
                    .Cells(行数 - 0 + 64 * (ii - 1), 49).Value = IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 6, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数12").ToString(), 1), "")
                    .Cells(行数 - 0 + 64 * (ii - 1), 53).Value = IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 6, Mid(ds(0).Item("公費分単位数12").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 5, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数12").ToString(), 1), ""))
                    .Cells(行数 - 0 + 64 * (ii - 1), 57).Value = IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 6, Mid(ds(0).Item("公費分単位数12").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 5, Mid(ds(0).Item("公費分単位数12").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 4, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数12").ToString(), 1), "")))
                    .Cells(行数 - 0 + 64 * (ii - 1), 61).Value = IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 6, Mid(ds(0).Item("公費分単位数12").ToString(), 4, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 5, Mid(ds(0).Item("公費分単位数12").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 4, Mid(ds(0).Item("公費分単位数12").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 3, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数12").ToString(), 1), ""))))
                    .Cells(行数 - 0 + 64 * (ii - 1), 65).Value = IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 6, Mid(ds(0).Item("公費分単位数12").ToString(), 5, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 5, Mid(ds(0).Item("公費分単位数12").ToString(), 4, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 4, Mid(ds(0).Item("公費分単位数12").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 3, Mid(ds(0).Item("公費分単位数12").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数12").ToString()) = 2, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数12").ToString(), 1), "")))))
                    .Cells(行数 - 0 + 64 * (ii - 1), 69).Value = IIf(ds(0).Item("公費分単位数12").ToString() = 0, "", Microsoft.VisualBasic.Right(ds(0).Item("公費分単位数12").ToString(), 1))
                End If

                If (IsDBNull(ds(0).Item("公費分単位数13").ToString())) = False Then
                    ' Source 3 uses columns 73 to 93, in the same pattern.
                    .Cells(行数 - 0 + 64 * (ii - 1), 73).Value = IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 6, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数13").ToString(), 1), "")
                    .Cells(行数 - 0 + 64 * (ii - 1), 77).Value = IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 6, Mid(ds(0).Item("公費分単位数13").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 5, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数13").ToString(), 1), ""))
                    .Cells(行数 - 0 + 64 * (ii - 1), 81).Value = IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 6, Mid(ds(0).Item("公費分単位数13").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 5, Mid(ds(0).Item("公費分単位数13").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 4, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数13").ToString(), 1), "")))
                    .Cells(行数 - 0 + 64 * (ii - 1), 85).Value = IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 6, Mid(ds(0).Item("公費分単位数13").ToString(), 4, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 5, Mid(ds(0).Item("公費分単位数13").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 4, Mid(ds(0).Item("公費分単位数13").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 3, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数13").ToString(), 1), ""))))
                    .Cells(行数 - 0 + 64 * (ii - 1), 89).Value = IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 6, Mid(ds(0).Item("公費分単位数13").ToString(), 5, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 5, Mid(ds(0).Item("公費分単位数13").ToString(), 4, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 4, Mid(ds(0).Item("公費分単位数13").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 3, Mid(ds(0).Item("公費分単位数13").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数13").ToString()) = 2, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数13").ToString(), 1), "")))))
                    .Cells(行数 - 0 + 64 * (ii - 1), 93).Value = IIf(ds(0).Item("公費分単位数13").ToString() = 0, "", Microsoft.VisualBasic.Right(ds(0).Item("公費分単位数13").ToString(), 1))
                End If

                If (IsDBNull(ds(0).Item("公費分単位数14").ToString())) = False Then
                    ' Source 4 uses columns 97 to 117, in the same pattern.
                    .Cells(行数 - 0 + 64 * (ii - 1), 97).Value = IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 6, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数14").ToString(), 1), "")
                    .Cells(行数 - 0 + 64 * (ii - 1), 101).Value = IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 6, Mid(ds(0).Item("公費分単位数14").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 5, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数14").ToString(), 1), ""))
                    .Cells(行数 - 0 + 64 * (ii - 1), 105).Value = IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 6, Mid(ds(0).Item("公費分単位数14").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 5, Mid(ds(0).Item("公費分単位数14").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 4, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数14").ToString(), 1), "")))
                    .Cells(行数 - 0 + 64 * (ii - 1), 109).Value = IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 6, Mid(ds(0).Item("公費分単位数14").ToString(), 4, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 5, Mid(ds(0).Item("公費分単位数14").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 4, Mid(ds(0).Item("公費分単位数14").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 3, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数14").ToString(), 1), ""))))
                    .Cells(行数 - 0 + 64 * (ii - 1), 113).Value = IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 6, Mid(ds(0).Item("公費分単位数14").ToString(), 5, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 5, Mid(ds(0).Item("公費分単位数14").ToString(), 4, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 4, Mid(ds(0).Item("公費分単位数14").ToString(), 3, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 3, Mid(ds(0).Item("公費分単位数14").ToString(), 2, 1), IIf(Len(ds(0).Item("公費分単位数14").ToString()) = 2, Microsoft.VisualBasic.Left(ds(0).Item("公費分単位数14").ToString(), 1), "")))))
                    .Cells(行数 - 0 + 64 * (ii - 1), 117).Value = IIf(ds(0).Item("公費分単位数14").ToString() = 0, "", Microsoft.VisualBasic.Right(ds(0).Item("公費分単位数14").ToString(), 1))

                End If

            Next

            ' Writes 単位数単価 on rows 51 and 115 as four cells per source. The third character of the
            ' text is skipped, so a value written like 10.84 fills 1, 0, 8, 4.
            For iii = 1 To 2

                ' Source 1 has no zero check and no null check. Its first two cells always take
                ' characters 1 and 2 of the text.
                .Cells(行数 + 1 - 0 + 64 * (iii - 1), 25) = Microsoft.VisualBasic.Left(ds(0).Item("単位数単価1").ToString(), 1)
                .Cells(行数 + 1 - 0 + 64 * (iii - 1), 29) = Mid(ds(0).Item("単位数単価1").ToString(), 2, 1)
                ' Third cell: a length of 5 takes character 4, a length of 4 takes the last
                ' character, and a length of 2 gives 0. Any other length falls back to character
                ' 4. For "10.8" this yields 8, and for "10" it yields 0.
                .Cells(行数 + 1 - 0 + 64 * (iii - 1), 33).Value = IIf(Len(ds(0).Item("単位数単価1").ToString()) = 5, Mid(ds(0).Item("単位数単価1").ToString(), 4, 1), IIf(Len(ds(0).Item("単位数単価1").ToString()) = 4, Microsoft.VisualBasic.Right(ds(0).Item("単位数単価1").ToString(), 1), IIf(Len(ds(0).Item("単位数単価1").ToString()) = 2, 0, Mid(ds(0).Item("単位数単価1").ToString(), 4, 1))))
                ' The fourth cell is 0 unless the text is at least five characters long. So "10.8"
                ' ends as 1, 0, 8, 0 and "10" as 1, 0, 0, 0.
                .Cells(行数 + 1 - 0 + 64 * (iii - 1), 37).Value = IIf(Len(ds(0).Item("単位数単価1").ToString()) <= 4, 0, Microsoft.VisualBasic.Right(ds(0).Item("単位数単価1").ToString(), 1))

                If (IsDBNull(ds(0).Item("単位数単価2").ToString())) = False Then
                    ' For sources 2 to 4 a zero price blanks the first and last cells. With text
                    ' "0", Mid at positions 2 and 4 also returns "", so the whole group stays
                    ' empty.
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 49).Value = IIf(ds(0).Item("単位数単価2").ToString() = 0, "", Microsoft.VisualBasic.Left(ds(0).Item("単位数単価2").ToString(), 1))
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 53) = Mid(ds(0).Item("単位数単価2").ToString(), 2, 1)
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 57).Value = IIf(Len(ds(0).Item("単位数単価2").ToString()) = 5, Mid(ds(0).Item("単位数単価2").ToString(), 4, 1), IIf(Len(ds(0).Item("単位数単価2").ToString()) = 4, Microsoft.VisualBasic.Right(ds(0).Item("単位数単価2").ToString(), 1), IIf(Len(ds(0).Item("単位数単価2").ToString()) = 2, 0, Mid(ds(0).Item("単位数単価2").ToString(), 4, 1))))
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 61).Value = IIf(ds(0).Item("単位数単価2").ToString() = 0, "", IIf(Len(ds(0).Item("単位数単価2").ToString()) <= 4, 0, Microsoft.VisualBasic.Right(ds(0).Item("単位数単価2").ToString(), 1)))

                End If

                If (IsDBNull(ds(0).Item("単位数単価3").ToString())) = False Then
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 73).Value = IIf(ds(0).Item("単位数単価3").ToString() = 0, "", Microsoft.VisualBasic.Left(ds(0).Item("単位数単価3").ToString(), 1))
                    ' Source 3's price cells are written at columns 73, 76, 79 and 83.
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 76) = Mid(ds(0).Item("単位数単価3").ToString(), 2, 1)
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 79).Value = IIf(Len(ds(0).Item("単位数単価3").ToString()) = 5, Mid(ds(0).Item("単位数単価3").ToString(), 4, 1), IIf(Len(ds(0).Item("単位数単価3").ToString()) = 4, Microsoft.VisualBasic.Right(ds(0).Item("単位数単価3").ToString(), 1), IIf(Len(ds(0).Item("単位数単価3").ToString()) = 2, 0, Mid(ds(0).Item("単位数単価3").ToString(), 4, 1))))
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 83).Value = IIf(ds(0).Item("単位数単価3").ToString() = 0, "", IIf(Len(ds(0).Item("単位数単価3").ToString()) <= 4, 0, Microsoft.VisualBasic.Right(ds(0).Item("単位数単価3").ToString(), 1)))
                End If

                If (IsDBNull(ds(0).Item("単位数単価4").ToString())) = False Then
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 97).Value = IIf(ds(0).Item("単位数単価4").ToString() = 0, "", Microsoft.VisualBasic.Left(ds(0).Item("単位数単価4").ToString(), 1))
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 101) = Mid(ds(0).Item("単位数単価4").ToString(), 2, 1)
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 105).Value = IIf(Len(ds(0).Item("単位数単価4").ToString()) = 5, Mid(ds(0).Item("単位数単価4").ToString(), 4, 1), IIf(Len(ds(0).Item("単位数単価4").ToString()) = 4, Microsoft.VisualBasic.Right(ds(0).Item("単位数単価4").ToString(), 1), IIf(Len(ds(0).Item("単位数単価4").ToString()) = 2, 0, Mid(ds(0).Item("単位数単価4").ToString(), 4, 1))))
                    .Cells(行数 + 1 - 0 + 64 * (iii - 1), 109).Value = IIf(ds(0).Item("単位数単価4").ToString() = 0, "", IIf(Len(ds(0).Item("単位数単価4").ToString()) <= 4, 0, Microsoft.VisualBasic.Right(ds(0).Item("単位数単価4").ToString(), 1)))

                End If

            Next

            ' Writes the 保険請求額 figures only on the first pass, on row 52. The second pass clears
            ' row 116 instead of copying the figures.
            For iiii = 1 To 2

                If iiii = 1 Then
                    ' A DBNull field turns into an empty string through ToString, so a null amount
                    ' leaves its group untouched.
                    If (ds(0).Item("保険請求額1").ToString()) <> "" Then
                        ' Same right-aligned six-cell digit layout as the 公費分単位数 rows. For "4820",
                        ' columns 25 and 29 are blank and 33 to 45 get 4, 8, 2, 0.
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 25) = IIf(Len(ds(0).Item("保険請求額1").ToString()) = 6, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額1").ToString(), 1), "")
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 29) = IIf(Len(ds(0).Item("保険請求額1").ToString()) = 6, Mid(ds(0).Item("保険請求額1").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 5, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額1").ToString(), 1), ""))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 33) = IIf(Len(ds(0).Item("保険請求額1").ToString()) = 6, Mid(ds(0).Item("保険請求額1").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 5, Mid(ds(0).Item("保険請求額1").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 4, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額1").ToString(), 1), "")))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 37) = IIf(Len(ds(0).Item("保険請求額1").ToString()) = 6, Mid(ds(0).Item("保険請求額1").ToString(), 4, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 5, Mid(ds(0).Item("保険請求額1").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 4, Mid(ds(0).Item("保険請求額1").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 3, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額1").ToString(), 1), ""))))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 41) = IIf(Len(ds(0).Item("保険請求額1").ToString()) = 6, Mid(ds(0).Item("保険請求額1").ToString(), 5, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 5, Mid(ds(0).Item("保険請求額1").ToString(), 4, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 4, Mid(ds(0).Item("保険請求額1").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 3, Mid(ds(0).Item("保険請求額1").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額1").ToString()) = 2, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額1").ToString(), 1), "")))))
                        ' For sources 1 to 3 the ones cell is always written, so a zero amount
                        ' shows as a single 0.
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 45) = Microsoft.VisualBasic.Right(ds(0).Item("保険請求額1").ToString(), 1)
                    End If

                    If (ds(0).Item("保険請求額2").ToString()) <> "" Then
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 49) = IIf(Len(ds(0).Item("保険請求額2").ToString()) = 6, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額2").ToString(), 1), "")
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 53) = IIf(Len(ds(0).Item("保険請求額2").ToString()) = 6, Mid(ds(0).Item("保険請求額2").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 5, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額2").ToString(), 1), ""))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 57) = IIf(Len(ds(0).Item("保険請求額2").ToString()) = 6, Mid(ds(0).Item("保険請求額2").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 5, Mid(ds(0).Item("保険請求額2").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 4, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額2").ToString(), 1), "")))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 61) = IIf(Len(ds(0).Item("保険請求額2").ToString()) = 6, Mid(ds(0).Item("保険請求額2").ToString(), 4, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 5, Mid(ds(0).Item("保険請求額2").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 4, Mid(ds(0).Item("保険請求額2").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 3, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額2").ToString(), 1), ""))))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 65) = IIf(Len(ds(0).Item("保険請求額2").ToString()) = 6, Mid(ds(0).Item("保険請求額2").ToString(), 5, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 5, Mid(ds(0).Item("保険請求額2").ToString(), 4, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 4, Mid(ds(0).Item("保険請求額2").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 3, Mid(ds(0).Item("保険請求額2").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額2").ToString()) = 2, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額2").ToString(), 1), "")))))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 69) = Microsoft.VisualBasic.Right(ds(0).Item("保険請求額2").ToString(), 1)
                    End If

                    If (ds(0).Item("保険請求額3").ToString()) <> "" Then
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 73) = IIf(Len(ds(0).Item("保険請求額3").ToString()) = 6, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額3").ToString(), 1), "")
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 77) = IIf(Len(ds(0).Item("保険請求額3").ToString()) = 6, Mid(ds(0).Item("保険請求額3").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 5, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額3").ToString(), 1), ""))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 81) = IIf(Len(ds(0).Item("保険請求額3").ToString()) = 6, Mid(ds(0).Item("保険請求額3").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 5, Mid(ds(0).Item("保険請求額3").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 4, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額3").ToString(), 1), "")))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 85) = IIf(Len(ds(0).Item("保険請求額3").ToString()) = 6, Mid(ds(0).Item("保険請求額3").ToString(), 4, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 5, Mid(ds(0).Item("保険請求額3").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 4, Mid(ds(0).Item("保険請求額3").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 3, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額3").ToString(), 1), ""))))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 89) = IIf(Len(ds(0).Item("保険請求額3").ToString()) = 6, Mid(ds(0).Item("保険請求額3").ToString(), 5, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 5, Mid(ds(0).Item("保険請求額3").ToString(), 4, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 4, Mid(ds(0).Item("保険請求額3").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 3, Mid(ds(0).Item("保険請求額3").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額3").ToString()) = 2, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額3").ToString(), 1), "")))))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 93) = Microsoft.VisualBasic.Right(ds(0).Item("保険請求額3").ToString(), 1)
                    End If

                    If (ds(0).Item("保険請求額4").ToString()) <> "" Then
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 97) = IIf(Len(ds(0).Item("保険請求額4").ToString()) = 6, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額4").ToString(), 1), "")
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 101) = IIf(Len(ds(0).Item("保険請求額4").ToString()) = 6, Mid(ds(0).Item("保険請求額4").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 5, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額4").ToString(), 1), ""))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 105) = IIf(Len(ds(0).Item("保険請求額4").ToString()) = 6, Mid(ds(0).Item("保険請求額4").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 5, Mid(ds(0).Item("保険請求額4").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 4, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額4").ToString(), 1), "")))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 109) = IIf(Len(ds(0).Item("保険請求額4").ToString()) = 6, Mid(ds(0).Item("保険請求額4").ToString(), 4, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 5, Mid(ds(0).Item("保険請求額4").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 4, Mid(ds(0).Item("保険請求額4").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 3, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額4").ToString(), 1), ""))))
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 113) = IIf(Len(ds(0).Item("保険請求額4").ToString()) = 6, Mid(ds(0).Item("保険請求額4").ToString(), 5, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 5, Mid(ds(0).Item("保険請求額4").ToString(), 4, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 4, Mid(ds(0).Item("保険請求額4").ToString(), 3, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 3, Mid(ds(0).Item("保険請求額4").ToString(), 2, 1), IIf(Len(ds(0).Item("保険請求額4").ToString()) = 2, Microsoft.VisualBasic.Left(ds(0).Item("保険請求額4").ToString(), 1), "")))))
                        ' Source 4 differs from the other three: a zero amount leaves its ones
                        ' cell blank, so nothing in the group is shown.
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 117) = IIf(ds(0).Item("保険請求額4").ToString() <> 0, Microsoft.VisualBasic.Right(ds(0).Item("保険請求額4").ToString(), 1), "")
                    End If
                End If
                ' Clears the second copy's 保険請求額 row, so anything in the template there is
                ' emptied.
                If iiii = 2 Then
                    For iiiii = 1 To 24
                        ' 24 cells, four columns apart, starting at 25. The last is 25 + 4*23 =
                        ' 117, which covers all six cells of all four sources.
                        .Cells(行数 + 2 - 0 + 64 * (iiii - 1), 25 + 4 * (iiiii - 1)) = ""
                    Next
                End If
            Next

            ' In the first copy, row 53 gets a 0 in each used source's ones cell. In the second copy,
            ' row 117 is emptied.
            For i = 1 To 2


                ' On row 53, each source whose field is present gets a 0 in its ones cell (45, 69,
                ' 93 or 117). No other digits are written on that row.
                If i = 1 Then

                    If (IsDBNull(ds(0).Item("サービス種類1").ToString())) = False Then

                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 45) = 0

                    End If

                    ' Sources 2 to 4 test the raw field, so a DBNull サービス種類 leaves that group's
                    ' ones cell untouched.
                    If (IsDBNull(ds(0).Item("サービス種類2"))) = False Then

                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 69) = 0

                    End If

                    If (IsDBNull(ds(0).Item("サービス種類3"))) = False Then

                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 93) = 0

                    End If

                    If (IsDBNull(ds(0).Item("サービス種類4"))) = False Then

                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 117) = 0

                    End If

                End If


                If i = 2 Then

                    ' On row 117 each source's six cells are set to "". Nothing from 利用者負担額 is
                    ' written into the sheet.
                    If (IsDBNull(ds(0).Item("利用者負担額1").ToString())) = False Then
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 25) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 29) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 33) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 37) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 41) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 45) = ""
                    End If

                    If (IsDBNull(ds(0).Item("利用者負担額2").ToString())) = False Then
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 49) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 53) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 57) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 61) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 65) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 69) = ""
                    End If

                    If (IsDBNull(ds(0).Item("利用者負担額3").ToString())) = False Then
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 73) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 77) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 81) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 85) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 89) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 93) = ""
                    End If

                    If (IsDBNull(ds(0).Item("利用者負担額4").ToString())) = False Then
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 97) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 101) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 105) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 109) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 113) = ""
                        .Cells(行数 + 3 - 0 + 64 * (i - 1), 117) = ""
                    End If

                End If

            Next

        End With


        ''''表示
        oExcel.DisplayAlerts = False

        ' Application.Version is text such as "16.0", and it is compared numerically with 12.
        ' Below 12 nothing is saved, and the Quit in Finally closes the book with alerts off, so
        ' the changes are discarded without a prompt.
        If oExcel.Version >= 12 Then

            ' SpecialFolder.Personal and SpecialFolder.MyDocuments are the same folder, so this
            ' path equals strBook. DisplayAlerts was turned off just above, so replacing the
            ' existing file raises no overwrite prompt.
            sTargetFileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the book opened earlier, as it is the only one opened in this
            ' fresh, hidden instance.
            oExcel.ActiveWorkbook.SaveAs(sTargetFileName)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' The workbook has just been saved, so passing True here saves nothing new. It only
            ' closes the book before Quit runs.
            oExcel.ActiveWorkbook.Close(True)
        End If

        oExcel.DisplayAlerts = True
        ' The OleDb connection is closed here, after the sheet has been written and saved.
        cn.Close()
        Finally
            ' Alerts are turned off again before Quit, so an unsaved or still-open book cannot
            ' block the shutdown with a dialog.
            oExcel.DisplayAlerts = False
            oExcel.Quit()
            ' The Application object is handed to MRComObject once Excel has been told to quit, on
            ' both the success and the error path.
            MRComObject(oExcel)
        End Try

    End Sub

End Module
