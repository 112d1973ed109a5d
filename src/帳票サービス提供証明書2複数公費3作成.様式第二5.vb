' Fills a workbook already in the user's Documents folder with one client's service record for one
' month, taking name and month from the 提供サービス_実績フォロー form. One row of the Access table 様式第二,
' chosen by month and 整理番号, is split one character per cell into two summary rows on each of three
' pages. DataGridView2's rows are split the same way into each page's service rows. The workbook
' must be open and the query filled before any write, since every step reads shtWrite and
' dataTA1(0). Fixed page markers follow, then the workbook is saved and closed, and its Excel
' objects go to MRComObject innermost first.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書2複数公費3作成

    ''' <summary>
    ''' Fills the first sheet of the template for the client and month chosen on 提供サービス_実績フォロー. The
    ''' month's 様式第二 record goes into two summary lines and DataGridView2 into the service rows,
    ''' each repeated on three pages 62 rows apart. A copy is then saved to Documents and Excel is
    ''' closed.
    ''' </summary>
    Public Sub 様式第二5()
        ' Connection to the Access database. It is opened explicitly before the adapter is built,
        ' and the adapter's Fill reads through it.
        Dim accessCN As OleDbConnection
        ' Adapter whose SelectCommand carries the two positional parameters. Only its Fill is
        ' used, so no insert or update command is ever needed.
        Dim dataAD As OleDbDataAdapter
        ' Receives every row matching the month and number. All later reads go through row 0 of
        ' this table.
        Dim dataTA1 As DataTable
        ' Used twice with the same value: first as the path Open reads, then as the SaveAs target.
        ' The two builds must stay identical, or the filled copy lands in a different file from
        ' the template it was opened from.
        Dim PATH As String

        ' EXCEL.EXEプロセスの残りを解消するため追記
        Dim aplExcel As New Excel.Application
        ' The workbook returned by Open. Later it is also reached as aplExcel.ActiveWorkbook for
        ' SaveAs and Close, and handed to MRComObject by this variable.
        Dim wkbWrite As Excel.Workbook
        ' Workbooks and Sheets are also kept in their own variables so that each can be passed to
        ' MRComObject at the end. An object reached only through a chained call has no variable to
        ' hand over.
        Dim wkbsWrite As Excel.Workbooks
        ' Every cell write in the method goes through this one sheet, on all three pages.
        Dim shtWrite As Excel.Worksheet
        ' The Worksheets collection of wkbWrite, kept only so that it can be handed to MRComObject
        ' at the end.
        Dim shtsWrite As Excel.Sheets

        '--Excelブックを開く--
        wkbsWrite = aplExcel.Workbooks

        ' The template copy must already sit at this path. The name and month text become part of
        ' the file name, so a character a file name cannot hold makes Open fail.
        PATH = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費1(" & _
            提供サービス_実績フォロー.氏名.Text & _
            "_" & _
            提供サービス_実績フォロー.cbo実施年月.Text & _
            ").xlsx"


        ' The third argument is ReadOnly, set to False so the workbook opens for editing.
        ' UpdateLinks is left at its default.
        wkbWrite = wkbsWrite.Open(PATH, , False)

        '--Sheet「Sheet1」オブジェクトを変数に格納--
        shtsWrite = wkbWrite.Worksheets
        ' Item(1) is the first sheet in tab order, and all three pages are on this one sheet.
        shtWrite = shtsWrite.Item(1)

        ' Keeps the Excel window hidden while the cells are written, so the user never sees the
        ' sheet being filled.
        aplExcel.Visible = False
        aplExcel.Visible = False

        ' Microsoft.Jet.OLEDB.4.0 exists only as a 32-bit provider, so the process must run as
        ' 32-bit to open this database.
        accessCN = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is open before Fill runs, so the adapter reads through this open
        ' connection.
        accessCN.Open()
        ' Jet reads parameters by position, not by name. The two AddWithValue calls must stay in
        ' the same order as the two ? marks, whatever names they carry.
        dataAD = New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", accessCN)
        ' AddWithValue types each parameter from the value passed: a String here and a Double from
        ' Val below. The month is therefore matched as text, exactly as the combo box shows it, so
        ' the stored 実施年月 must use the same format.
        dataAD.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number from the text and gives 0 when there is none. For example,
        ' "12a" becomes 12 and "" becomes 0, so a blank box looks for 整理番号 0.
        dataAD.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' A new table on each call, so no rows from an earlier run can end up as row 0.
        dataTA1 = New DataTable
        ' Every later read uses dataTA1(0), so a row for this month and number must exist. Only
        ' the first matching row is ever used.
        dataAD.Fill(dataTA1)

        '１枚目（公費の数は２以上である場合）
        For i As Integer = 1 To 3
            ' A null amount arrives here as "" after ToString. It has length 0, so every box below
            ' gets "".
            If IsDBNull(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = False Then
                ' The loop variable sets the page: row 59 + 62 × (i − 1) gives 59 for i = 1, 121
                ' for i = 2 and 183 for i = 3, so the same boxes are filled on each page.
                With shtWrite
                    ' Six boxes in columns 47 to 67, four columns apart, hold the amount
                    ' right-aligned: a value of length n fills the last n boxes and blanks the
                    ' rest. For "1234", 47 and 51 get "", 55 gets "1", 59 "2", 63 "3" and 67 "4".
                    ' A 軽減率 of 0 blanks all six boxes. The text of 軽減率 is turned into a number for
                    ' the comparison with 0, so it must be numeric, and an empty value makes that
                    ' conversion throw.
                    .Cells(59 + (62 * (i - 1)), 47).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 6, Left(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 1), ""))
                    ' IIf is an ordinary function, so every branch, including each Left and Mid,
                    ' is evaluated before one result is chosen. On short text these calls return
                    ' "" or the whole text instead of throwing, so the unused branches only cost
                    ' time. Here the box takes the second of six digits or the first of five, so
                    ' "12345" puts "1" in column 51.
                    .Cells(59 + (62 * (i - 1)), 51).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 6, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 5, Left(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 1), "")))
                    ' The third box takes the third of six, the second of five or the first of
                    ' four digits. For "123456" it gets "3", and for "1234" it gets "1".
                    .Cells(59 + (62 * (i - 1)), 55).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 6, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 5, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 4, Left(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 1), ""))))
                    ' The fourth box takes the fourth of six, third of five, second of four or
                    ' first of three digits. For "987" it gets "9".
                    .Cells(59 + (62 * (i - 1)), 59).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 6, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 4, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 5, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 4, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 3, Left(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 1), "")))))
                    ' The fifth box takes the second-to-last digit whenever the text has two to
                    ' six characters. For "45" it gets "4", while column 67 gets "5".
                    .Cells(59 + (62 * (i - 1)), 63).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 6, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 5, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 5, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 4, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 4, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 3, Mid(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額65").ToString) = 2, Left(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 1), ""))))))
                    ' The last box always takes the final character, so a one-digit amount fills
                    ' only this box. A value longer than six characters matches no case above and
                    ' shows only its last digit here.
                    .Cells(59 + (62 * (i - 1)), 67).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", Right(dataTA1(0)("受領すべき利用者負担の総額65").ToString, 1))
                End With
            End If
        Next
        '受領すべき利用者負担の総額65

        '１軽減額65
        For i As Integer = 1 To 3
            ' Same guard form as the total above. The boxes below fill rows 59, 121 and 183 in the
            ' same way.
            If IsDBNull(dataTA1(0)("軽減額65").ToString) = False Then
                With shtWrite
                    ' Same right-aligned six-box layout as the total above, shifted to columns 71
                    ' to 91, with the same 軽減率 rule.
                    .Cells(59 + (62 * (i - 1)), 71).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額65").ToString) = 6, Left(dataTA1(0)("軽減額65").ToString, 1), ""))
                    ' Second box of 軽減額65: second of six digits or first of five, blank otherwise.
                    .Cells(59 + (62 * (i - 1)), 75).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額65").ToString) = 6, Mid(dataTA1(0)("軽減額65").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 5, Left(dataTA1(0)("軽減額65").ToString, 1), "")))
                    ' Third box: third of six, second of five, first of four digits.
                    .Cells(59 + (62 * (i - 1)), 79).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額65").ToString) = 6, Mid(dataTA1(0)("軽減額65").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 5, Mid(dataTA1(0)("軽減額65").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 4, Left(dataTA1(0)("軽減額65").ToString, 1), ""))))
                    ' Fourth box. For a 軽減額65 of "850", the first three boxes stay blank and this
                    ' one gets "8".
                    .Cells(59 + (62 * (i - 1)), 83).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額65").ToString) = 6, Mid(dataTA1(0)("軽減額65").ToString, 4, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 5, Mid(dataTA1(0)("軽減額65").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 4, Mid(dataTA1(0)("軽減額65").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 3, Left(dataTA1(0)("軽減額65").ToString, 1), "")))))
                    ' Fifth box. Continuing "850", it gets "5", and column 91 below gets "0".
                    .Cells(59 + (62 * (i - 1)), 87).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額65").ToString) = 6, Mid(dataTA1(0)("軽減額65").ToString, 5, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 5, Mid(dataTA1(0)("軽減額65").ToString, 4, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 4, Mid(dataTA1(0)("軽減額65").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 3, Mid(dataTA1(0)("軽減額65").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減額65").ToString) = 2, Left(dataTA1(0)("軽減額65").ToString, 1), ""))))))
                    ' Right of the text always gives its last character, so column 91 is written
                    ' whenever 軽減率 is not 0, even for a one-digit value.
                    .Cells(59 + (62 * (i - 1)), 91).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", Right(dataTA1(0)("軽減額65").ToString, 1))
                End With
            End If
        Next
        '１軽減額65

        '１軽減後利用者負担額65
        For i As Integer = 1 To 3
            ' Same guard again, for the amount after reduction on rows 59, 121 and 183.
            If IsDBNull(dataTA1(0)("軽減後利用者負担額65").ToString) = False Then
                With shtWrite
                    ' Same layout again in columns 95 to 115.
                    .Cells(59 + (62 * (i - 1)), 95).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 6, Left(dataTA1(0)("軽減後利用者負担額65").ToString, 1), ""))
                    ' Second box, columns 99. For "1234", columns 95 and 99 are both blank.
                    .Cells(59 + (62 * (i - 1)), 99).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 6, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 5, Left(dataTA1(0)("軽減後利用者負担額65").ToString, 1), "")))
                    ' Third box. Continuing "1234", column 103 gets "1".
                    .Cells(59 + (62 * (i - 1)), 103).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 6, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 5, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 4, Left(dataTA1(0)("軽減後利用者負担額65").ToString, 1), ""))))
                    ' Fourth box. Continuing "1234", column 107 gets "2".
                    .Cells(59 + (62 * (i - 1)), 107).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 6, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 4, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 5, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 4, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 3, Left(dataTA1(0)("軽減後利用者負担額65").ToString, 1), "")))))
                    ' Fifth box. Continuing "1234", column 111 gets "3", and column 115 below gets
                    ' "4".
                    .Cells(59 + (62 * (i - 1)), 111).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 6, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 5, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 5, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 4, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 4, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 3, Mid(dataTA1(0)("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額65").ToString) = 2, Left(dataTA1(0)("軽減後利用者負担額65").ToString, 1), ""))))))
                    .Cells(59 + (62 * (i - 1)), 115).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", Right(dataTA1(0)("軽減後利用者負担額65").ToString, 1))
                End With
            End If
        Next
        '１軽減後利用者負担額65

        '１備考65
        For i As Integer = 1 To 3
            ' Column 119 takes the whole text, not one character per box. A null value arrives as
            ' "" after ToString.
            shtWrite.Cells(59 + (62 * (i - 1)), 119).Value = IIf(IsDBNull(dataTA1(0)("備考65").ToString) = True, "", dataTA1(0)("備考65").ToString)
        Next
        '１備考65

        '２以降（公費の数が１の場合）
        For i As Integer = 1 To 3
            ' The second summary line sits one row below the first: 60 + 62 × (i − 1) gives rows
            ' 60, 122 and 184. It uses the same columns 47 to 67 and the same 軽減率 rule.
            If IsDBNull(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = False Then
                With shtWrite
                    ' First box gets a digit only when the text is six characters long.
                    .Cells(60 + (62 * (i - 1)), 47).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 6, Left(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 1), ""))
                    .Cells(60 + (62 * (i - 1)), 51).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 6, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 5, Left(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 1), "")))
                    .Cells(60 + (62 * (i - 1)), 55).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 6, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 5, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 4, Left(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 1), ""))))
                    ' Fourth box. For "300", columns 47 to 55 stay blank and this box gets "3".
                    .Cells(60 + (62 * (i - 1)), 59).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 6, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 4, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 5, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 4, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 3, Left(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 1), "")))))
                    .Cells(60 + (62 * (i - 1)), 63).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 6, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 5, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 5, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 4, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 4, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 3, Mid(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(dataTA1(0)("受領すべき利用者負担の総額74").ToString) = 2, Left(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 1), ""))))))
                    ' Last box. For "300", column 63 gets "0" and this box gets "0".
                    .Cells(60 + (62 * (i - 1)), 67).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", Right(dataTA1(0)("受領すべき利用者負担の総額74").ToString, 1))
                End With
            End If
        Next
        '受領すべき利用者負担の総額74

        '２以降軽減額74
        For i As Integer = 1 To 3
            ' 軽減額74 goes into columns 71 to 91 of rows 60, 122 and 184, right-aligned like 軽減額65
            ' one row above.
            If IsDBNull(dataTA1(0)("軽減額74").ToString) = False Then
                With shtWrite
                    .Cells(60 + (62 * (i - 1)), 71).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額74").ToString) = 6, Left(dataTA1(0)("軽減額74").ToString, 1), ""))
                    .Cells(60 + (62 * (i - 1)), 75).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額74").ToString) = 6, Mid(dataTA1(0)("軽減額74").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 5, Left(dataTA1(0)("軽減額74").ToString, 1), "")))
                    .Cells(60 + (62 * (i - 1)), 79).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額74").ToString) = 6, Mid(dataTA1(0)("軽減額74").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 5, Mid(dataTA1(0)("軽減額74").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 4, Left(dataTA1(0)("軽減額74").ToString, 1), ""))))
                    ' Fourth box: fourth of six, third of five, second of four or first of three
                    ' digits.
                    .Cells(60 + (62 * (i - 1)), 83).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額74").ToString) = 6, Mid(dataTA1(0)("軽減額74").ToString, 4, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 5, Mid(dataTA1(0)("軽減額74").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 4, Mid(dataTA1(0)("軽減額74").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 3, Left(dataTA1(0)("軽減額74").ToString, 1), "")))))
                    .Cells(60 + (62 * (i - 1)), 87).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減額74").ToString) = 6, Mid(dataTA1(0)("軽減額74").ToString, 5, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 5, Mid(dataTA1(0)("軽減額74").ToString, 4, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 4, Mid(dataTA1(0)("軽減額74").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 3, Mid(dataTA1(0)("軽減額74").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減額74").ToString) = 2, Left(dataTA1(0)("軽減額74").ToString, 1), ""))))))
                    ' The last character always lands here, unless 軽減率 is 0.
                    .Cells(60 + (62 * (i - 1)), 91).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", Right(dataTA1(0)("軽減額74").ToString, 1))
                End With
            End If
        Next
        '２以降軽減額74

        '２以降軽減後利用者負担額74
        For i As Integer = 1 To 3
            ' 軽減後利用者負担額74 fills columns 95 to 115 of rows 60, 122 and 184.
            If IsDBNull(dataTA1(0)("軽減後利用者負担額74").ToString) = False Then
                With shtWrite
                    .Cells(60 + (62 * (i - 1)), 95).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 6, Left(dataTA1(0)("軽減後利用者負担額74").ToString, 1), ""))
                    .Cells(60 + (62 * (i - 1)), 99).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 6, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 5, Left(dataTA1(0)("軽減後利用者負担額74").ToString, 1), "")))
                    .Cells(60 + (62 * (i - 1)), 103).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 6, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 5, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 4, Left(dataTA1(0)("軽減後利用者負担額74").ToString, 1), ""))))
                    ' Fourth box. For "56", columns 95 to 107 stay blank, column 111 gets "5" and
                    ' column 115 gets "6".
                    .Cells(60 + (62 * (i - 1)), 107).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 6, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 4, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 5, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 4, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 3, Left(dataTA1(0)("軽減後利用者負担額74").ToString, 1), "")))))
                    .Cells(60 + (62 * (i - 1)), 111).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 6, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 5, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 5, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 4, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 4, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 3, Mid(dataTA1(0)("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(dataTA1(0)("軽減後利用者負担額74").ToString) = 2, Left(dataTA1(0)("軽減後利用者負担額74").ToString, 1), ""))))))
                    ' Last box of the second line's final amount.
                    .Cells(60 + (62 * (i - 1)), 115).Value = IIf(dataTA1(0)("軽減率").ToString = 0, "", Right(dataTA1(0)("軽減後利用者負担額74").ToString, 1))
                End With
            End If
        Next
        '２以降軽減後利用者負担額74

        '２以降備考74
        For i As Integer = 1 To 3
            ' Like 備考65, the whole text goes into column 119, here on rows 60, 122 and 184.
            shtWrite.Cells(60 + (62 * (i - 1)), 119).Value = IIf(IsDBNull(dataTA1(0)("備考74").ToString) = True, "", dataTA1(0)("備考74").ToString)
        Next
        '２以降備考74

        'サービス名種類
        For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
            ' Assigning to a cell without .Value sets its default Value property through late
            ' binding.
            shtWrite.Cells(26 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
            ' The characters of grid cell 2 go one per box in columns 35 to 50, three apart. The
            ' layout expects exactly six characters.
            shtWrite.Cells(26 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            ' The grid rows start at sheet row 26, so row i of the grid lands on row 26 + i. With
            ' 34 or more grid rows, the later rows reach row 59 and overwrite the summary boxes
            ' already written there, because this loop runs after them.
            shtWrite.Cells(26 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
            ' Mid takes one character at a time. Cell 2 must hold a value, since DBNull cannot be
            ' turned into text for Left and Mid.
            shtWrite.Cells(26 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
            shtWrite.Cells(26 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
            ' With fewer than six characters, the later Mid calls return "". For "1234", column 47
            ' is blank, yet column 50 still gets "4" from Right.
            shtWrite.Cells(26 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
            ' Right always takes the last character, so column 50 holds the final character of
            ' cell 2.
            shtWrite.Cells(26 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            ' Grid cell 3 holds two to four digits, right-aligned into columns 53 to 62. Other
            ' lengths match no case and leave the four boxes as the template has them. For "123",
            ' 53 is blank, 56 gets "1", 59 "2" and 62 "3".
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                ' Four characters fill all four boxes. For "1234", columns 53, 56, 59 and 62 get
                ' "1", "2", "3" and "4".
                shtWrite.Cells(26 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(26 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                shtWrite.Cells(26 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                shtWrite.Cells(26 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            ' The length tests are separate Ifs, not ElseIf. A value has one length, so at most
            ' one of them writes.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                shtWrite.Cells(26 + i, 53) = ""
                shtWrite.Cells(26 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(26 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                shtWrite.Cells(26 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            ' Two digits blank the first two boxes. For "45", columns 53 and 56 are blank, 59 gets
            ' "4" and 62 gets "5".
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                shtWrite.Cells(26 + i, 53) = ""
                shtWrite.Cells(26 + i, 56) = ""
                shtWrite.Cells(26 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(26 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            ' Bound cells with no value hold DBNull, and both boxes are blanked. A value of
            ' Nothing is not DBNull, and CStr turns it into "" of length 0, so no branch writes
            ' and the boxes keep what the template has.
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) = False Then
                ' One or two digits, right-aligned into columns 65 and 68. With one digit only
                ' column 68 is written.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                    ' For "12", column 65 gets "1" and column 68 gets "2".
                    shtWrite.Cells(26 + i, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    shtWrite.Cells(26 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                End If
                ' With one digit, column 65 is not written and keeps what the template has, unlike
                ' grid cell 6 below, whose one-digit case blanks its first box.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                    shtWrite.Cells(26 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                End If
            Else
                ' DBNull clears both boxes, so no old value from the template stays behind.
                shtWrite.Cells(26 + i, 65) = ""
                shtWrite.Cells(26 + i, 68) = ""
            End If
            ' Grid cell 5 is checked for DBNull before any length test, because CStr cannot
            ' convert DBNull.
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) = False Then
                ' Grid cell 5 fills six boxes in columns 71 to 86, three apart, right-aligned by
                ' its length. Lengths outside two to six match no case and leave the boxes
                ' untouched.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                    ' A leading "0" is shown as a blank box. The character is turned into a number
                    ' for the comparison with 0, so it must be a digit. For "012345", column 71 is
                    ' blank and 74 gets "1".
                    shtWrite.Cells(26 + i, 71).Value = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                    ' For "123456", columns 74 to 83 get "2" to "5", and column 86 gets "6".
                    shtWrite.Cells(26 + i, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                    shtWrite.Cells(26 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                    shtWrite.Cells(26 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                    shtWrite.Cells(26 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                    shtWrite.Cells(26 + i, 86).Value = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
                ' Five characters blank column 71 and shift every digit one box right. For
                ' "12345", 74 gets "1" and 86 gets "5". A leading "0" is printed here as it is.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                    shtWrite.Cells(26 + i, 71) = ""
                    shtWrite.Cells(26 + i, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    shtWrite.Cells(26 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                    shtWrite.Cells(26 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                    shtWrite.Cells(26 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                    shtWrite.Cells(26 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
                ' Four characters blank columns 71 and 74. For "1234", 77 to 86 get "1" to "4".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                    shtWrite.Cells(26 + i, 71) = ""
                    shtWrite.Cells(26 + i, 74) = ""
                    shtWrite.Cells(26 + i, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    shtWrite.Cells(26 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                    shtWrite.Cells(26 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                    shtWrite.Cells(26 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
                ' Three characters blank columns 71 to 77 and fill 80 to 86.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                    shtWrite.Cells(26 + i, 71) = ""
                    shtWrite.Cells(26 + i, 74) = ""
                    shtWrite.Cells(26 + i, 77) = ""
                    ' As with six characters, a leading "0" is blanked. For "045", column 80 is
                    ' blank, 83 gets "4" and 86 gets "5".
                    shtWrite.Cells(26 + i, 80).Value = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                    shtWrite.Cells(26 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                    shtWrite.Cells(26 + i, 86).Value = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
                ' Two characters fill only columns 83 and 86. For "78", 83 gets "7" and 86 gets
                ' "8".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                    shtWrite.Cells(26 + i, 71) = ""
                    shtWrite.Cells(26 + i, 74) = ""
                    shtWrite.Cells(26 + i, 77) = ""
                    shtWrite.Cells(26 + i, 80) = ""
                    shtWrite.Cells(26 + i, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    shtWrite.Cells(26 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                End If
            Else
                ' DBNull clears all six boxes of grid cell 5.
                shtWrite.Cells(26 + i, 71) = ""
                shtWrite.Cells(26 + i, 74) = ""
                shtWrite.Cells(26 + i, 77) = ""
                shtWrite.Cells(26 + i, 80) = ""
                shtWrite.Cells(26 + i, 83) = ""
                shtWrite.Cells(26 + i, 86) = ""
            End If
            ' Grid cell 6 holds one or two digits, right-aligned into columns 89 and 92. For "7",
            ' 89 is blank and 92 gets "7".
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                ' For "12", column 89 gets "1" and column 92 gets "2".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    shtWrite.Cells(26 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    shtWrite.Cells(26 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    shtWrite.Cells(26 + i, 89) = ""
                    shtWrite.Cells(26 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If
            Else
                ' DBNull clears both boxes for grid cell 6.
                shtWrite.Cells(26 + i, 89) = ""
                shtWrite.Cells(26 + i, 92) = ""
            End If


            ' Grid cell 7 holds one to five digits, right-aligned into columns 95 to 107. For
            ' "987", 95 and 98 are blank and 101, 104 and 107 get "9", "8" and "7".
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                ' Five digits fill all five boxes. For "12345", columns 95 to 107 get "1" to "5".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    shtWrite.Cells(26 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(26 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(26 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    shtWrite.Cells(26 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                    shtWrite.Cells(26 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                ' Four digits blank column 95. For "1234", 98 gets "1" and 107 gets "4".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    shtWrite.Cells(26 + i, 95) = ""
                    shtWrite.Cells(26 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(26 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(26 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    shtWrite.Cells(26 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    shtWrite.Cells(26 + i, 95) = ""
                    shtWrite.Cells(26 + i, 98) = ""
                    shtWrite.Cells(26 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(26 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(26 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                ' Two digits fill only columns 104 and 107. For "56", 104 gets "5" and 107 gets
                ' "6".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    shtWrite.Cells(26 + i, 95) = ""
                    shtWrite.Cells(26 + i, 98) = ""
                    shtWrite.Cells(26 + i, 101) = ""
                    shtWrite.Cells(26 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(26 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                ' A single digit leaves only column 107 to fill. Only a lone "0" is blanked, so in
                ' "10" the zero is printed.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    shtWrite.Cells(26 + i, 95) = ""
                    shtWrite.Cells(26 + i, 98) = ""
                    shtWrite.Cells(26 + i, 101) = ""
                    shtWrite.Cells(26 + i, 104) = ""
                    ' A lone "0" is printed as a blank box.
                    shtWrite.Cells(26 + i, 107).Value = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                End If
            Else
                ' DBNull clears all five boxes for grid cell 7.
                shtWrite.Cells(26 + i, 95) = ""
                shtWrite.Cells(26 + i, 98) = ""
                shtWrite.Cells(26 + i, 101) = ""
                shtWrite.Cells(26 + i, 104) = ""
                shtWrite.Cells(26 + i, 107) = ""
            End If
            ' DBNull becomes "", and any other value goes into the cell as it is.
            shtWrite.Cells(26 + i, 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

        Next

        ' Page 2 repeats the service rows 62 rows lower (88 = 26 + 62) with the same columns. The
        ' exception is columns 65 to 86, which are always cleared, so grid cells 4 and 5 appear on
        ' page 1 only.
        For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
            ' Page 2 starts at row 88 = 26 + 62. With 62 or more grid rows, page 1's service rows
            ' reach row 88 and are then overwritten by this loop.
            shtWrite.Cells(88 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
            ' Grid cell 2 is split exactly as on page 1, so it again must not be DBNull.
            shtWrite.Cells(88 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            shtWrite.Cells(88 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
            shtWrite.Cells(88 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
            shtWrite.Cells(88 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
            shtWrite.Cells(88 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
            shtWrite.Cells(88 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            ' The same three length cases as on page 1 fill columns 53 to 62.
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                shtWrite.Cells(88 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(88 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                shtWrite.Cells(88 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                shtWrite.Cells(88 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                shtWrite.Cells(88 + i, 53) = ""
                shtWrite.Cells(88 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(88 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                shtWrite.Cells(88 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            ' Two digits, for example "45", leave 53 and 56 blank and fill 59 and 62.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                shtWrite.Cells(88 + i, 53) = ""
                shtWrite.Cells(88 + i, 56) = ""
                shtWrite.Cells(88 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(88 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

            End If

            '５軽減額65
            shtWrite.Cells(88 + i, 65) = ""
            shtWrite.Cells(88 + i, 68) = ""
            shtWrite.Cells(88 + i, 71) = ""
            shtWrite.Cells(88 + i, 74) = ""
            shtWrite.Cells(88 + i, 77) = ""
            shtWrite.Cells(88 + i, 80) = ""
            shtWrite.Cells(88 + i, 83) = ""
            shtWrite.Cells(88 + i, 86) = ""

            ' Grid cell 6 is handled as on page 1, in columns 89 and 92 of row 88 + i.
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    shtWrite.Cells(88 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    shtWrite.Cells(88 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    shtWrite.Cells(88 + i, 89) = ""
                    shtWrite.Cells(88 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If
            Else
                shtWrite.Cells(88 + i, 89) = ""
                shtWrite.Cells(88 + i, 92) = ""
            End If

            ' Grid cell 7 is handled as on page 1, in columns 95 to 107.
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    shtWrite.Cells(88 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(88 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(88 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    shtWrite.Cells(88 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                    shtWrite.Cells(88 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    shtWrite.Cells(88 + i, 95) = ""
                    shtWrite.Cells(88 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(88 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(88 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    shtWrite.Cells(88 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    shtWrite.Cells(88 + i, 95) = ""
                    shtWrite.Cells(88 + i, 98) = ""
                    shtWrite.Cells(88 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(88 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(88 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    shtWrite.Cells(88 + i, 95) = ""
                    shtWrite.Cells(88 + i, 98) = ""
                    shtWrite.Cells(88 + i, 101) = ""
                    shtWrite.Cells(88 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(88 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    shtWrite.Cells(88 + i, 95) = ""
                    shtWrite.Cells(88 + i, 98) = ""
                    shtWrite.Cells(88 + i, 101) = ""
                    shtWrite.Cells(88 + i, 104) = ""
                    ' As on page 1, a lone "0" is blanked. The character must be a digit for the
                    ' comparison.
                    shtWrite.Cells(88 + i, 107).Value = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))

                End If

            Else
                shtWrite.Cells(88 + i, 95) = ""
                shtWrite.Cells(88 + i, 98) = ""
                shtWrite.Cells(88 + i, 101) = ""
                shtWrite.Cells(88 + i, 104) = ""
                shtWrite.Cells(88 + i, 107) = ""

            End If
            ' IsDBNull is used directly as the condition here. This gives the same result as the
            ' "= True" form on page 1.
            shtWrite.Cells(88 + i, 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
            '５軽減額65
        Next

        ' Page 3 repeats them 124 rows lower (150 = 26 + 124), with the same cleared columns 65 to
        ' 86 as page 2.
        For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
            ' Page 3 starts at row 150 = 88 + 62, with the same columns and rules as page 2.
            shtWrite.Cells(150 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
            shtWrite.Cells(150 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            shtWrite.Cells(150 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
            shtWrite.Cells(150 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
            shtWrite.Cells(150 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
            shtWrite.Cells(150 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
            shtWrite.Cells(150 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
            ' Same length cases for grid cell 3 as on the earlier pages.
            If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                shtWrite.Cells(150 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(150 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                shtWrite.Cells(150 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                shtWrite.Cells(150 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                shtWrite.Cells(150 + i, 53) = ""
                shtWrite.Cells(150 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(150 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                shtWrite.Cells(150 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                shtWrite.Cells(150 + i, 53) = ""
                shtWrite.Cells(150 + i, 56) = ""
                shtWrite.Cells(150 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                shtWrite.Cells(150 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
            End If

            '５軽減額65
            shtWrite.Cells(150 + i, 65) = ""
            shtWrite.Cells(150 + i, 68) = ""
            shtWrite.Cells(150 + i, 71) = ""
            shtWrite.Cells(150 + i, 74) = ""
            shtWrite.Cells(150 + i, 77) = ""
            shtWrite.Cells(150 + i, 80) = ""
            shtWrite.Cells(150 + i, 83) = ""
            shtWrite.Cells(150 + i, 86) = ""

            ' Grid cell 6 again, in columns 89 and 92 of row 150 + i.
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) = False Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                    shtWrite.Cells(150 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    shtWrite.Cells(150 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                    shtWrite.Cells(150 + i, 89) = ""
                    shtWrite.Cells(150 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                End If
            Else
                shtWrite.Cells(150 + i, 89) = ""
                shtWrite.Cells(150 + i, 92) = ""
            End If

            ' Grid cell 7 again, in columns 95 to 107 of row 150 + i.
            If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) = False Then
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                    shtWrite.Cells(150 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(150 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(150 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    shtWrite.Cells(150 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                    shtWrite.Cells(150 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                    shtWrite.Cells(150 + i, 95) = ""
                    shtWrite.Cells(150 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(150 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(150 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                    shtWrite.Cells(150 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                    shtWrite.Cells(150 + i, 95) = ""
                    shtWrite.Cells(150 + i, 98) = ""
                    shtWrite.Cells(150 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(150 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                    shtWrite.Cells(150 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                    shtWrite.Cells(150 + i, 95) = ""
                    shtWrite.Cells(150 + i, 98) = ""
                    shtWrite.Cells(150 + i, 101) = ""
                    shtWrite.Cells(150 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    shtWrite.Cells(150 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                    shtWrite.Cells(150 + i, 95) = ""
                    shtWrite.Cells(150 + i, 98) = ""
                    shtWrite.Cells(150 + i, 101) = ""
                    shtWrite.Cells(150 + i, 104) = ""
                    ' A lone "0" is blanked on page 3 too.
                    shtWrite.Cells(150 + i, 107).Value = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))

                End If
            Else
                shtWrite.Cells(150 + i, 95) = ""
                shtWrite.Cells(150 + i, 98) = ""
                shtWrite.Cells(150 + i, 101) = ""
                shtWrite.Cells(150 + i, 104) = ""
                shtWrite.Cells(150 + i, 107) = ""
            End If
            ' Column 110 takes grid cell 10 as it is, or "" for DBNull.
            shtWrite.Cells(150 + i, 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
            '５軽減額65
        Next
        ' Each page gets a fixed 3 in column 119 and its own number 1, 2 or 3 in column 132.
        shtWrite.Cells(64, 119) = 3
        ' These marker rows are fixed numbers and don't follow the 62-row spacing used above.
        ' Moving a page in the template means editing each pair here.
        shtWrite.Cells(64, 132) = 1

        shtWrite.Cells(128, 119) = 3
        shtWrite.Cells(126, 132) = 2

        shtWrite.Cells(192, 119) = 3
        shtWrite.Cells(192, 132) = 3



        ' With alerts off, SaveAs replaces an existing file of the same name in Documents without
        ' asking. Alerts are switched back on before Quit.
        aplExcel.DisplayAlerts = False
        ' Version is text such as "12.0" and is compared here as a number. Version 12 is Excel
        ' 2007, the first to write .xlsx. On older versions this code saves nothing.
        If aplExcel.Version >= 12 Then
            ' The filled workbook goes back to the user's Documents folder under the same file name.
            PATH = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & _
                "\サービス提供証明書2複数公費1(" & _
                提供サービス_実績フォロー.氏名.Text & _
                "_" & _
                提供サービス_実績フォロー.cbo実施年月.Text & _
                ").xlsx"

            ' This Excel instance is created in this method and opens only this one workbook, so
            ' ActiveWorkbook is wkbWrite.
            aplExcel.ActiveWorkbook.SaveAs(PATH)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' After SaveAs the workbook belongs to the Documents path, so saving on close writes
            ' there again.
            aplExcel.ActiveWorkbook.Close(True)
        End If
        ' Alerts are switched back on whether or not the save branch ran.
        aplExcel.DisplayAlerts = True


        ' Objects are handed over from the innermost outward: sheet, sheets, workbook, workbooks,
        ' then Quit, and the application last.
        MRComObject(shtWrite, False)
        ' The sheets collection goes after the sheet taken from it.
        MRComObject(shtsWrite, False)
        ' The workbook follows its sheets. It has already been closed if the save branch ran.
        MRComObject(wkbWrite, False)
        ' The Workbooks collection is handed over last of the workbook-level objects.
        MRComObject(wkbsWrite, False)

        ' Quit still needs the live application object, so it runs before that object is handed
        ' over.
        aplExcel.Quit()

        ' The application object goes last, after Quit, because every other object was reached
        ' through it.
        MRComObject(aplExcel, False)
    End Sub


End Module
