' Fills a per-person service-provision certificate workbook with figures from one database record
' and saves it back to the same file. The routine opens the existing workbook in the user's
' Documents folder through Excel automation and reads the 様式第四 row for the month and reference
' number on the form. It writes most amounts one character per cell, right-aligned into fixed
' column slots. Each section is repeated for three 64-row blocks of the first sheet. The workbook
' is saved only when Excel reports version 12 or later, and the Finally block quits Excel and
' passes each COM reference to MRComObject.
Imports Microsoft.Office.Interop.Excel

Partial Module 帳票サービス提供証明書6複数公費3作成

    ''' <summary>
    ''' The sub takes no arguments. Its inputs are the 氏名, cbo実施年月 and txt整理番号 texts on
    ''' 提供サービス_実績フォロー, and its only output is the updated workbook file. Those controls must be
    ''' filled before the call, because both the file name and the query are built from them.
    ''' </summary>
    Sub 様式第四の二2()
        ' The connection is created inside Try and is disposed in Finally only if it was assigned.
        ' A failure before it is created therefore skips the dispose.
        Dim ExTBL As OleDb.OleDbConnection
        'アダプタ
        Dim ExAdapter As OleDb.OleDbDataAdapter
        'テーブル
        Dim ExTable As DataTable

        '確認用：エクセルのハンドルを取得するために追加、バージョンチェックをする為
        Dim ExcelApp As Microsoft.Office.Interop.Excel.Application
        ' The collection, workbook, sheets and sheet objects are each held in their own variable,
        ' so every level can be passed to MRComObject on its own at the end.
        Dim ExcelBooks As Workbooks
        Dim ExcelBook As Workbook
        Dim ExcelFNM As String
        Dim ExcelSheet As Worksheet
        Dim ExcelSheets As Sheets

        ' Each counter drives one section loop from 1 to 3 and picks the block by adding
        ' 64*(counter-1) rows. Passes 1, 2 and 3 therefore land 0, 64 and 128 rows below the base
        ' row.
        Dim i, k, l, m, o, p, q, r, s As Integer
        ' This is filled only in the save branch, where it holds the path passed to SaveAs.
        Dim strFolderPath As String '20160331

        ' The Excel instance is created before Try so that the Finally block can always reach it
        ' to call Quit. If this constructor throws, nothing else in the sub runs.
        ExcelApp = New Microsoft.Office.Interop.Excel.Application
        Try
        ExcelBooks = ExcelApp.Workbooks
        ' The path joins the Documents folder, a fixed prefix, the form's name text and its month
        ' text. For example, 氏名 "A" and month "X" give "...\サービス提供証明書6複数公費1(A_X).xlsx". The file
        ' must already exist: Open throws otherwise, and control passes straight to Finally.
        ExcelFNM = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書6複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly. It is passed as False so the workbook can later be
        ' written back with SaveAs.
        ExcelBook = ExcelBooks.Open(ExcelFNM, , False)
        '2行追加
        ExcelSheets = ExcelBook.Worksheets
        ' All writes go to the first worksheet, chosen by index rather than by name.
        ExcelSheet = ExcelSheets.Item(1)

        'Excelを不可視に設定する
        ExcelApp.Visible = False

        '2行追加
        ExcelApp.Visible = False

        ' The database location is fixed. If the file is absent, the Open call below throws and
        ' nothing is written to the sheet.
        Const path As String = "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"

        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so this connection
        ' opens only when the program runs as 32-bit.
        ExTBL = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path)
        ExTBL.Open()

        'アダプタの作成
        ExAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ExTBL)
        ' OLE DB binds parameters by position, so "@実施年月" is only a label and this value fills the
        ' single "?" placeholder. 整理番号 is placed into the SQL text through Val, which reads
        ' leading digits and returns 0 when there are none. For example, "12a" becomes 12 and
        ' "abc" becomes 0.
        ExAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        'データテーブル設定
        ExTable = New DataTable
        ' Fill uses the connection already opened above. Every later read takes only the first
        ' returned row, ExTable(0). If no row matches, that first lookup throws and Finally runs
        ' with nothing saved.
        ExAdapter.Fill(ExTable)

        ' Cells(row, column) takes 1-based numbers. Offsets such as 6+49 are written as sums, and
        ' digit slots sit 5 columns apart in some sections and 3 apart in others.
        With ExcelSheet
            ' Only passes 1 and 2 write anything. On pass 3 neither branch matches, so row 180
            ' receives nothing from this loop and keeps what the template holds.
            For i = 1 To 3       ',1260-1318
                If i = 1 Then
                    ' ToString turns a DBNull value into an empty string, and IsDBNull is False
                    ' for any string, so this branch runs every time. A null amount therefore
                    ' writes "" into all six cells.
                    If Not IsDBNull(ExTable(0).Item("保険請求額公費分").ToString) Then
                        ' Row 52 holds six slots at columns 55, 60, 65, 70, 75 and 80, with the
                        ' ones digit in column 80. Each nested IIf tests the text length to pick
                        ' which character belongs in its slot. For "12345" the slots get "", "1",
                        ' "2", "3", "4", "5". A value longer than six characters gets only its
                        ' last character, in column 80.
                        .Cells(2 + 50 + 64 * (i - 1), 6 + 49).Value = IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 6, Left(ExTable(0).Item("保険請求額公費分").ToString, 1), "")    '10
                        ' IIf evaluates every branch, but Mid and Left on a short string return ""
                        ' rather than failing. The unused branches are therefore harmless for any
                        ' length.
                        .Cells(2 + 50 + 64 * (i - 1), 6 + 54).Value = IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 6, Mid(ExTable(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 5, Left(ExTable(0).Item("保険請求額公費分").ToString, 1), "")) '20
                        .Cells(2 + 50 + 64 * (i - 1), 6 + 59).Value = IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 6, Mid(ExTable(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 5, Mid(ExTable(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 4, Left(ExTable(0).Item("保険請求額公費分").ToString, 1), "")))  '30
                        .Cells(2 + 50 + 64 * (i - 1), 6 + 64).Value = IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 6, Mid(ExTable(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 5, Mid(ExTable(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 4, Mid(ExTable(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 3, Left(ExTable(0).Item("保険請求額公費分").ToString, 1), ""))))
                        .Cells(2 + 50 + 64 * (i - 1), 6 + 69).Value = IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 6, Mid(ExTable(0).Item("保険請求額公費分").ToString, 5, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 5, Mid(ExTable(0).Item("保険請求額公費分").ToString, 4, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 4, Mid(ExTable(0).Item("保険請求額公費分").ToString, 3, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 3, Mid(ExTable(0).Item("保険請求額公費分").ToString, 2, 1), IIf(Len(ExTable(0).Item("保険請求額公費分").ToString) = 2, Left(ExTable(0).Item("保険請求額公費分").ToString, 1), "")))))  '50
                        ' The last slot is written without a length test and always takes the
                        ' final character, so a one-digit amount such as "7" shows only in column
                        ' 80.
                        .Cells(2 + 50 + 64 * (i - 1), 6 + 74).Value = Right(ExTable(0).Item("保険請求額公費分").ToString, 1)   '51
                    End If
                End If
                If i = 2 Then
                    ' k is the second public-scheme share: Int(units × unit price × (公費2給付率 −
                    ' 保険給付率) / 100) − 利用者負担額公費分. Both rates are read as the percents
                    ' they are stored as. Example:
                    ' 1000 units × 10 × (100 − 90) / 100 = 1000, and 1000 − 200 = 800. Int
                    ' rounds toward negative infinity, so Int(-0.5) is -1. CDbl throws if any of
                    ' these columns is empty or not numeric.
                    k = Int(CDbl(ExTable(0).Item("給付単位数公費分").ToString) * CDbl(ExTable(0).Item("単位数単価").ToString) * (Val(ExTable(0).Item("公費2給付率").ToString) - Val(CDbl(ExTable(0).Item("保険給付率").ToString))) / 100) - CDbl(ExTable(0).Item("利用者負担額公費分").ToString)
                    ' The computed k is split with the same right-aligned scheme on row 116
                    ' (52+64). CStr(k) counts a minus sign as a character, so -800 has length 4:
                    ' column 65 gets "-", and columns 70, 75 and 80 get 8, 0 and 0. With k = 800,
                    ' only columns 70, 75 and 80 are filled.
                    .Cells(2 + 50 + 64 * (i - 1), 6 + 49).Value = IIf(Len(CStr(k)) = 6, Left(k, 1), "")    '10
                    .Cells(2 + 50 + 64 * (i - 1), 6 + 54).Value = IIf(Len(CStr(k)) = 6, Mid(k, 2, 1), IIf(Len(CStr(k)) = 5, Left(k, 1), "")) '20
                    .Cells(2 + 50 + 64 * (i - 1), 6 + 59).Value = IIf(Len(CStr(k)) = 6, Mid(k, 3, 1), IIf(Len(CStr(k)) = 5, Mid(k, 2, 1), IIf(Len(CStr(k)) = 4, Left(k, 1), "")))  '30
                    .Cells(2 + 50 + 64 * (i - 1), 6 + 64).Value = IIf(Len(CStr(k)) = 6, Mid(k, 4, 1), IIf(Len(CStr(k)) = 5, Mid(k, 3, 1), IIf(Len(CStr(k)) = 4, Mid(k, 2, 1), IIf(Len(CStr(k)) = 3, Left(k, 1), ""))))
                    .Cells(2 + 50 + 64 * (i - 1), 6 + 69).Value = IIf(Len(CStr(k)) = 6, Mid(k, 5, 1), IIf(Len(CStr(k)) = 5, Mid(k, 4, 1), IIf(Len(CStr(k)) = 4, Mid(k, 3, 1), IIf(Len(CStr(k)) = 3, Mid(k, 2, 1), IIf(Len(CStr(k)) = 2, Left(k, 1), ""))))) '50
                    ' Right converts k to text and takes its ones digit, so k = 0 prints a single
                    ' "0" in column 80.
                    .Cells(2 + 50 + 64 * (i - 1), 6 + 74).Value = Right(k, 1)   '51
                End If
            Next i


            ' This loop puts the user's insurance share on rows 53, 117 and 181, at columns 25 to
            ' 50 in steps of 5, on all three passes. It uses the same six-slot right-aligned split
            ' as the public-scheme amount above.
            For l = 1 To 3       ',1260-1318
                ' As with the earlier guard, the test is on a string and always passes. A null
                ' column leaves all six slots empty.
                If Not IsDBNull(ExTable(0).Item("利用者負担額保険分").ToString) Then
                    .Cells(3 + 50 + 64 * (l - 1), 6 + 19).Value = IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 6, Left(ExTable(0).Item("利用者負担額保険分").ToString, 1), "")   '5
                    .Cells(3 + 50 + 64 * (l - 1), 6 + 24).Value = IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 6, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 5, Left(ExTable(0).Item("利用者負担額保険分").ToString, 1), "")) '10
                    .Cells(3 + 50 + 64 * (l - 1), 6 + 29).Value = IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 6, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 5, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 4, Left(ExTable(0).Item("利用者負担額保険分").ToString, 1), "")))  '20
                    .Cells(3 + 50 + 64 * (l - 1), 6 + 34).Value = IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 6, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 5, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 4, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 3, Left(ExTable(0).Item("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(3 + 50 + 64 * (l - 1), 6 + 39).Value = IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 6, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 5, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 4, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 3, Mid(ExTable(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(ExTable(0).Item("利用者負担額保険分").ToString) = 2, Left(ExTable(0).Item("利用者負担額保険分").ToString, 1), "")))))  '50
                    ' The ones digit goes in column 50. It is written for every length, including
                    ' values longer than six characters.
                    .Cells(3 + 50 + 64 * (l - 1), 6 + 44).Value = Right(ExTable(0).Item("利用者負担額保険分").ToString, 1)
                End If
            Next l

            ' This writes the user's public-scheme share into columns 55 to 80 on the same rows as
            ' the loop above. The condition tests the text of 保険請求額公費分. That text is never DBNull,
            ' so the six cells are written on every pass.
            For m = 1 To 3       ',1260-1318
                If Not IsDBNull(ExTable(0).Item("保険請求額公費分").ToString) Then
                    .Cells(3 + 50 + 64 * (m - 1), 6 + 49).Value = IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 6, Left(ExTable(0).Item("利用者負担額公費分").ToString, 1), "")    '10
                    .Cells(3 + 50 + 64 * (m - 1), 6 + 54).Value = IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 6, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 5, Left(ExTable(0).Item("利用者負担額公費分").ToString, 1), "")) '20
                    .Cells(3 + 50 + 64 * (m - 1), 6 + 59).Value = IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 6, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 5, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 4, Left(ExTable(0).Item("利用者負担額公費分").ToString, 1), "")))  '30
                    .Cells(3 + 50 + 64 * (m - 1), 6 + 64).Value = IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 6, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 5, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 4, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 3, Left(ExTable(0).Item("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(3 + 50 + 64 * (m - 1), 6 + 69).Value = IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 6, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 5, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 4, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 3, Mid(ExTable(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(ExTable(0).Item("利用者負担額公費分").ToString) = 2, Left(ExTable(0).Item("利用者負担額公費分").ToString, 1), "")))))  '50
                    .Cells(3 + 50 + 64 * (m - 1), 6 + 74).Value = Right(ExTable(0).Item("利用者負担額公費分").ToString, 1)   '51
                End If
            Next m


            ' This puts the total service units on rows 31, 95 and 159, at columns 71 to 86 in
            ' steps of 3. There is no guard here, so a null total becomes "" in every slot, and
            ' only lengths up to six are spread over the slots.
            For o = 1 To 3       ',244-250
                .Cells(1 + 30 + 64 * (o - 1), 34 + 37).Value = IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 6, Left(ExTable(0).Item("サービス単位数合計").ToString, 1), "")   '10
                .Cells(1 + 30 + 64 * (o - 1), 34 + 40).Value = IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 6, Mid(ExTable(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 5, Left(ExTable(0).Item("サービス単位数合計").ToString, 1), "")) '20
                .Cells(1 + 30 + 64 * (o - 1), 34 + 43).Value = IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 6, Mid(ExTable(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 5, Mid(ExTable(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 4, Left(ExTable(0).Item("サービス単位数合計").ToString, 1), "")))  '30
                .Cells(1 + 30 + 64 * (o - 1), 34 + 46).Value = IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 6, Mid(ExTable(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 5, Mid(ExTable(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 4, Mid(ExTable(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 3, Left(ExTable(0).Item("サービス単位数合計").ToString, 1), ""))))
                .Cells(1 + 30 + 64 * (o - 1), 34 + 49).Value = IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 6, Mid(ExTable(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 5, Mid(ExTable(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 4, Mid(ExTable(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 3, Mid(ExTable(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(ExTable(0).Item("サービス単位数合計").ToString) = 2, Left(ExTable(0).Item("サービス単位数合計").ToString, 1), "")))))  '50
                .Cells(1 + 30 + 64 * (o - 1), 34 + 52).Value = Right(ExTable(0).Item("サービス単位数合計").ToString, 1)   '51
            Next o

            ' This total gets five slots, at columns 95 to 107 in steps of 3. A five-character
            ' value fills all of them, and a six-character value shows only its last digit in
            ' column 107.
            For p = 1 To 3       ',244-250
                .Cells(1 + 30 + 64 * (p - 1), 34 + 61).Value = IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 5, Left(ExTable(0).Item("公費対象単位数合計").ToString, 1), "")   '10
                .Cells(1 + 30 + 64 * (p - 1), 34 + 64).Value = IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 5, Mid(ExTable(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 4, Left(ExTable(0).Item("公費対象単位数合計").ToString, 1), "")) '20
                .Cells(1 + 30 + 64 * (p - 1), 34 + 67).Value = IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 5, Mid(ExTable(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 4, Mid(ExTable(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 3, Left(ExTable(0).Item("公費対象単位数合計").ToString, 1), "")))  '30
                .Cells(1 + 30 + 64 * (p - 1), 34 + 70).Value = IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 5, Mid(ExTable(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 4, Mid(ExTable(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 3, Mid(ExTable(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(ExTable(0).Item("公費対象単位数合計").ToString) = 2, Left(ExTable(0).Item("公費対象単位数合計").ToString, 1), ""))))
                .Cells(1 + 30 + 64 * (p - 1), 34 + 73).Value = Right(ExTable(0).Item("公費対象単位数合計").ToString, 1)   '51
                ' The text is compared with the number 0, so VB converts it to a number. "0" or
                ' "00" counts as zero, and all five slots are then cleared, so a zero total prints
                ' blank instead of a lone 0 in column 107. Empty or non-numeric text cannot be
                ' converted and throws here.
                If ExTable(0).Item("公費対象単位数合計").ToString = 0 Then
                    .Cells(1 + 30 + 64 * (p - 1), 34 + 61).Value = "" '20180810追加　空白に
                    .Cells(1 + 30 + 64 * (p - 1), 34 + 64).Value = ""
                    .Cells(1 + 30 + 64 * (p - 1), 34 + 67).Value = ""  '30
                    .Cells(1 + 30 + 64 * (p - 1), 34 + 70).Value = ""
                    .Cells(1 + 30 + 64 * (p - 1), 34 + 73).Value = ""   '51
                End If
            Next p

            ' Each pass fills the block's treatment area, rows 33 to 43 of that block. This
            ' includes the disease names, start dates, management units, itemised points, visit
            ' days and institution names.
            For q = 1 To 3       ',280-299
                ' The three disease names go to rows 33, 34 and 35 in column 23. The IsDBNull test
                ' on the string never selects "", but a null field still arrives as "" through
                ' ToString.
                .Cells(3 + 30 + 64 * (q - 1), 23).Value = IIf(IsDBNull(ExTable(0).Item("緊急時傷病名1").ToString), "", ExTable(0).Item("緊急時傷病名1").ToString)
                .Cells(4 + 30 + 64 * (q - 1), 23).Value = IIf(IsDBNull(ExTable(0).Item("緊急時傷病名2").ToString), "", ExTable(0).Item("緊急時傷病名2").ToString)
                .Cells(5 + 30 + 64 * (q - 1), 23).Value = IIf(IsDBNull(ExTable(0).Item("緊急時傷病名3").ToString), "", ExTable(0).Item("緊急時傷病名3").ToString)

                ' Only characters 2, 3, 5, 6 and 8 and the last character are copied, to columns
                ' 100, 105, 115, 120, 130 and 135. Characters 1, 4 and 7 are skipped. For example,
                ' "x12x34x56" fills the six cells with 1, 2, 3, 4, 5 and 6. With an
                ' eight-character value, character 8 and the last character are the same, so it
                ' appears twice. A null date gives "" in every cell.
                If Not IsDBNull(ExTable(0).Item("緊急治療開始年月日1").ToString) Then   '訓　20180810緊急コード追加
                    .Cells(3 + 30 + 64 * (q - 1), 32 + 68).Value = Mid(ExTable(0).Item("緊急治療開始年月日1").ToString, 2, 1) '274
                    .Cells(3 + 30 + 64 * (q - 1), 32 + 73).Value = Mid(ExTable(0).Item("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(3 + 30 + 64 * (q - 1), 32 + 83).Value = Mid(ExTable(0).Item("緊急治療開始年月日1").ToString, 5, 1)  '278
                    .Cells(3 + 30 + 64 * (q - 1), 32 + 88).Value = Mid(ExTable(0).Item("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(3 + 30 + 64 * (q - 1), 32 + 98).Value = Mid(ExTable(0).Item("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(3 + 30 + 64 * (q - 1), 32 + 103).Value = Right(ExTable(0).Item("緊急治療開始年月日1").ToString, 1)
                End If
                ' The second date uses the same character positions and columns, one row lower
                ' (row 34 of the block).
                If Not IsDBNull(ExTable(0).Item("緊急治療開始年月日2").ToString) Then
                    .Cells(4 + 30 + 64 * (q - 1), 32 + 68).Value = Mid(ExTable(0).Item("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(4 + 30 + 64 * (q - 1), 32 + 73).Value = Mid(ExTable(0).Item("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(4 + 30 + 64 * (q - 1), 32 + 83).Value = Mid(ExTable(0).Item("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(4 + 30 + 64 * (q - 1), 32 + 88).Value = Mid(ExTable(0).Item("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(4 + 30 + 64 * (q - 1), 32 + 98).Value = Mid(ExTable(0).Item("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(4 + 30 + 64 * (q - 1), 32 + 103).Value = Right(ExTable(0).Item("緊急治療開始年月日2").ToString, 1)
                End If
                ' The third date uses the same character positions and columns on row 35 of the
                ' block.
                If Not IsDBNull(ExTable(0).Item("緊急治療開始年月日3").ToString) Then
                    .Cells(5 + 30 + 64 * (q - 1), 32 + 68).Value = Mid(ExTable(0).Item("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(5 + 30 + 64 * (q - 1), 32 + 73).Value = Mid(ExTable(0).Item("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(5 + 30 + 64 * (q - 1), 32 + 83).Value = Mid(ExTable(0).Item("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(5 + 30 + 64 * (q - 1), 32 + 88).Value = Mid(ExTable(0).Item("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(5 + 30 + 64 * (q - 1), 32 + 98).Value = Mid(ExTable(0).Item("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(5 + 30 + 64 * (q - 1), 32 + 103).Value = Right(ExTable(0).Item("緊急治療開始年月日3").ToString, 1)
                End If

                ' Row 36 takes the management unit total in column 36 and the unit count in column
                ' 54. Both are written as whole text, not split into digits.
                If Not IsDBNull(ExTable(0).Item("緊急時治療管理単位数計").ToString) Then .Cells(6 + 30 + 64 * (q - 1), 36).Value = ExTable(0).Item("緊急時治療管理単位数計").ToString  '848
                If Not IsDBNull(ExTable(0).Item("緊急時治療管理単位数").ToString) Then .Cells(6 + 30 + 64 * (q - 1), 54).Value = ExTable(0).Item("緊急時治療管理単位数").ToString  '848
                ' The day is split into two slots, tens in column 72 and ones in column 76. "7"
                ' gives "" and "7", "15" gives "1" and "5", and a longer text shows only its last
                ' character.
                If Not IsDBNull(ExTable(0).Item("緊急時治療管理日").ToString) Then
                    .Cells(6 + 30 + 64 * (q - 1), 72).Value = IIf(Len(ExTable(0).Item("緊急時治療管理日").ToString) = 2, Left(ExTable(0).Item("緊急時治療管理日").ToString, 1), "")
                    .Cells(6 + 30 + 64 * (q - 1), 76).Value = Right(ExTable(0).Item("緊急時治療管理日").ToString, 1)
                End If

                ' Rows 37 to 41 of the block take five itemised point values in column 36, each
                ' written as whole text.
                If Not IsDBNull(ExTable(0).Item("リハビリテーション").ToString) Then .Cells(7 + 30 + 64 * (q - 1), 36).Value = ExTable(0).Item("リハビリテーション").ToString '694
                If Not IsDBNull(ExTable(0).Item("処置").ToString) Then .Cells(8 + 30 + 64 * (q - 1), 36).Value = ExTable(0).Item("処置").ToString  '722
                If Not IsDBNull(ExTable(0).Item("手術").ToString) Then .Cells(9 + 30 + 64 * (q - 1), 36).Value = ExTable(0).Item("手術").ToString  '836
                If Not IsDBNull(ExTable(0).Item("麻酔").ToString) Then .Cells(10 + 30 + 64 * (q - 1), 36).Value = ExTable(0).Item("麻酔").ToString  '853
                If Not IsDBNull(ExTable(0).Item("放射線治療").ToString) Then .Cells(11 + 30 + 64 * (q - 1), 36).Value = ExTable(0).Item("放射線治療").ToString  '861
                ' Row 42 gets the sum of the five items, not the stored 合計 value, which is only
                ' read for the guard. Val turns empty text into 0 and stops at the first
                ' non-numeric character. For example, "120", "" and "30" give 150, and "12x"
                ' counts as 12.
                If Not IsDBNull(ExTable(0).Item("合計").ToString) Then
                    .Cells(12 + 30 + 64 * (q - 1), 36).Value = IIf(IsDBNull(ExTable(0).Item("リハビリテーション").ToString), 0, Val(ExTable(0).Item("リハビリテーション").ToString)) +
                                                               IIf(IsDBNull(ExTable(0).Item("処置").ToString), 0, Val(ExTable(0).Item("処置").ToString)) +
                                                               IIf(IsDBNull(ExTable(0).Item("手術").ToString), 0, Val(ExTable(0).Item("手術").ToString)) +
                                                               IIf(IsDBNull(ExTable(0).Item("麻酔").ToString), 0, Val(ExTable(0).Item("麻酔").ToString)) +
                                                               IIf(IsDBNull(ExTable(0).Item("放射線治療").ToString), 0, Val(ExTable(0).Item("放射線治療").ToString))
                End If
                ' The visit day count is split the same way as the management day: tens in column
                ' 19 and ones in column 23 of row 43.
                If Not IsDBNull(ExTable(0).Item("往診日数").ToString) Then
                    .Cells(13 + 30 + 64 * (q - 1), 19).Value = IIf(Len(ExTable(0).Item("往診日数").ToString) = 2, Left(ExTable(0).Item("往診日数").ToString, 1), "")  '961
                    .Cells(13 + 30 + 64 * (q - 1), 23).Value = Right(ExTable(0).Item("往診日数").ToString, 1) '963
                End If
                ' The visiting institution name goes as whole text in column 44 on the same row.
                If Not IsDBNull(ExTable(0).Item("往診医療機関名").ToString) Then .Cells(13 + 30 + 64 * (q - 1), 44).Value = ExTable(0).Item("往診医療機関名").ToString  '969
                ' The outpatient day count uses the same two-slot split, in columns 91 and 95.
                If Not IsDBNull(ExTable(0).Item("通院日数").ToString) Then
                    .Cells(13 + 30 + 64 * (q - 1), 91).Value = IIf(Len(ExTable(0).Item("通院日数").ToString) = 2, Left(ExTable(0).Item("通院日数").ToString, 1), "")  '827
                    .Cells(13 + 30 + 64 * (q - 1), 95).Value = Right(ExTable(0).Item("通院日数").ToString, 1) '829
                End If

                ' The outpatient institution name is written whole in column 116 of row 43.
                If Not IsDBNull(ExTable(0).Item("通院医療機関名").ToString) Then .Cells(13 + 30 + 64 * (q - 1), 116).Value = ExTable(0).Item("通院医療機関名").ToString
                ' The remarks text goes to row 38 at column 54. That is the same row as the 処置
                ' value in column 36, so the two share one line of the sheet.
                If Not IsDBNull(ExTable(0).Item("摘要").ToString) Then .Cells(8 + 30 + 64 * (q - 1), 54).Value = ExTable(0).Item("摘要").ToString
            Next q

            ' The four service lines occupy rows 56 to 59 of each block, one row per numbered
            ' column set. This loop writes each line's description in column 6 and its code in
            ' columns 25 to 40.
            For r = 1 To 3  'D列サービスコード ',1260-1318
                If Not IsDBNull(ExTable(0).Item("サービス内容1").ToString) Then
                    ' Like with a leading "*" is a suffix match. Text of at least five characters
                    ' ending in 食費 is shortened to "食費". Otherwise, text ending in 室 becomes
                    ' "居住費", and anything else is written unchanged. A four-character text ending
                    ' in 食費 fails the length test and, since it cannot also end in 室, is written
                    ' as is.
                    .Cells(56 + 64 * (r - 1), 6 + 0).Value = IIf(Len(ExTable(0).Item("サービス内容1").ToString) >= 5 And ExTable(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(ExTable(0).Item("サービス内容1").ToString Like "*室", "居住費", ExTable(0).Item("サービス内容1").ToString))    '10
                End If
                If Not IsDBNull(ExTable(0).Item("サービス内容2").ToString) Then
                    .Cells(57 + 64 * (r - 1), 6 + 0).Value = IIf(Len(ExTable(0).Item("サービス内容2").ToString) >= 5 And ExTable(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(ExTable(0).Item("サービス内容2").ToString Like "*室", "居住費", ExTable(0).Item("サービス内容2").ToString))    '10
                End If
                If Not IsDBNull(ExTable(0).Item("サービス内容3").ToString) Then
                    .Cells(58 + 64 * (r - 1), 6 + 0).Value = IIf(Len(ExTable(0).Item("サービス内容3").ToString) >= 5 And ExTable(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(ExTable(0).Item("サービス内容3").ToString Like "*室", "居住費", ExTable(0).Item("サービス内容3").ToString))    '10
                End If
                If Not IsDBNull(ExTable(0).Item("サービス内容4").ToString) Then
                    .Cells(59 + 64 * (r - 1), 6 + 0).Value = IIf(Len(ExTable(0).Item("サービス内容4").ToString) >= 5 And ExTable(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(ExTable(0).Item("サービス内容4").ToString Like "*室", "居住費", ExTable(0).Item("サービス内容4").ToString))    '10
                End If

                ' The code is spread one character per cell across columns 25, 28, 31, 34, 37 and
                ' 40. A six-character code fills each slot once. A shorter code such as "1234"
                ' gives 1, 2, 3, 4, "" and 4, because Mid past the end is empty while Right
                ' repeats the last character.
                If Not IsDBNull(ExTable(0).Item("サービスコード1").ToString) Then
                    .Cells(56 + 64 * (r - 1), 6 + 19).Value = Left(ExTable(0).Item("サービスコード1").ToString, 1)    '10
                    .Cells(56 + 64 * (r - 1), 6 + 22).Value = Mid(ExTable(0).Item("サービスコード1").ToString, 2, 1)     '10
                    .Cells(56 + 64 * (r - 1), 6 + 25).Value = Mid(ExTable(0).Item("サービスコード1").ToString, 3, 1)     '10
                    .Cells(56 + 64 * (r - 1), 6 + 28).Value = Mid(ExTable(0).Item("サービスコード1").ToString, 4, 1)     '10
                    .Cells(56 + 64 * (r - 1), 6 + 31).Value = Mid(ExTable(0).Item("サービスコード1").ToString, 5, 1)     '10
                    .Cells(56 + 64 * (r - 1), 6 + 34).Value = Right(ExTable(0).Item("サービスコード1").ToString, 1)     '10
                End If

                ' The second line's code uses the same character split on row 57 of the block.
                If Not IsDBNull(ExTable(0).Item("サービスコード2").ToString) Then
                    .Cells(57 + 64 * (r - 1), 6 + 19).Value = Left(ExTable(0).Item("サービスコード2").ToString, 1)     '10
                    .Cells(57 + 64 * (r - 1), 6 + 22).Value = Mid(ExTable(0).Item("サービスコード2").ToString, 2, 1)      '10
                    .Cells(57 + 64 * (r - 1), 6 + 25).Value = Mid(ExTable(0).Item("サービスコード2").ToString, 3, 1)      '10
                    .Cells(57 + 64 * (r - 1), 6 + 28).Value = Mid(ExTable(0).Item("サービスコード2").ToString, 4, 1)      '10
                    .Cells(57 + 64 * (r - 1), 6 + 31).Value = Mid(ExTable(0).Item("サービスコード2").ToString, 5, 1)      '10
                    .Cells(57 + 64 * (r - 1), 6 + 34).Value = Right(ExTable(0).Item("サービスコード2").ToString, 1)      '10
                End If

                ' The third line's code uses the same split on row 58.
                If Not IsDBNull(ExTable(0).Item("サービスコード3").ToString) Then
                    .Cells(58 + 64 * (r - 1), 6 + 19).Value = Left(ExTable(0).Item("サービスコード3").ToString, 1)     '10
                    .Cells(58 + 64 * (r - 1), 6 + 22).Value = Mid(ExTable(0).Item("サービスコード3").ToString, 2, 1)     '10
                    .Cells(58 + 64 * (r - 1), 6 + 25).Value = Mid(ExTable(0).Item("サービスコード3").ToString, 3, 1)     '10
                    .Cells(58 + 64 * (r - 1), 6 + 28).Value = Mid(ExTable(0).Item("サービスコード3").ToString, 4, 1)     '10
                    .Cells(58 + 64 * (r - 1), 6 + 31).Value = Mid(ExTable(0).Item("サービスコード3").ToString, 5, 1)     '10
                    .Cells(58 + 64 * (r - 1), 6 + 34).Value = Right(ExTable(0).Item("サービスコード3").ToString, 1)     '10
                End If
                ' The fourth line's code uses the same split on row 59.
                If Not IsDBNull(ExTable(0).Item("サービスコード4").ToString) Then
                    .Cells(59 + 64 * (r - 1), 6 + 19).Value = Left(ExTable(0).Item("サービスコード4").ToString, 1) '151
                    .Cells(59 + 64 * (r - 1), 6 + 22).Value = Mid(ExTable(0).Item("サービスコード4").ToString, 2, 1)  '156
                    .Cells(59 + 64 * (r - 1), 6 + 25).Value = Mid(ExTable(0).Item("サービスコード4").ToString, 3, 1)  '159
                    .Cells(59 + 64 * (r - 1), 6 + 28).Value = Mid(ExTable(0).Item("サービスコード4").ToString, 4, 1)  '160
                    .Cells(59 + 64 * (r - 1), 6 + 31).Value = Mid(ExTable(0).Item("サービスコード4").ToString, 5, 1)  '161
                    .Cells(59 + 64 * (r - 1), 6 + 34).Value = Right(ExTable(0).Item("サービスコード4").ToString, 1)   '163
                End If
            Next r

            ' Unlike the earlier guards, these tests check the raw field, so a null field skips
            ' its cells and they keep the template's content. Each service row then gets the unit
            ' price, limit amount, days and cost amount.
            For s = 1 To 3  'E列 ',1260-1318
                If Not IsDBNull(ExTable(0).Item("費用単価1")) Then
                    ' The unit price has four right-aligned slots, at columns 43, 46, 49 and 52.
                    ' Lengths 2 to 4 fill from the right; for example, "1200" gives 1, 2, 0, 0 and
                    ' "80" gives "", "", 8, 0.
                    .Cells(56 + 64 * (s - 1), 43).Value = IIf(Len(ExTable(0).Item("費用単価1").ToString) = 4, Left(ExTable(0).Item("費用単価1").ToString, 1), "")    '10
                    .Cells(56 + 64 * (s - 1), 46).Value = IIf(Len(ExTable(0).Item("費用単価1").ToString) = 4, Mid(ExTable(0).Item("費用単価1").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用単価1").ToString) = 3, Left(ExTable(0).Item("費用単価1").ToString, 1), "")) '20
                    .Cells(56 + 64 * (s - 1), 49).Value = IIf(Len(ExTable(0).Item("費用単価1").ToString) = 4, Mid(ExTable(0).Item("費用単価1").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用単価1").ToString) = 3, Mid(ExTable(0).Item("費用単価1").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用単価1").ToString) = 2, Left(ExTable(0).Item("費用単価1").ToString, 1), "")))  '30
                    ' CDbl converts the text so that a zero value leaves the ones slot blank. A
                    ' value of "0" therefore prints nothing at all, since the other slots are
                    ' already empty for one character. Non-numeric, non-null text throws here.
                    .Cells(56 + 64 * (s - 1), 52).Value = IIf(CDbl(ExTable(0).Item("費用単価1").ToString) = 0, "", Right(ExTable(0).Item("費用単価1").ToString, 1))
                End If

                ' The second line's unit price is written on row 57 with the same four-slot rules.
                If Not IsDBNull(ExTable(0).Item("費用単価2")) Then
                    .Cells(57 + 64 * (s - 1), 43).Value = IIf(Len(ExTable(0).Item("費用単価2").ToString) = 4, Left(ExTable(0).Item("費用単価2").ToString, 1), "")    '10
                    .Cells(57 + 64 * (s - 1), 46).Value = IIf(Len(ExTable(0).Item("費用単価2").ToString) = 4, Mid(ExTable(0).Item("費用単価2").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用単価2").ToString) = 3, Left(ExTable(0).Item("費用単価2").ToString, 1), "")) '20
                    .Cells(57 + 64 * (s - 1), 49).Value = IIf(Len(ExTable(0).Item("費用単価2").ToString) = 4, Mid(ExTable(0).Item("費用単価2").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用単価2").ToString) = 3, Mid(ExTable(0).Item("費用単価2").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用単価2").ToString) = 2, Left(ExTable(0).Item("費用単価2").ToString, 1), "")))  '30
                    .Cells(57 + 64 * (s - 1), 52).Value = IIf(CDbl(ExTable(0).Item("費用単価2").ToString) = 0, "", Right(ExTable(0).Item("費用単価2").ToString, 1))
                End If

                ' The third line's unit price is written on row 58 with the same rules.
                If Not IsDBNull(ExTable(0).Item("費用単価3")) Then
                    .Cells(58 + 64 * (s - 1), 43).Value = IIf(Len(ExTable(0).Item("費用単価3").ToString) = 4, Left(ExTable(0).Item("費用単価3").ToString, 1), "")    '10
                    .Cells(58 + 64 * (s - 1), 46).Value = IIf(Len(ExTable(0).Item("費用単価3").ToString) = 4, Mid(ExTable(0).Item("費用単価3").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用単価3").ToString) = 3, Left(ExTable(0).Item("費用単価3").ToString, 1), "")) '20
                    .Cells(58 + 64 * (s - 1), 49).Value = IIf(Len(ExTable(0).Item("費用単価3").ToString) = 4, Mid(ExTable(0).Item("費用単価3").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用単価3").ToString) = 3, Mid(ExTable(0).Item("費用単価3").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用単価3").ToString) = 2, Left(ExTable(0).Item("費用単価3").ToString, 1), "")))  '30
                    .Cells(58 + 64 * (s - 1), 52).Value = IIf(CDbl(ExTable(0).Item("費用単価3").ToString) = 0, "", Right(ExTable(0).Item("費用単価3").ToString, 1))
                End If

                ' The fourth line's unit price is written on row 59 with the same rules.
                If Not IsDBNull(ExTable(0).Item("費用単価4")) Then
                    .Cells(59 + 64 * (s - 1), 43).Value = IIf(Len(ExTable(0).Item("費用単価4").ToString) = 4, Left(ExTable(0).Item("費用単価4").ToString, 1), "") '151
                    .Cells(59 + 64 * (s - 1), 46).Value = IIf(Len(ExTable(0).Item("費用単価4").ToString) = 4, Mid(ExTable(0).Item("費用単価4").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用単価4").ToString) = 3, Left(ExTable(0).Item("費用単価4").ToString, 1), ""))  '156
                    .Cells(59 + 64 * (s - 1), 49).Value = IIf(Len(ExTable(0).Item("費用単価4").ToString) = 4, Mid(ExTable(0).Item("費用単価4").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用単価4").ToString) = 3, Mid(ExTable(0).Item("費用単価4").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用単価4").ToString) = 2, Left(ExTable(0).Item("費用単価4").ToString, 1), "")))  '159
                    .Cells(59 + 64 * (s - 1), 52).Value = IIf(CDbl(ExTable(0).Item("費用単価4").ToString) = 0, "", Right(ExTable(0).Item("費用単価4").ToString, 1))
                End If

                ' The limit amount uses the same four-slot scheme as the unit price, at columns
                ' 55, 58, 61 and 64, and is blank for zero.
                If Not IsDBNull(ExTable(0).Item("負担限度額1")) Then
                    .Cells(56 + 64 * (s - 1), 55).Value = IIf(Len(ExTable(0).Item("負担限度額1").ToString) = 4, Left(ExTable(0).Item("負担限度額1").ToString, 1), "")    '10
                    .Cells(56 + 64 * (s - 1), 58).Value = IIf(Len(ExTable(0).Item("負担限度額1").ToString) = 4, Mid(ExTable(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(ExTable(0).Item("負担限度額1").ToString) = 3, Left(ExTable(0).Item("負担限度額1").ToString, 1), "")) '20
                    .Cells(56 + 64 * (s - 1), 61).Value = IIf(Len(ExTable(0).Item("負担限度額1").ToString) = 4, Mid(ExTable(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(ExTable(0).Item("負担限度額1").ToString) = 3, Mid(ExTable(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(ExTable(0).Item("負担限度額1").ToString) = 2, Left(ExTable(0).Item("負担限度額1").ToString, 1), "")))  '30
                    .Cells(56 + 64 * (s - 1), 64).Value = IIf(CDbl(ExTable(0).Item("負担限度額1").ToString) = 0, "", Right(ExTable(0).Item("負担限度額1").ToString, 1))
                End If

                ' The second line's limit amount is written on row 57 with the same rules.
                If Not IsDBNull(ExTable(0).Item("負担限度額2")) Then
                    .Cells(57 + 64 * (s - 1), 55).Value = IIf(Len(ExTable(0).Item("負担限度額2").ToString) = 4, Left(ExTable(0).Item("負担限度額2").ToString, 1), "")    '10
                    .Cells(57 + 64 * (s - 1), 58).Value = IIf(Len(ExTable(0).Item("負担限度額2").ToString) = 4, Mid(ExTable(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(ExTable(0).Item("負担限度額2").ToString) = 3, Left(ExTable(0).Item("負担限度額2").ToString, 1), "")) '20
                    .Cells(57 + 64 * (s - 1), 61).Value = IIf(Len(ExTable(0).Item("負担限度額2").ToString) = 4, Mid(ExTable(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(ExTable(0).Item("負担限度額2").ToString) = 3, Mid(ExTable(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(ExTable(0).Item("負担限度額2").ToString) = 2, Left(ExTable(0).Item("負担限度額2").ToString, 1), "")))  '30
                    .Cells(57 + 64 * (s - 1), 64).Value = IIf(CDbl(ExTable(0).Item("負担限度額2").ToString) = 0, "", Right(ExTable(0).Item("負担限度額2").ToString, 1))
                End If

                ' The third line's limit amount is written on row 58.
                If Not IsDBNull(ExTable(0).Item("負担限度額3")) Then
                    .Cells(58 + 64 * (s - 1), 55).Value = IIf(Len(ExTable(0).Item("負担限度額3").ToString) = 4, Left(ExTable(0).Item("負担限度額3").ToString, 1), "")    '10
                    .Cells(58 + 64 * (s - 1), 58).Value = IIf(Len(ExTable(0).Item("負担限度額3").ToString) = 4, Mid(ExTable(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(ExTable(0).Item("負担限度額3").ToString) = 3, Left(ExTable(0).Item("負担限度額3").ToString, 1), "")) '20
                    .Cells(58 + 64 * (s - 1), 61).Value = IIf(Len(ExTable(0).Item("負担限度額3").ToString) = 4, Mid(ExTable(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(ExTable(0).Item("負担限度額3").ToString) = 3, Mid(ExTable(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(ExTable(0).Item("負担限度額3").ToString) = 2, Left(ExTable(0).Item("負担限度額3").ToString, 1), "")))  '30
                    .Cells(58 + 64 * (s - 1), 64).Value = IIf(CDbl(ExTable(0).Item("負担限度額3").ToString) = 0, "", Right(ExTable(0).Item("負担限度額3").ToString, 1))
                End If

                ' The fourth line's limit amount is written on row 59.
                If Not IsDBNull(ExTable(0).Item("負担限度額4")) Then
                    .Cells(59 + 64 * (s - 1), 55).Value = IIf(Len(ExTable(0).Item("負担限度額4").ToString) = 4, Left(ExTable(0).Item("負担限度額4").ToString, 1), "") '151
                    .Cells(59 + 64 * (s - 1), 58).Value = IIf(Len(ExTable(0).Item("負担限度額4").ToString) = 4, Mid(ExTable(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(ExTable(0).Item("負担限度額4").ToString) = 3, Left(ExTable(0).Item("負担限度額4").ToString, 1), ""))  '156
                    .Cells(59 + 64 * (s - 1), 61).Value = IIf(Len(ExTable(0).Item("負担限度額4").ToString) = 4, Mid(ExTable(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(ExTable(0).Item("負担限度額4").ToString) = 3, Mid(ExTable(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(ExTable(0).Item("負担限度額4").ToString) = 2, Left(ExTable(0).Item("負担限度額4").ToString, 1), "")))  '159
                    .Cells(59 + 64 * (s - 1), 64).Value = IIf(CDbl(ExTable(0).Item("負担限度額4").ToString) = 0, "", Right(ExTable(0).Item("負担限度額4").ToString, 1))
                End If

                ' The day count has two slots, at columns 67 and 70. "12" gives 1 and 2, "5" gives
                ' "" and 5, and "0" leaves both blank through the CDbl test.
                If Not IsDBNull(ExTable(0).Item("日数1")) Then
                    .Cells(56 + 64 * (s - 1), 67).Value = IIf(Len(ExTable(0).Item("日数1").ToString) = 2, Left(ExTable(0).Item("日数1").ToString, 1), "")    '10
                    .Cells(56 + 64 * (s - 1), 70).Value = IIf(CDbl(ExTable(0).Item("日数1").ToString) = 0, "", Right(ExTable(0).Item("日数1").ToString, 1))    '10
                End If
                If Not IsDBNull(ExTable(0).Item("日数2")) Then
                    .Cells(57 + 64 * (s - 1), 67).Value = IIf(Len(ExTable(0).Item("日数2").ToString) = 2, Left(ExTable(0).Item("日数2").ToString, 1), "")    '10
                    .Cells(57 + 64 * (s - 1), 70).Value = IIf(CDbl(ExTable(0).Item("日数2").ToString) = 0, "", Right(ExTable(0).Item("日数2").ToString, 1))
                End If
                If Not IsDBNull(ExTable(0).Item("日数3")) Then
                    .Cells(58 + 64 * (s - 1), 67).Value = IIf(Len(ExTable(0).Item("日数3").ToString) = 2, Left(ExTable(0).Item("日数3").ToString, 1), "")    '10
                    .Cells(58 + 64 * (s - 1), 70).Value = IIf(CDbl(ExTable(0).Item("日数3").ToString) = 0, "", Right(ExTable(0).Item("日数3").ToString, 1))
                End If
                If Not IsDBNull(ExTable(0).Item("日数4")) Then
                    .Cells(59 + 64 * (s - 1), 67).Value = IIf(Len(ExTable(0).Item("日数4").ToString) = 2, Left(ExTable(0).Item("日数4").ToString, 1), "") '151
                    .Cells(59 + 64 * (s - 1), 70).Value = IIf(CDbl(ExTable(0).Item("日数4").ToString) = 0, "", Right(ExTable(0).Item("日数4").ToString, 1))  '156
                End If

                ' The cost amount uses six right-aligned slots, at columns 73 to 88 in steps of 3,
                ' with the same length tests as the six-digit amounts above. A zero value blanks
                ' the ones slot.
                If Not IsDBNull(ExTable(0).Item("費用額1")) Then
                    .Cells(56 + 64 * (s - 1), 73).Value = IIf(Len(ExTable(0).Item("費用額1").ToString) = 6, Left(ExTable(0).Item("費用額1").ToString, 1), "")    '10
                    .Cells(56 + 64 * (s - 1), 76).Value = IIf(Len(ExTable(0).Item("費用額1").ToString) = 6, Mid(ExTable(0).Item("費用額1").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 5, Left(ExTable(0).Item("費用額1").ToString, 1), "")) '20
                    .Cells(56 + 64 * (s - 1), 79).Value = IIf(Len(ExTable(0).Item("費用額1").ToString) = 6, Mid(ExTable(0).Item("費用額1").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 5, Mid(ExTable(0).Item("費用額1").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 4, Left(ExTable(0).Item("費用額1").ToString, 1), "")))  '30
                    .Cells(56 + 64 * (s - 1), 82).Value = IIf(Len(ExTable(0).Item("費用額1").ToString) = 6, Mid(ExTable(0).Item("費用額1").ToString, 4, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 5, Mid(ExTable(0).Item("費用額1").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 4, Mid(ExTable(0).Item("費用額1").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 3, Left(ExTable(0).Item("費用額1").ToString, 1), ""))))
                    .Cells(56 + 64 * (s - 1), 85).Value = IIf(Len(ExTable(0).Item("費用額1").ToString) = 6, Mid(ExTable(0).Item("費用額1").ToString, 5, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 5, Mid(ExTable(0).Item("費用額1").ToString, 4, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 4, Mid(ExTable(0).Item("費用額1").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 3, Mid(ExTable(0).Item("費用額1").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額1").ToString) = 2, Left(ExTable(0).Item("費用額1").ToString, 1), "")))))  '50
                    .Cells(56 + 64 * (s - 1), 88).Value = IIf(CDbl(ExTable(0).Item("費用額1").ToString) = 0, "", Right(ExTable(0).Item("費用額1").ToString, 1))
                End If
                ' The second line's cost amount is written on row 57 with the same six-slot rules.
                If Not IsDBNull(ExTable(0).Item("費用額2")) Then
                    .Cells(57 + 64 * (s - 1), 73).Value = IIf(Len(ExTable(0).Item("費用額2").ToString) = 6, Left(ExTable(0).Item("費用額2").ToString, 1), "")    '10
                    .Cells(57 + 64 * (s - 1), 76).Value = IIf(Len(ExTable(0).Item("費用額2").ToString) = 6, Mid(ExTable(0).Item("費用額2").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 5, Left(ExTable(0).Item("費用額2").ToString, 1), "")) '20
                    .Cells(57 + 64 * (s - 1), 79).Value = IIf(Len(ExTable(0).Item("費用額2").ToString) = 6, Mid(ExTable(0).Item("費用額2").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 5, Mid(ExTable(0).Item("費用額2").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 4, Left(ExTable(0).Item("費用額2").ToString, 1), "")))  '30
                    .Cells(57 + 64 * (s - 1), 82).Value = IIf(Len(ExTable(0).Item("費用額2").ToString) = 6, Mid(ExTable(0).Item("費用額2").ToString, 4, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 5, Mid(ExTable(0).Item("費用額2").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 4, Mid(ExTable(0).Item("費用額2").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 3, Left(ExTable(0).Item("費用額2").ToString, 1), ""))))
                    .Cells(57 + 64 * (s - 1), 85).Value = IIf(Len(ExTable(0).Item("費用額2").ToString) = 6, Mid(ExTable(0).Item("費用額2").ToString, 5, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 5, Mid(ExTable(0).Item("費用額2").ToString, 4, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 4, Mid(ExTable(0).Item("費用額2").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 3, Mid(ExTable(0).Item("費用額2").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額2").ToString) = 2, Left(ExTable(0).Item("費用額2").ToString, 1), "")))))  '50
                    .Cells(57 + 64 * (s - 1), 88).Value = IIf(CDbl(ExTable(0).Item("費用額2").ToString) = 0, "", Right(ExTable(0).Item("費用額2").ToString, 1))
                End If
                ' The third line's cost amount is written on row 58.
                If Not IsDBNull(ExTable(0).Item("費用額3")) Then
                    .Cells(58 + 64 * (s - 1), 73).Value = IIf(Len(ExTable(0).Item("費用額3").ToString) = 6, Left(ExTable(0).Item("費用額3").ToString, 1), "")    '10
                    .Cells(58 + 64 * (s - 1), 76).Value = IIf(Len(ExTable(0).Item("費用額3").ToString) = 6, Mid(ExTable(0).Item("費用額3").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 5, Left(ExTable(0).Item("費用額3").ToString, 1), "")) '20
                    .Cells(58 + 64 * (s - 1), 79).Value = IIf(Len(ExTable(0).Item("費用額3").ToString) = 6, Mid(ExTable(0).Item("費用額3").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 5, Mid(ExTable(0).Item("費用額3").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 4, Left(ExTable(0).Item("費用額3").ToString, 1), "")))  '30
                    .Cells(58 + 64 * (s - 1), 82).Value = IIf(Len(ExTable(0).Item("費用額3").ToString) = 6, Mid(ExTable(0).Item("費用額3").ToString, 4, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 5, Mid(ExTable(0).Item("費用額3").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 4, Mid(ExTable(0).Item("費用額3").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 3, Left(ExTable(0).Item("費用額3").ToString, 1), ""))))
                    .Cells(58 + 64 * (s - 1), 85).Value = IIf(Len(ExTable(0).Item("費用額3").ToString) = 6, Mid(ExTable(0).Item("費用額3").ToString, 5, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 5, Mid(ExTable(0).Item("費用額3").ToString, 4, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 4, Mid(ExTable(0).Item("費用額3").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 3, Mid(ExTable(0).Item("費用額3").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額3").ToString) = 2, Left(ExTable(0).Item("費用額3").ToString, 1), "")))))  '50
                    .Cells(58 + 64 * (s - 1), 88).Value = IIf(CDbl(ExTable(0).Item("費用額3").ToString) = 0, "", Right(ExTable(0).Item("費用額3").ToString, 1))
                End If
                ' The fourth line's cost amount is written on row 59.
                If Not IsDBNull(ExTable(0).Item("費用額4")) Then
                    .Cells(59 + 64 * (s - 1), 73).Value = IIf(Len(ExTable(0).Item("費用額4").ToString) = 6, Left(ExTable(0).Item("費用額4").ToString, 1), "") '151
                    .Cells(59 + 64 * (s - 1), 76).Value = IIf(Len(ExTable(0).Item("費用額4").ToString) = 6, Mid(ExTable(0).Item("費用額4").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 5, Left(ExTable(0).Item("費用額4").ToString, 1), ""))  '156
                    .Cells(59 + 64 * (s - 1), 79).Value = IIf(Len(ExTable(0).Item("費用額4").ToString) = 6, Mid(ExTable(0).Item("費用額4").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 5, Mid(ExTable(0).Item("費用額4").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 4, Left(ExTable(0).Item("費用額4").ToString, 1), "")))  '159
                    .Cells(59 + 64 * (s - 1), 82).Value = IIf(Len(ExTable(0).Item("費用額4").ToString) = 6, Mid(ExTable(0).Item("費用額4").ToString, 4, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 5, Mid(ExTable(0).Item("費用額4").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 4, Mid(ExTable(0).Item("費用額4").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 3, Left(ExTable(0).Item("費用額4").ToString, 1), ""))))
                    .Cells(59 + 64 * (s - 1), 85).Value = IIf(Len(ExTable(0).Item("費用額4").ToString) = 6, Mid(ExTable(0).Item("費用額4").ToString, 5, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 5, Mid(ExTable(0).Item("費用額4").ToString, 4, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 4, Mid(ExTable(0).Item("費用額4").ToString, 3, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 3, Mid(ExTable(0).Item("費用額4").ToString, 2, 1), IIf(Len(ExTable(0).Item("費用額4").ToString) = 2, Left(ExTable(0).Item("費用額4").ToString, 1), ""))))) '50
                    .Cells(59 + 64 * (s - 1), 88).Value = IIf(CDbl(ExTable(0).Item("費用額4").ToString) = 0, "", Right(ExTable(0).Item("費用額4").ToString, 1))
                End If

                ' This runs after the cost digits are written and clears all six slots when the
                ' text starts with "0". For example, "0123" passes the CDbl test (123) and is
                ' first written as 0, 1, 2, 3 in columns 79 to 88, then cleared. A null field
                ' gives "" here, so nothing is cleared and the template content stays.
                If Left(ExTable(0).Item("費用額1").ToString, 1) = "0" Then
                    .Cells(56 + 64 * (s - 1), 73).Value = ""    '10
                    .Cells(56 + 64 * (s - 1), 76).Value = "" '20
                    .Cells(56 + 64 * (s - 1), 79).Value = ""  '30
                    .Cells(56 + 64 * (s - 1), 82).Value = ""
                    .Cells(56 + 64 * (s - 1), 85).Value = ""   '51
                    .Cells(56 + 64 * (s - 1), 88).Value = ""
                End If
                ' The same leading-zero clear is applied to the second line's cost on row 57.
                If Left(ExTable(0).Item("費用額2").ToString, 1) = "0" Then
                    .Cells(57 + 64 * (s - 1), 73).Value = ""    '10
                    .Cells(57 + 64 * (s - 1), 76).Value = "" '20
                    .Cells(57 + 64 * (s - 1), 79).Value = ""  '30
                    .Cells(57 + 64 * (s - 1), 82).Value = ""
                    .Cells(57 + 64 * (s - 1), 85).Value = ""   '51
                    .Cells(57 + 64 * (s - 1), 88).Value = ""
                End If
                ' The same leading-zero clear is applied to the third line's cost on row 58.
                If Left(ExTable(0).Item("費用額3").ToString, 1) = "0" Then
                    .Cells(58 + 64 * (s - 1), 73).Value = ""    '10
                    .Cells(58 + 64 * (s - 1), 76).Value = "" '20
                    .Cells(58 + 64 * (s - 1), 79).Value = ""  '30
                    .Cells(58 + 64 * (s - 1), 82).Value = ""
                    .Cells(58 + 64 * (s - 1), 85).Value = ""   '51
                    .Cells(58 + 64 * (s - 1), 88).Value = ""
                End If
                ' The same leading-zero clear is applied to the fourth line's cost on row 59.
                If Left(ExTable(0).Item("費用額4").ToString, 1) = "0" Then
                    .Cells(59 + 64 * (s - 1), 73).Value = "" '151
                    .Cells(59 + 64 * (s - 1), 76).Value = ""  '156
                    .Cells(59 + 64 * (s - 1), 79).Value = ""  '159
                    .Cells(59 + 64 * (s - 1), 82).Value = ""
                    .Cells(59 + 64 * (s - 1), 85).Value = ""
                    .Cells(59 + 64 * (s - 1), 88).Value = ""  '163
                End If
            Next s
        End With

        ' With alerts off, SaveAs replaces the existing file of the same name without asking for
        ' confirmation.
        ExcelApp.DisplayAlerts = False
        ' Version is compared with 12 as a number. Below that, nothing is saved or closed here,
        ' and the Finally block quits Excel with alerts off, so the edits are discarded.
        If ExcelApp.Version >= 12 Then
            'xlsxは,12.0以上
            strFolderPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書6複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx" '20160331
            ' SaveAs writes the workbook back to its Documents path, so the Close below writes there
            ' again.
            ExcelApp.ActiveWorkbook.SaveAs(strFolderPath)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The form's cursor is reset to the default just before this Close, and only when the
            ' version check passes.
            ExcelApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored only on this successful path. Finally turns them off again before
        ' quitting.
        ExcelApp.DisplayAlerts = True
        Finally
            ' The database connection is released first. The check on Nothing covers failures that
            ' happen before the connection was created.
            If ExTBL IsNot Nothing Then ExTBL.Dispose()
            ' Turning alerts off here lets Quit close without a save prompt, so any unsaved
            ' changes are dropped.
            ExcelApp.DisplayAlerts = False
            ExcelApp.Quit()
            ' References are passed to MRComObject from the innermost, the sheet, to the
            ' outermost, the application, in reverse of the order they were obtained. If an
            ' earlier step threw, some of these variables are still Nothing when passed.
            MRComObject(ExcelSheet)
            MRComObject(ExcelSheets)
            MRComObject(ExcelBook)
            MRComObject(ExcelBooks)
            MRComObject(ExcelApp)
        End Try
    End Sub
End Module
