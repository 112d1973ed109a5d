' Builds a two-copy certificate on the first worksheet of an existing Excel workbook from three
' sources: the values of cbo実施年月 and txt整理番号 on 提供サービス_実績フォロー, the first row that query returns
' from the Access table 様式第三, and the rows of that form's DataGridView2. Each value read from the
' table or the grid is written twice, once in the top copy and once 62 rows lower, by loops that
' add (n - 1) * 62 to the row. Amounts are split into single-digit cells and right-aligned by
' testing the text length, so a field's box count caps how many digits it can show. The form and
' its grid must be filled before the call, the query must return a row, and the workbook must
' already exist under the name it is later saved as. After saving, the sheet, sheets, workbook and
' workbooks objects are handed to MRComObject in that order, and then Excel is quit.
Partial Module 帳票サービス提供証明書4複数公費2作成

    ''' <summary>
    ''' Fills the first sheet of the client's template with the month's totals from 様式第三 and the
    ''' detail rows of DataGridView2, then saves it to Documents. It reads 氏名, cbo実施年月 and txt整理番号
    ''' from 提供サービス_実績フォロー, so that form must hold the current client.
    ''' </summary>
    Public Sub 様式第三の二4()

        ' Runs the two-parameter SELECT against 様式第三. The rows it fills into dtbPasori are read
        ' only through index 0 in every totals section below.
        Dim adpPasori As OleDb.OleDbDataAdapter
        ' Receives the query result. Each totals block reads its column by name from Rows(0), so
        ' renaming a column in 様式第三 breaks the matching block at run time, not at compile time.
        Dim dtbPasori As DataTable
        ' Connection used by adpPasori. It is opened before Fill, and Fill works with the
        ' connection already open.
        Dim cn As OleDb.OleDbConnection
        ' Each call starts its own Excel instance through COM. It is hidden below and quit at the
        ' end, after the objects taken from it have been passed to MRComObject.
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application ' 新しいエクセルアプリケーション作成
        ' The Workbooks collection is kept in its own variable so that it can be passed to
        ' MRComObject at the end, along with the sheet, sheets and workbook.
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks = xlApp.Workbooks

        ' The template is opened from Documents under the client's name and month, so that
        ' file must exist before this runs. The saved copy later uses the same name in the
        ' Documents folder.
        Dim fileName As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly, set to False so the workbook opens for editing.
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlBooks.Open(fileName, , False)
        ' Worksheets collection of the opened workbook. It is filled in after the Open call and
        ' later handed to MRComObject.
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        ' The only sheet written to. Every .Cells call inside the With block below targets it.
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet


        ' Copy index in the totals loops, running 1 to 2. The term (I - 1) * 62 gives a row offset
        ' of 0 for the top copy and 62 for the second, so row 45 becomes row 107.
        Dim I As Integer                'レコード位置
        ' Zero-based grid row index. Grid row J lands on sheet row 26 + J in the top copy.
        Dim J As Integer                'DAtaGridViewの行数　明細
        ' Copy index for the detail rows, 1 or 2, in the same role as I. (M - 1) * 62 turns row 26
        ' into row 88 for the second copy.
        Dim M As Integer                'DAtaGridViewの行数　明細２

        '↓エクセルブックとワークシートのオブジェクト変数宣言しインスタンス作成をする
        xlSheets = xlBook.Worksheets
        ' Excel collections count from 1, so Item(1) is the first worksheet by tab position,
        ' whatever its name. Moving another sheet in front of it in the template changes which
        ' sheet receives the data.
        xlSheet = xlSheets.Item(1)


        ' Excel stays hidden for the whole run, so the cells are filled without its window
        ' showing.
        xlApp.Visible = False

        ' Repeats the setting above, so the application stays hidden through SaveAs and Quit.
        xlApp.Visible = False

        ' The Jet 4.0 provider exists only for 32-bit processes, so the program has to run as
        ' 32-bit.
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection must be open for the query below. Its Data Source is a fixed absolute
        ' path, so the .mdb file has to sit at exactly that location on the machine running this.
        cn.Open()

        ' アダプタの作成
        adpPasori = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三" _
        & " WHERE 実施年月=?" _
        & " AND 整理番号 =?", cn)
        ' OLE DB binds "?" markers by position, not by name, so these two calls must stay in the
        ' same order as the markers in the WHERE clause.
        adpPasori.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number of the text and gives 0 when there is none, so a blank
        ' reference number queries 整理番号 = 0.
        adpPasori.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ' データテーブルの作成
        dtbPasori = New DataTable

        'データセット
        adpPasori.Fill(dtbPasori)

        ' Inside this block, .Cells(row, column) uses 1-based sheet coordinates on xlSheet. The
        ' top copy is written between rows 26 and 62, and every row number below has a twin 62
        ' rows lower.
        With xlSheet

            '60行目設定
            For I = 1 To 2
                ' Only the first returned row is used. At least one row must match the month and
                ' reference number, because Rows(0) is read with no count check.
                If IsDBNull(dtbPasori.Rows(0)("利用者負担額1")) = False Then
                    ' Digits are right-aligned into five boxes three columns apart (130 to 142),
                    ' with the units digit always in 142. For "1234": 130 is blank, 133 "1", 136
                    ' "2", 139 "3", 142 "4". A value of 0 leaves all five boxes blank, and a value
                    ' wider than five digits shows only its units digit. IIf evaluates every
                    ' branch, which does no harm here because Left and Mid return empty text past
                    ' the end of a string.
                    .Cells(45 + (I - 1) * 62, 130) = IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 5, Left(dtbPasori.Rows(0)("利用者負担額1").ToString, 1), "")
                    ' Thousands box of a five-box field. A five-digit value gives its second
                    ' character and a four-digit value its first, so "56789" puts "6" in column
                    ' 133 and "4321" puts "4" there.
                    .Cells(45 + (I - 1) * 62, 133) = IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 4, Left(dtbPasori.Rows(0)("利用者負担額1").ToString, 1), ""))
                    ' Hundreds box. It takes character 3, 2 or 1 for lengths 5, 4 or 3. For "305",
                    ' column 136 gets "3", 139 gets "0" and 142 gets "5", while 130 and 133 stay
                    ' blank.
                    .Cells(45 + (I - 1) * 62, 136) = IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 3, Left(dtbPasori.Rows(0)("利用者負担額1").ToString, 1), "")))
                    ' Tens box, reached from the leftmost position by lengths 5, 4, 3 or 2. A
                    ' one-digit value such as "8" blanks 130 to 139 and writes only the units box.
                    .Cells(45 + (I - 1) * 62, 139) = IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 3, Mid(dtbPasori.Rows(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額1").ToString) = 2, Left(dtbPasori.Rows(0)("利用者負担額1").ToString, 1), ""))))
                    ' The units box compares the text with 0, which needs the text to be numeric.
                    ' A zero value prints nothing at all.
                    .Cells(45 + (I - 1) * 62, 142) = IIf(dtbPasori.Rows(0)("利用者負担額1").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("利用者負担額1").ToString, 1))
                End If

                ' 利用者負担額2 uses the same five boxes one row lower, on row 46, or row 108 in the
                ' second copy. A null column skips all five writes, so those boxes keep what the
                ' opened file holds.
                If IsDBNull(dtbPasori.Rows(0)("利用者負担額2")) = False Then
                    ' For a five-digit value such as "12000", the ten-thousands box gets "1", and
                    ' the boxes after it get "2", "0", "0" and "0".
                    .Cells(46 + (I - 1) * 62, 130) = IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 5, Left(dtbPasori.Rows(0)("利用者負担額2").ToString, 1), "")
                    .Cells(46 + (I - 1) * 62, 133) = IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 4, Left(dtbPasori.Rows(0)("利用者負担額2").ToString, 1), ""))
                    .Cells(46 + (I - 1) * 62, 136) = IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 3, Left(dtbPasori.Rows(0)("利用者負担額2").ToString, 1), "")))
                    .Cells(46 + (I - 1) * 62, 139) = IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 3, Mid(dtbPasori.Rows(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額2").ToString) = 2, Left(dtbPasori.Rows(0)("利用者負担額2").ToString, 1), ""))))
                    ' The zero test here compares the whole value, not the digit, so "10" still
                    ' prints its trailing "0" in column 142.
                    .Cells(46 + (I - 1) * 62, 142) = IIf(dtbPasori.Rows(0)("利用者負担額2").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("利用者負担額2").ToString, 1))
                End If

                ' 利用者負担額3 goes to row 47, or row 109 in the second copy, with the same digit rules
                ' as rows 45 and 46.
                If IsDBNull(dtbPasori.Rows(0)("利用者負担額3")) = False Then
                    .Cells(47 + (I - 1) * 62, 130) = IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 5, Left(dtbPasori.Rows(0)("利用者負担額3").ToString, 1), "")
                    .Cells(47 + (I - 1) * 62, 133) = IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 4, Left(dtbPasori.Rows(0)("利用者負担額3").ToString, 1), ""))
                    .Cells(47 + (I - 1) * 62, 136) = IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 3, Left(dtbPasori.Rows(0)("利用者負担額3").ToString, 1), "")))
                    .Cells(47 + (I - 1) * 62, 139) = IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額3").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 3, Mid(dtbPasori.Rows(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額3").ToString) = 2, Left(dtbPasori.Rows(0)("利用者負担額3").ToString, 1), ""))))
                    ' As in the rows above, only an exact 0 leaves the units box blank. A null
                    ' value never reaches this line.
                    .Cells(47 + (I - 1) * 62, 142) = IIf(dtbPasori.Rows(0)("利用者負担額3").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("利用者負担額3").ToString, 1))
                End If


                ' 利用者負担額4 fills the last of the four five-box rows, row 48, or row 110 in the
                ' second copy.
                If IsDBNull(dtbPasori.Rows(0)("利用者負担額4")) = False Then
                    .Cells(48 + (I - 1) * 62, 130) = IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 5, Left(dtbPasori.Rows(0)("利用者負担額4").ToString, 1), "")
                    .Cells(48 + (I - 1) * 62, 133) = IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 4, Left(dtbPasori.Rows(0)("利用者負担額4").ToString, 1), ""))
                    .Cells(48 + (I - 1) * 62, 136) = IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 3, Left(dtbPasori.Rows(0)("利用者負担額4").ToString, 1), "")))
                    .Cells(48 + (I - 1) * 62, 139) = IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額4").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 3, Mid(dtbPasori.Rows(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額4").ToString) = 2, Left(dtbPasori.Rows(0)("利用者負担額4").ToString, 1), ""))))
                    ' A value of "250" leaves 130 and 133 blank and writes "2", "5" and "0" in
                    ' columns 136, 139 and 142.
                    .Cells(48 + (I - 1) * 62, 142) = IIf(dtbPasori.Rows(0)("利用者負担額4").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("利用者負担額4").ToString, 1))
                End If
            Next

            '61行目設定
            For I = 1 To 2
                ' 費用額合計 goes to row 49, or row 111, in six boxes, so it can show up to 999999. A
                ' seven-digit total fails every length test and shows only its last digit in
                ' column 88.
                If IsDBNull(dtbPasori.Rows(0)("費用額合計")) = False Then
                    ' Six-box field in columns 73 to 88. A six-digit total such as "123456" fills
                    ' every box, while "98765" leaves 73 blank.
                    .Cells(49 + (I - 1) * 62, 73) = IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 6, Left(dtbPasori.Rows(0)("費用額合計").ToString, 1), "")
                    ' Second box from the left. A six-digit total gives its second character and a
                    ' five-digit total its first, so "98765" puts "9" in column 76.
                    .Cells(49 + (I - 1) * 62, 76) = IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 6, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 5, Left(dtbPasori.Rows(0)("費用額合計").ToString, 1), ""))
                    .Cells(49 + (I - 1) * 62, 79) = IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 6, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 5, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 4, Left(dtbPasori.Rows(0)("費用額合計").ToString, 1), "")))
                    ' Middle box. For "4500", column 79 gets "4" and column 82 gets "5", then 85
                    ' and 88 take the two zeros, and 73 and 76 stay blank.
                    .Cells(49 + (I - 1) * 62, 82) = IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 6, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 5, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 4, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 3, Left(dtbPasori.Rows(0)("費用額合計").ToString, 1), ""))))
                    .Cells(49 + (I - 1) * 62, 85) = IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 6, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 5, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 5, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 4, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 3, Mid(dtbPasori.Rows(0)("費用額合計").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("費用額合計").ToString) = 2, Left(dtbPasori.Rows(0)("費用額合計").ToString, 1), "")))))
                    ' The units box repeats the zero test of the five-box rows, so a total of 0
                    ' already blanks column 88 before the leading-zero check below runs.
                    .Cells(49 + (I - 1) * 62, 88) = IIf(dtbPasori.Rows(0)("費用額合計").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("費用額合計").ToString, 1))
                End If
                ' A total whose text starts with "0" blanks all six boxes, overriding what the
                ' block above wrote. For a plain number this happens only when the total is 0.
                If Left(dtbPasori.Rows(0)("費用額合計").ToString, 1) = "0" Then
                    ' This runs even when the column is null. A null gives empty text, Left of
                    ' empty text is empty, and so none of the six boxes is touched.
                    .Cells(49 + (I - 1) * 62, 73) = ""
                    .Cells(49 + (I - 1) * 62, 76) = ""
                    .Cells(49 + (I - 1) * 62, 79) = ""
                    .Cells(49 + (I - 1) * 62, 82) = ""
                    .Cells(49 + (I - 1) * 62, 85) = ""
                    .Cells(49 + (I - 1) * 62, 88) = ""
                End If
            Next


            '62行目設定1
            For I = 1 To 2
                ' 利用者負担額合計 is written in its own loop after 費用額合計, on row 49 or row 111. It has no
                ' separate leading-zero override.
                If IsDBNull(dtbPasori.Rows(0)("利用者負担額合計")) = False Then
                    ' Shares row 49 with 費用額合計 but uses the five-box columns 130 to 142, like the
                    ' four 利用者負担額 rows 45 to 48.
                    .Cells(49 + (I - 1) * 62, 130) = IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 5, Left(dtbPasori.Rows(0)("利用者負担額合計").ToString, 1), "")
                    ' For "3000", this writes "3" in 133 and the three zeros in 136, 139 and 142,
                    ' leaving 130 blank.
                    .Cells(49 + (I - 1) * 62, 133) = IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 4, Left(dtbPasori.Rows(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(49 + (I - 1) * 62, 136) = IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 3, Left(dtbPasori.Rows(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(49 + (I - 1) * 62, 139) = IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 5, Mid(dtbPasori.Rows(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 4, Mid(dtbPasori.Rows(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 3, Mid(dtbPasori.Rows(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("利用者負担額合計").ToString) = 2, Left(dtbPasori.Rows(0)("利用者負担額合計").ToString, 1), ""))))
                    ' A total of 0 blanks only the units box here. The other four are already
                    ' blank because "0" has length 1.
                    .Cells(49 + (I - 1) * 62, 142) = IIf(dtbPasori.Rows(0)("利用者負担額合計").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("利用者負担額合計").ToString, 1))
                End If
            Next


            '63行目設定1
            For I = 1 To 2
                ' 保険分請求額 goes to row 50, or row 112 in the second copy. Its leading-zero check
                ' comes after the IsDBNull block, so a null amount leaves all six boxes untouched.
                If IsDBNull(dtbPasori.Rows(0)("保険分請求額")) = False Then
                    ' Same six-box layout at row 50, columns 91 to 106, followed by the same
                    ' leading-zero check.
                    .Cells(50 + (I - 1) * 62, 91) = IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 6, Left(dtbPasori.Rows(0)("保険分請求額").ToString, 1), "")
                    ' For "120000", columns 91 to 106 get "1", "2", "0", "0", "0" and "0". The
                    ' units box keeps its "0" because the whole amount is not 0.
                    .Cells(50 + (I - 1) * 62, 94) = IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 6, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 5, Left(dtbPasori.Rows(0)("保険分請求額").ToString, 1), ""))
                    .Cells(50 + (I - 1) * 62, 97) = IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 6, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 5, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 4, Left(dtbPasori.Rows(0)("保険分請求額").ToString, 1), "")))
                    .Cells(50 + (I - 1) * 62, 100) = IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 6, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 5, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 4, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 3, Left(dtbPasori.Rows(0)("保険分請求額").ToString, 1), ""))))
                    .Cells(50 + (I - 1) * 62, 103) = IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 6, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 5, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 5, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 4, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 3, Mid(dtbPasori.Rows(0)("保険分請求額").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("保険分請求額").ToString) = 2, Left(dtbPasori.Rows(0)("保険分請求額").ToString, 1), "")))))
                    .Cells(50 + (I - 1) * 62, 106) = IIf(dtbPasori.Rows(0)("保険分請求額").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("保険分請求額").ToString, 1))
                End If
                ' A claim of 0 is already blank after the block above. This check clears all six
                ' boxes again, matching the handling of 費用額合計 on row 49.
                If Left(dtbPasori.Rows(0)("保険分請求額").ToString, 1) = "0" Then
                    .Cells(50 + (I - 1) * 62, 91) = ""
                    .Cells(50 + (I - 1) * 62, 94) = ""
                    .Cells(50 + (I - 1) * 62, 97) = ""
                    .Cells(50 + (I - 1) * 62, 100) = ""
                    .Cells(50 + (I - 1) * 62, 103) = ""
                    .Cells(50 + (I - 1) * 62, 106) = ""
                End If
            Next


            '65行目
            For I = 1 To 2
                ' The rate fields sit on row 53, or row 115 in the second copy, in columns 23, 27,
                ' 31 and 35, four columns apart.
                If IsDBNull(dtbPasori.Rows(0)("軽減率").ToString) = False Then
                    ' 軽減率 is held as a fraction and is multiplied by 100 before its digits are
                    ' taken, to one decimal place (tens, ones and tenths in columns 27, 31 and 35),
                    ' which relies on the text converting back to a number. Column 23 gets "1" only
                    ' when the rate equals 1. A rate of 0 leaves columns 27, 31 and 35 blank.
                    .Cells(53 + (I - 1) * 62, 23) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 1, "1", "")
                    ' Worked example: a rate of 0.05 becomes 5, formatted as "005.0", so column 27
                    ' gets "0", 31 gets "5" and 35 gets "0". A rate of 0.125 gives "012.5" and
                    ' writes "1", "2" and "5". The first character of the formatted text is never
                    ' written here, so only column 23 shows the hundreds place.
                    .Cells(53 + (I - 1) * 62, 27) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", Mid(Format(dtbPasori.Rows(0)("軽減率").ToString * 100, "000.0"), 2, 1))
                    ' Mid at position 3 is the ones digit, because the format always puts three
                    ' digits before the point for rates below 10.
                    .Cells(53 + (I - 1) * 62, 31) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", Mid(Format(dtbPasori.Rows(0)("軽減率").ToString * 100, "000.0"), 3, 1))
                    ' Right takes the tenths digit after the point. Format rounds to one decimal,
                    ' so 0.1234 becomes 12.34, formats as "012.3" and prints "3" here.
                    .Cells(53 + (I - 1) * 62, 35) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(Format(dtbPasori.Rows(0)("軽減率").ToString * 100, "000.0"), 1))
                End If
            Next


            '66行目設定1
            For I = 1 To 2
                ' The rate test wraps each digit test, so when the rate is not 0 the length rules
                ' work exactly as in the totals rows.
                If IsDBNull(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = False Then
                    ' Rows 54 and 116 use boxes four columns apart (47 to 67), not the
                    ' three-column spacing above. Every box here, in the two blocks below and in
                    ' 備考21 stays blank when 軽減率 is 0, whatever the amount.
                    .Cells(54 + (I - 1) * 62, 47) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Left(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), ""))
                    ' For "15000" with a non-zero rate, column 47 is blank and 51 to 67 get "1",
                    ' "5", "0", "0" and "0".
                    .Cells(54 + (I - 1) * 62, 51) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 5, Left(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), "")))
                    .Cells(54 + (I - 1) * 62, 55) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 4, Left(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), ""))))
                    .Cells(54 + (I - 1) * 62, 59) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 4, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 3, Left(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), "")))))
                    .Cells(54 + (I - 1) * 62, 63) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 5, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 4, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 3, Mid(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString) = 2, Left(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 1), ""))))))
                    ' Unlike the units boxes in rows 45 to 50, column 67 has no test on the amount
                    ' itself. An amount of 0 therefore prints "0" whenever the rate is not 0.
                    .Cells(54 + (I - 1) * 62, 67) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("受領すべき利用者負担の総額24").ToString, 1))
                End If
            Next


            '67行目設定1
            For I = 1 To 2
                ' This uses the same row 54 as the block above. The rate, not the amount, decides
                ' whether anything prints, so a rate of 0 blanks 軽減額24 even when it holds a value.
                If IsDBNull(dtbPasori.Rows(0)("軽減額24").ToString) = False Then
                    ' 軽減額24 is right-aligned over six boxes, columns 71 to 91, on the same row as
                    ' the block above.
                    .Cells(54 + (I - 1) * 62, 71) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 6, Left(dtbPasori.Rows(0)("軽減額24").ToString, 1), ""))
                    ' For "2500", columns 71 and 75 stay blank and 79 to 91 get "2", "5", "0" and
                    ' "0".
                    .Cells(54 + (I - 1) * 62, 75) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 6, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 5, Left(dtbPasori.Rows(0)("軽減額24").ToString, 1), "")))
                    .Cells(54 + (I - 1) * 62, 79) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 6, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 5, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 4, Left(dtbPasori.Rows(0)("軽減額24").ToString, 1), ""))))
                    .Cells(54 + (I - 1) * 62, 83) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 6, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 5, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 4, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 3, Left(dtbPasori.Rows(0)("軽減額24").ToString, 1), "")))))
                    .Cells(54 + (I - 1) * 62, 87) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 6, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 5, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 5, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 4, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 3, Mid(dtbPasori.Rows(0)("軽減額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("軽減額24").ToString) = 2, Left(dtbPasori.Rows(0)("軽減額24").ToString, 1), ""))))))
                    ' As in column 67, an amount of 0 prints "0" here whenever the rate is
                    ' non-zero.
                    .Cells(54 + (I - 1) * 62, 91) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("軽減額24").ToString, 1))
                End If
            Next


            '68行目設定
            For I = 1 To 2
                ' This is the last six-box group on row 54, again with each digit behind the rate
                ' test.
                If IsDBNull(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = False Then
                    ' 軽減後利用者負担額24 is right-aligned over six boxes, columns 95 to 115, on the same
                    ' row.
                    .Cells(54 + (I - 1) * 62, 95) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 6, Left(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 1), ""))
                    ' For "12500", column 95 stays blank and 99 to 115 get "1", "2", "5", "0" and
                    ' "0".
                    .Cells(54 + (I - 1) * 62, 99) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 6, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 5, Left(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 1), "")))
                    .Cells(54 + (I - 1) * 62, 103) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 6, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 5, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 4, Left(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 1), ""))))
                    .Cells(54 + (I - 1) * 62, 107) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 6, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 5, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 4, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 3, Left(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 1), "")))))
                    .Cells(54 + (I - 1) * 62, 111) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 6, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 5, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 5, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 4, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 4, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 3, Mid(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString) = 2, Left(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 1), ""))))))
                    ' Units box with the rate test only, like columns 67 and 91, so a zero amount
                    ' still prints "0".
                    .Cells(54 + (I - 1) * 62, 115) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", Microsoft.VisualBasic.Right(dtbPasori.Rows(0)("軽減後利用者負担額24").ToString, 1))
                End If
            Next


            '69行目
            For I = 1 To 2
                ' Column 119 takes the whole 備考21 text. A rate of 0 writes an empty string
                ' instead.
                .Cells(54 + (I - 1) * 62, 119) = IIf(dtbPasori.Rows(0)("軽減率").ToString = 0, "", dtbPasori.Rows(0)("備考21").ToString)
            Next

            '明細欄

            For J = 0 To My.Forms.提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Grid row J goes to sheet row 26 + J, and to 88 + J in the second copy. Row 45
                ' holds 利用者負担額1, so only 19 grid rows (J = 0 to 18) fit. This loop runs after the
                ' totals, so a 20th row would overwrite that total.
                For M = 1 To 2
                    ' Cells(1) goes whole into column 6, not split into boxes.
                    .Cells(26 + J + (62 * (M - 1)), 6) = My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(1).Value
                    ' Cells(2) is split from the left into six boxes with no alignment, so it must
                    ' be exactly six characters long to land in all six boxes.
                    .Cells(26 + J + (62 * (M - 1)), 35) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(2).Value, 1)
                    ' Worked example: "123456" puts "1" to "6" in columns 35, 38, 41, 44, 47 and
                    ' 50. With five characters, "12345", columns 35 to 47 get "1" to "5" and
                    ' column 50 repeats "5", because Right always reads the last character.
                    .Cells(26 + J + (62 * (M - 1)), 38) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(2).Value, 2, 1)
                    .Cells(26 + J + (62 * (M - 1)), 41) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(2).Value, 3, 1)
                    .Cells(26 + J + (62 * (M - 1)), 44) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(2).Value, 4, 1)
                    .Cells(26 + J + (62 * (M - 1)), 47) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(2).Value, 5, 1)
                    .Cells(26 + J + (62 * (M - 1)), 50) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(2).Value, 1)

                    ' Cells(3) is right-aligned over columns 53 to 62 for two to four digits. Any
                    ' other length leaves these four boxes as the template holds them.
                    If Len(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value) = 4 Then
                        ' Four characters, such as "1234", fill all four boxes from 53 to 62 in
                        ' order.
                        .Cells(26 + J + (62 * (M - 1)), 53) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 1)
                        .Cells(26 + J + (62 * (M - 1)), 56) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 2, 1)
                        .Cells(26 + J + (62 * (M - 1)), 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 3, 1)
                        .Cells(26 + J + (62 * (M - 1)), 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 1)
                    End If
                    ' Three characters blank column 53 first, so "250" gives "2" in 56, "5" in 59
                    ' and "0" in 62.
                    If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value)) = 3 Then
                        .Cells(26 + J + (62 * (M - 1)), 53) = ""
                        .Cells(26 + J + (62 * (M - 1)), 56) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 1)
                        .Cells(26 + J + (62 * (M - 1)), 59) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 2, 1)
                        .Cells(26 + J + (62 * (M - 1)), 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 1)
                    End If
                    ' Two characters blank 53 and 56, so "30" gives "3" in 59 and "0" in 62.
                    If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value)) = 2 Then
                        .Cells(26 + J + (62 * (M - 1)), 53) = ""
                        .Cells(26 + J + (62 * (M - 1)), 56) = ""
                        .Cells(26 + J + (62 * (M - 1)), 59) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 1)
                        .Cells(26 + J + (62 * (M - 1)), 62) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(3).Value, 1)
                    End If
                    ' Cells(4) is right-aligned over the two boxes 65 and 68. A Nothing value is
                    ' not DBNull, and CStr turns it into empty text, so neither length branch runs
                    ' and both boxes keep what the opened file holds.
                    If IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(4).Value) = False Then
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(4).Value)) = 2 Then
                            ' For "12", column 65 gets "1" and column 68 gets "2".
                            .Cells(26 + J + (62 * (M - 1)), 65) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(4).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 68) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(4).Value, 1)
                        End If
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(4).Value)) = 1 Then
                            ' A single digit writes only column 68. Column 65 is not cleared, so
                            ' it keeps whatever the opened file holds there.
                            .Cells(26 + J + (62 * (M - 1)), 68) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(4).Value, 1)
                        End If
                    Else
                        ' DBNull clears both boxes, unlike a length other than 1 or 2, which
                        ' leaves them unchanged.
                        .Cells(26 + J + (62 * (M - 1)), 65) = ""
                        .Cells(26 + J + (62 * (M - 1)), 68) = ""
                    End If
                    ' Cells(5) is right-aligned over six boxes, 71 to 86, three columns apart.
                    ' Each length from 2 to 6 blanks the boxes to the left of the value, while
                    ' length 1 or more than 6 writes nothing.
                    If IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value) = False Then
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value)) = 6 Then
                            ' Only this six-character branch and the three-character branch hide a
                            ' leading "0". "012000" leaves 71 blank and writes "1", "2", "0", "0"
                            ' and "0" in 74 to 86. The comparison with 0 converts the character to
                            ' a number.
                            .Cells(26 + J + (62 * (M - 1)), 71) = IIf(Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1) = 0, "", Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1))
                            .Cells(26 + J + (62 * (M - 1)), 74) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 2, 1)
                            .Cells(26 + J + (62 * (M - 1)), 77) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 3, 1)
                            .Cells(26 + J + (62 * (M - 1)), 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 4, 1)
                            .Cells(26 + J + (62 * (M - 1)), 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 5, 1)
                            .Cells(26 + J + (62 * (M - 1)), 86) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1)
                        End If
                        ' Five characters: "45000" leaves 71 blank and writes "4", "5", "0", "0"
                        ' and "0" in 74 to 86. A leading "0" is printed in this branch.
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value)) = 5 Then
                            .Cells(26 + J + (62 * (M - 1)), 71) = ""
                            .Cells(26 + J + (62 * (M - 1)), 74) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 77) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 2, 1)
                            .Cells(26 + J + (62 * (M - 1)), 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 3, 1)
                            .Cells(26 + J + (62 * (M - 1)), 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 4, 1)
                            .Cells(26 + J + (62 * (M - 1)), 86) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1)
                        End If
                        ' Four characters: "3600" gives "3" in 77, "6" in 80, "0" in 83 and "0" in
                        ' 86.
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value)) = 4 Then
                            .Cells(26 + J + (62 * (M - 1)), 71) = ""
                            .Cells(26 + J + (62 * (M - 1)), 74) = ""
                            .Cells(26 + J + (62 * (M - 1)), 77) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 80) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 2, 1)
                            .Cells(26 + J + (62 * (M - 1)), 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 3, 1)
                            .Cells(26 + J + (62 * (M - 1)), 86) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1)
                        End If
                        ' Three characters: "045" blanks 71 to 80, because the leading "0" is
                        ' hidden, then writes "4" in 83 and "5" in 86.
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value)) = 3 Then
                            .Cells(26 + J + (62 * (M - 1)), 71) = ""
                            .Cells(26 + J + (62 * (M - 1)), 74) = ""
                            .Cells(26 + J + (62 * (M - 1)), 77) = ""
                            .Cells(26 + J + (62 * (M - 1)), 80) = IIf(Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1) = 0, "", Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1))
                            .Cells(26 + J + (62 * (M - 1)), 83) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 2, 1)
                            .Cells(26 + J + (62 * (M - 1)), 86) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1)
                        End If
                        ' Two characters fill only 83 and 86, so "50" prints "5" and "0".
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value)) = 2 Then
                            .Cells(26 + J + (62 * (M - 1)), 71) = ""
                            .Cells(26 + J + (62 * (M - 1)), 74) = ""
                            .Cells(26 + J + (62 * (M - 1)), 77) = ""
                            .Cells(26 + J + (62 * (M - 1)), 80) = ""
                            .Cells(26 + J + (62 * (M - 1)), 83) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 86) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(5).Value, 1)
                        End If
                    Else
                        ' A DBNull value clears all six boxes, while an unmatched length leaves
                        ' them as the file holds them.
                        .Cells(26 + J + (62 * (M - 1)), 71) = ""
                        .Cells(26 + J + (62 * (M - 1)), 74) = ""
                        .Cells(26 + J + (62 * (M - 1)), 77) = ""
                        .Cells(26 + J + (62 * (M - 1)), 80) = ""
                        .Cells(26 + J + (62 * (M - 1)), 83) = ""
                        .Cells(26 + J + (62 * (M - 1)), 86) = ""
                    End If

                    ' Here a one-digit value also blanks column 89, so it replaces a two-digit
                    ' value the file held. Cells(4) does not do this for column 65.
                    If IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(6).Value) = False Then
                        ' For "15", column 89 gets "1" and column 92 gets "5".
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(6).Value)) = 2 Then
                            ' Cells(6) takes one or two digits in columns 89 and 92,
                            ' right-aligned. A null clears both boxes.
                            .Cells(26 + J + (62 * (M - 1)), 89) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(6).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 92) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(6).Value, 1)
                        End If
                        ' One digit, such as "7", blanks 89 and puts "7" in 92.
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(6).Value)) = 1 Then
                            .Cells(26 + J + (62 * (M - 1)), 89) = ""
                            .Cells(26 + J + (62 * (M - 1)), 92) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(26 + J + (62 * (M - 1)), 89) = ""
                        .Cells(26 + J + (62 * (M - 1)), 92) = ""
                    End If

                    If IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value) = False Then
                        ' Cells(7) is right-aligned over five boxes, 95 to 107. "480" puts "4",
                        ' "8" and "0" in 101, 104 and 107. A single digit 0 prints nothing, but a
                        ' longer value ending in 0 keeps its 0.
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value)) = 5 Then
                            ' Five digits, such as "12345", fill 95 to 107 with "1" to "5".
                            .Cells(26 + J + (62 * (M - 1)), 95) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 98) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 2, 1)
                            .Cells(26 + J + (62 * (M - 1)), 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 3, 1)
                            .Cells(26 + J + (62 * (M - 1)), 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 4, 1)
                            .Cells(26 + J + (62 * (M - 1)), 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1)
                        End If
                        ' Four digits: "2400" blanks 95 and writes "2", "4", "0" and "0" in 98 to
                        ' 107.
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value)) = 4 Then
                            .Cells(26 + J + (62 * (M - 1)), 95) = ""
                            .Cells(26 + J + (62 * (M - 1)), 98) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 101) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 2, 1)
                            .Cells(26 + J + (62 * (M - 1)), 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 3, 1)
                            .Cells(26 + J + (62 * (M - 1)), 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1)
                        End If
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value)) = 3 Then
                            .Cells(26 + J + (62 * (M - 1)), 95) = ""
                            .Cells(26 + J + (62 * (M - 1)), 98) = ""
                            .Cells(26 + J + (62 * (M - 1)), 101) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 104) = Mid(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 2, 1)
                            .Cells(26 + J + (62 * (M - 1)), 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1)
                        End If
                        ' Two digits: "60" leaves 95 to 101 blank and writes "6" in 104 and "0" in
                        ' 107.
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value)) = 2 Then
                            .Cells(26 + J + (62 * (M - 1)), 95) = ""
                            .Cells(26 + J + (62 * (M - 1)), 98) = ""
                            .Cells(26 + J + (62 * (M - 1)), 101) = ""
                            .Cells(26 + J + (62 * (M - 1)), 104) = Left(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1)
                            .Cells(26 + J + (62 * (M - 1)), 107) = Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1)
                        End If
                        ' One digit blanks 95 to 104 first. Only in this branch is a 0 hidden, by
                        ' comparing the digit with 0 as a number.
                        If Len(CStr(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value)) = 1 Then
                            .Cells(26 + J + (62 * (M - 1)), 95) = ""
                            .Cells(26 + J + (62 * (M - 1)), 98) = ""
                            .Cells(26 + J + (62 * (M - 1)), 101) = ""
                            .Cells(26 + J + (62 * (M - 1)), 104) = ""
                            .Cells(26 + J + (62 * (M - 1)), 107) = IIf(Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(7).Value, 1))
                        End If
                    Else
                        ' DBNull clears all five boxes. A length over 5, or empty text, leaves
                        ' them as the file holds them.
                        .Cells(26 + J + (62 * (M - 1)), 95) = ""
                        .Cells(26 + J + (62 * (M - 1)), 98) = ""
                        .Cells(26 + J + (62 * (M - 1)), 101) = ""
                        .Cells(26 + J + (62 * (M - 1)), 104) = ""
                        .Cells(26 + J + (62 * (M - 1)), 107) = ""
                    End If

                    ' A DBNull in Cells(10) becomes an empty string. Any other value is written as
                    ' it is.
                    .Cells(26 + J + (62 * (M - 1)), 110) = IIf(IsDBNull(My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(10).Value) = True, "", My.Forms.提供サービス_実績フォロー.DataGridView2.Rows(J).Cells(10).Value)
                Next
            Next
            ' These four constants are written after the detail loop. Row 62 is 52 + 10, and row
            ' 124 adds the 62-row copy offset. The top copy gets 2 and 1 in columns 119 and 132,
            ' the second copy gets 2 and 2, so among these cells the copies differ in column 132.
            .Cells(52 + 10, 119) = 2 '事業者番号の最初の所
            .Cells(52 + 10, 132) = 1 '事業所番号の最初の所
            ' Row 124 is the second copy's twin of row 62.
            .Cells(52 + 10 + 62, 119) = 2
            .Cells(52 + 10 + 62, 132) = 2

        End With

        ' Alerts are off so SaveAs replaces an existing file of the same name in Documents without
        ' asking. On Excel older than version 12 the workbook is neither saved nor closed in this
        ' method.
        xlApp.DisplayAlerts = False
        'Office2007以降なら
        If xlApp.Version >= 12 Then
            'ドキュメントフォルダに保存してから終了
            xlApp.ActiveWorkbook.SaveAs(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            'ブックを閉じる
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on after SaveAs and Close. On Excel older than version 12 they
        ' are reset here without any save having run.
        xlApp.DisplayAlerts = True

        ' Objects are passed innermost first, from the sheet up to the workbooks collection. xlApp
        ' follows only after Quit.
        MRComObject(xlSheet, False)
        ' Every intermediate Excel object this method kept in a variable is passed here, one call
        ' each.
        MRComObject(xlSheets, False)
        MRComObject(xlBook, False)
        MRComObject(xlBooks, False)

        'Excel アプリケーションを終了する
        xlApp.Quit()

        ' xlApp is passed only after Quit, so the sheet, collection and workbook objects above
        ' have all been handed over before the application they came from ends.
        MRComObject(xlApp, False)
    End Sub

End Module
