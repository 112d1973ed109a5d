' Fills the first worksheet of an existing workbook in the user's Documents folder with one row
' from the 様式第九 table of a Jet Access database, then saves it back to the same file. The row is
' chosen by the service month and number typed on the 提供サービス_実績フォロー form. The form's name and
' month texts also build the file path. Most numeric fields are split into single characters,
' right-aligned across a group of cells. Every field is written three times, into blocks 61 rows
' apart. Excel runs hidden, saves only when its version is 12 or later, and is quit in the Finally
' block on every exit path.
Partial Module 帳票サービス提供証明書18複数公費3作成
    ''' <summary>
    ''' Takes no arguments and returns nothing; all input comes from controls on the 提供サービス_実績フォロー
    ''' and 利用者登録 forms and from the database, and all output goes into the workbook file.
    ''' </summary>
    Public Sub 様式第九2()
        'ExcelのBookを開く
        Dim app As New Microsoft.Office.Interop.Excel.Application
        ' Excel is started before the Try so the Finally block can always reach it; any exception
        ' from here on, including a failed open or a missing database row, still ends with Excel
        ' quit.
        Try
        'Excelを閉じるためのオブジェクト
        Dim oWorkBooks As Microsoft.Office.Interop.Excel.Workbooks = app.Workbooks
        'Excel用の変数作成
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim strFileLPath As String
        Dim xlSheet2 As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        ' i drives each loop below from 1 to 3, and the row offset 61 * (i - 1) gives 0, 61 and
        ' 122, so each field lands in three identical blocks of the sheet.
        Dim i, j, ik, il, i1, i2, i3, i4 As Integer
        Dim SaveFileName As String

        'エクセルファイルを開く
        strFileLPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The workbook is opened from Documents under a name built from the client name and service
        ' month. That file must already exist with exactly those texts in its name. It is opened
        ' read-write and saved back under the same name.
        xlBook = oWorkBooks.Open(FileName:=strFileLPath, ReadOnly:=False)
        xlSheets = xlBook.Worksheets
        ' The first worksheet by position receives all data; every row and column number below is
        ' fixed to that sheet's layout, so moving cells in the workbook means changing these
        ' numbers.
        xlSheet2 = CType(xlSheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)

        ' Keeps the Excel instance hidden while the cells are filled; it stays hidden until Quit.
        app.Visible = False
        app.Visible = False

        'データベースを開く
        Dim myconnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection must be open before Fill runs; it is closed near the end of the normal
        ' path, after the save.
        myconnection.Open()

        ' OleDb binds ? placeholders by position, so the parameters must be added in the same
        ' order as they appear in the WHERE clause; the names passed to AddWithValue play no part
        ' in binding.
        Dim mydataadapterM As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =?", myconnection)
        mydataadapterM.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and stops at the first non-numeric character, so "12a" becomes
        ' 12 and an empty box becomes 0; the parameter is passed as a Double.
        mydataadapterM.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim mydatatableM As New DataTable
        ' Only row 0 of the result is read below. If no row matches, the first mydatatableM(0)
        ' access throws, control jumps to Finally, and Excel quits with nothing saved.
        mydataadapterM.Fill(mydatatableM)

        '様式第九_1
        With xlSheet2
            ' Amounts are printed one character per cell, right-aligned across six cells five
            ' columns apart (85, 90, ... 110). The nested IIf picks each character by text length:
            ' for "12345" (length 5), column 85 stays blank, 90 gets "1", 95 "2", 100 "3", 105
            ' "4", and 110 the last digit "5".
            For i = 1 To 3 Step 1
                ' When the column holds DBNull, the whole field is skipped and the sheet's
                ' existing cells for it are left untouched.
                If IsDBNull(mydatatableM(0).Item("保険分特定治療請求額")) = False Then
                    ' Text longer than six characters matches no length test, so the five leading
                    ' cells stay blank and only the last character reaches column 110.
                    .Cells(51 + (61 * (i - 1)), 85) = IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 6, Left(mydatatableM(0).Item("保険分特定治療請求額").ToString, 1), "")
                    .Cells(51 + (61 * (i - 1)), 90) = IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 6, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 5, Left(mydatatableM(0).Item("保険分特定治療請求額").ToString, 1), ""))
                    .Cells(51 + (61 * (i - 1)), 95) = IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 6, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 5, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 4, Left(mydatatableM(0).Item("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(51 + (61 * (i - 1)), 100) = IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 6, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 5, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 4, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 3, Left(mydatatableM(0).Item("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(51 + (61 * (i - 1)), 105) = IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 6, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 5, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 5, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 4, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 3, Mid(mydatatableM(0).Item("保険分特定治療請求額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療請求額").ToString) = 2, Left(mydatatableM(0).Item("保険分特定治療請求額").ToString, 1), "")))))
                    ' The text is compared with 0 through VB's implicit numeric conversion, so a
                    ' stored 0 leaves the ones cell blank instead of printing a lone "0"; any
                    ' other value puts its last character here.
                    .Cells(51 + (61 * (i - 1)), 110) = IIf(mydatatableM(0).Item("保険分特定治療請求額").ToString = 0, "", Right(mydatatableM(0).Item("保険分特定治療請求額").ToString, 1))
                End If
            Next
            ' Same six-cell layout as above on row 51, shifted to columns 115 to 140.
            For i = 1 To 3 Step 1
                If IsDBNull(mydatatableM(0).Item("公費分特定治療請求額")) = False Then
                    .Cells(51 + (61 * (i - 1)), 115) = IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 6, Left(mydatatableM(0).Item("公費分特定治療請求額").ToString, 1), "")
                    .Cells(51 + (61 * (i - 1)), 120) = IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 6, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 5, Left(mydatatableM(0).Item("公費分特定治療請求額").ToString, 1), ""))
                    .Cells(51 + (61 * (i - 1)), 125) = IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 6, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 5, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 4, Left(mydatatableM(0).Item("公費分特定治療請求額").ToString, 1), "")))
                    .Cells(51 + (61 * (i - 1)), 130) = IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 6, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 5, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 4, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 3, Left(mydatatableM(0).Item("公費分特定治療請求額").ToString, 1), ""))))
                    .Cells(51 + (61 * (i - 1)), 135) = IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 6, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 5, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 5, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 4, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 3, Mid(mydatatableM(0).Item("公費分特定治療請求額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療請求額").ToString) = 2, Left(mydatatableM(0).Item("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells(51 + (61 * (i - 1)), 140) = IIf(mydatatableM(0).Item("公費分特定治療請求額").ToString = 0, "", Right(mydatatableM(0).Item("公費分特定治療請求額").ToString, 1))
                End If
            Next

            ' Row 52 carries four amounts in six-cell groups: columns 25 to 50, 55 to 80, 85 to
            ' 110 and 115 to 140.
            For i = 1 To 3 Step 1
                If IsDBNull(mydatatableM(0).Item("利用者負担額保険分").ToString) = False Then
                    .Cells(52 + (61 * (i - 1)), 25) = IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 6, Left(mydatatableM(0).Item("利用者負担額保険分").ToString, 1), "")
                    .Cells(52 + (61 * (i - 1)), 30) = IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 6, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 5, Left(mydatatableM(0).Item("利用者負担額保険分").ToString, 1), ""))
                    .Cells(52 + (61 * (i - 1)), 35) = IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 6, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 5, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 4, Left(mydatatableM(0).Item("利用者負担額保険分").ToString, 1), "")))
                    .Cells(52 + (61 * (i - 1)), 40) = IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 6, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 5, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 4, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 3, Left(mydatatableM(0).Item("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(52 + (61 * (i - 1)), 45) = IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 6, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 5, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 5, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 4, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 3, Mid(mydatatableM(0).Item("利用者負担額保険分").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("利用者負担額保険分").ToString) = 2, Left(mydatatableM(0).Item("利用者負担額保険分").ToString, 1), "")))))
                    ' Unlike the other amount fields, the last cell here has no zero test, so a
                    ' stored 0 prints "0" in column 50.
                    .Cells(52 + (61 * (i - 1)), 50) = Right(mydatatableM(0).Item("利用者負担額保険分").ToString, 1)
                End If
            Next
            ' The public-expense user share fills columns 55 to 80 of row 52, directly right of
            ' the insured share in columns 25 to 50.
            For i = 1 To 3 Step 1
                If IsDBNull(mydatatableM(0).Item("利用者負担額公費分")) = False Then
                    .Cells(52 + (61 * (i - 1)), 55) = IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 6, Left(mydatatableM(0).Item("利用者負担額公費分").ToString, 1), "")
                    .Cells(52 + (61 * (i - 1)), 60) = IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 6, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 5, Left(mydatatableM(0).Item("利用者負担額公費分").ToString, 1), ""))
                    .Cells(52 + (61 * (i - 1)), 65) = IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 6, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 5, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 4, Left(mydatatableM(0).Item("利用者負担額公費分").ToString, 1), "")))
                    .Cells(52 + (61 * (i - 1)), 70) = IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 6, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 5, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 4, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 3, Left(mydatatableM(0).Item("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(52 + (61 * (i - 1)), 75) = IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 6, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 5, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 5, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 4, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 3, Mid(mydatatableM(0).Item("利用者負担額公費分").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("利用者負担額公費分").ToString) = 2, Left(mydatatableM(0).Item("利用者負担額公費分").ToString, 1), "")))))
                    .Cells(52 + (61 * (i - 1)), 80) = IIf(mydatatableM(0).Item("利用者負担額公費分").ToString = 0, "", Right(mydatatableM(0).Item("利用者負担額公費分").ToString, 1))
                End If
            Next
            ' Columns 85 to 110 match the columns used for row 51's insured amount, so the two
            ' rows line up digit for digit.
            For i = 1 To 3 Step 1
                If IsDBNull(mydatatableM(0).Item("保険分特定治療利用者負担額")) = False Then
                    .Cells(52 + (61 * (i - 1)), 85) = IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 6, Left(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(52 + (61 * (i - 1)), 90) = IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 5, Left(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(52 + (61 * (i - 1)), 95) = IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 4, Left(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(52 + (61 * (i - 1)), 100) = IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 4, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 3, Left(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(52 + (61 * (i - 1)), 105) = IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 6, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 5, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 4, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 3, Mid(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString) = 2, Left(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(52 + (61 * (i - 1)), 110) = IIf(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString = 0, "", Right(mydatatableM(0).Item("保険分特定治療利用者負担額").ToString, 1))
                End If
            Next
            For i = 1 To 3 Step 1
                If IsDBNull(mydatatableM(0).Item("公費分特定治療利用者負担額")) = False Then
                    .Cells(52 + (61 * (i - 1)), 115) = IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 6, Left(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(52 + (61 * (i - 1)), 120) = IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 5, Left(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(52 + (61 * (i - 1)), 125) = IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 4, Left(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(52 + (61 * (i - 1)), 130) = IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 4, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 3, Left(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(52 + (61 * (i - 1)), 135) = IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 6, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 5, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 4, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 3, Mid(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString) = 2, Left(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(52 + (61 * (i - 1)), 140) = IIf(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString = 0, "", Right(mydatatableM(0).Item("公費分特定治療利用者負担額").ToString, 1))
                End If
            Next

            ' Rows 29 to 39 of each block hold the emergency-treatment section: three diagnosis
            ' lines with start dates, unit figures, five treatment amounts and their sum, and the
            ' home-visit and outpatient details.
            For i = 1 To 3 Step 1
                ' The three diagnosis names are written on each pass without a guard, into column
                ' 23 of rows 29, 30 and 31.
                .Cells(29 + (61 * (i - 1)), 23) = IIf(IsDBNull(mydatatableM(0).Item("緊急時傷病名1").ToString), "", mydatatableM(0).Item("緊急時傷病名1").ToString)
                .Cells(30 + (61 * (i - 1)), 23) = IIf(IsDBNull(mydatatableM(0).Item("緊急時傷病名2").ToString), "", mydatatableM(0).Item("緊急時傷病名2").ToString)
                .Cells(31 + (61 * (i - 1)), 23) = IIf(IsDBNull(mydatatableM(0).Item("緊急時傷病名3").ToString), "", mydatatableM(0).Item("緊急時傷病名3").ToString)
                ' The start-date text is cut into six single characters at positions 2, 3, 5, 6, 8
                ' and the last, written to columns 100, 105, 115, 120, 130 and 135; characters 1,
                ' 4 and 7 are not used. For a nine-character text the pairs come from positions
                ' 2-3, 5-6 and 8-9.
                If IsDBNull(mydatatableM(0).Item("緊急治療開始年月日1").ToString) = False Then
                    .Cells(29 + (61 * (i - 1)), 100) = Mid(mydatatableM(0).Item("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells(29 + (61 * (i - 1)), 105) = Mid(mydatatableM(0).Item("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(29 + (61 * (i - 1)), 115) = Mid(mydatatableM(0).Item("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(29 + (61 * (i - 1)), 120) = Mid(mydatatableM(0).Item("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(29 + (61 * (i - 1)), 130) = Mid(mydatatableM(0).Item("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(29 + (61 * (i - 1)), 135) = Right(mydatatableM(0).Item("緊急治療開始年月日1").ToString, 1)
                End If
                ' The second and third dates use the same position-to-column map on rows 30 and
                ' 31.
                If IsDBNull(mydatatableM(0).Item("緊急治療開始年月日2").ToString) = False Then
                    .Cells(30 + (61 * (i - 1)), 100) = Mid(mydatatableM(0).Item("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(30 + (61 * (i - 1)), 105) = Mid(mydatatableM(0).Item("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(30 + (61 * (i - 1)), 115) = Mid(mydatatableM(0).Item("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(30 + (61 * (i - 1)), 120) = Mid(mydatatableM(0).Item("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(30 + (61 * (i - 1)), 130) = Mid(mydatatableM(0).Item("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(30 + (61 * (i - 1)), 135) = Right(mydatatableM(0).Item("緊急治療開始年月日2").ToString, 1)
                End If
                If IsDBNull(mydatatableM(0).Item("緊急治療開始年月日3").ToString) = False Then
                    .Cells(31 + (61 * (i - 1)), 100) = Mid(mydatatableM(0).Item("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(31 + (61 * (i - 1)), 105) = Mid(mydatatableM(0).Item("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(31 + (61 * (i - 1)), 115) = Mid(mydatatableM(0).Item("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(31 + (61 * (i - 1)), 120) = Mid(mydatatableM(0).Item("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(31 + (61 * (i - 1)), 130) = Mid(mydatatableM(0).Item("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(31 + (61 * (i - 1)), 135) = Right(mydatatableM(0).Item("緊急治療開始年月日3").ToString, 1)
                End If
                ' This total goes whole into one cell in column 36 and is not split into digits.
                If IsDBNull(mydatatableM(0).Item("緊急時治療管理単位数計").ToString) = False Then
                    .Cells(32 + (61 * (i - 1)), 36) = mydatatableM(0).Item("緊急時治療管理単位数計").ToString
                End If
                If IsDBNull(mydatatableM(0).Item("緊急時治療管理単位数")) = False Then
                    ' The guard skips DBNull; a stored 0 leaves column 54 blank, and any other
                    ' value goes in whole.
                    .Cells(32 + (61 * (i - 1)), 54) = IIf(mydatatableM(0).Item("緊急時治療管理単位数").ToString = 0, "", mydatatableM(0).Item("緊急時治療管理単位数").ToString)
                End If
                If IsDBNull(mydatatableM(0).Item("緊急時治療管理日")) = False Then
                    ' The day count takes two cells: column 72 gets the tens digit only for a
                    ' two-character value, and column 76 gets the ones digit, blank for 0. For
                    ' "15", 72 gets "1" and 76 gets "5"; for "7", 72 is blank and 76 gets "7".
                    .Cells(32 + (61 * (i - 1)), 72) = IIf(Len(mydatatableM(0).Item("緊急時治療管理日").ToString) = 2, Left(mydatatableM(0).Item("緊急時治療管理日").ToString, 1), "")
                    .Cells(32 + (61 * (i - 1)), 76) = IIf(mydatatableM(0).Item("緊急時治療管理日").ToString = 0, "", Right(mydatatableM(0).Item("緊急時治療管理日").ToString, 1))
                End If
                ' Rows 33 to 37 of column 36 take the five treatment amounts as whole values; row
                ' 38 holds their sum.
                If IsDBNull(mydatatableM(0).Item("リハビリテーション").ToString) = False Then
                    .Cells(33 + (61 * (i - 1)), 36) = mydatatableM(0).Item("リハビリテーション").ToString
                End If
                If IsDBNull(mydatatableM(0).Item("処置").ToString) = False Then
                    .Cells(34 + (61 * (i - 1)), 36) = mydatatableM(0).Item("処置").ToString
                End If
                If IsDBNull(mydatatableM(0).Item("手術").ToString) = False Then
                    .Cells(35 + (61 * (i - 1)), 36) = mydatatableM(0).Item("手術").ToString
                End If
                If IsDBNull(mydatatableM(0).Item("麻酔").ToString) = False Then
                    .Cells(36 + (61 * (i - 1)), 36) = mydatatableM(0).Item("麻酔").ToString
                End If
                If IsDBNull(mydatatableM(0).Item("放射線治療").ToString) = False Then
                    .Cells(37 + (61 * (i - 1)), 36) = mydatatableM(0).Item("放射線治療").ToString
                End If
                If IsDBNull(mydatatableM(0).Item("合計").ToString) = False Then
                    ' The printed total is computed here from the five treatment columns rather
                    ' than copied from 合計. Each passes through Val, so an empty text counts as 0:
                    ' with リハビリテーション "120", 処置 "30" and the rest empty, the cell gets 150.
                    .Cells(38 + (61 * (i - 1)), 36) = IIf(IsDBNull(mydatatableM(0).Item("リハビリテーション").ToString) = True, 0, Val(mydatatableM(0).Item("リハビリテーション").ToString)) + IIf(IsDBNull(mydatatableM(0).Item("処置").ToString) = True, 0, Val(mydatatableM(0).Item("処置").ToString)) + IIf(IsDBNull(mydatatableM(0).Item("手術").ToString) = True, 0, Val(mydatatableM(0).Item("手術").ToString)) + IIf(IsDBNull(mydatatableM(0).Item("麻酔").ToString) = True, 0, Val(mydatatableM(0).Item("麻酔").ToString)) + IIf(IsDBNull(mydatatableM(0).Item("放射線治療").ToString) = True, 0, Val(mydatatableM(0).Item("放射線治療").ToString))
                End If
                If IsDBNull(mydatatableM(0).Item("往診日数").ToString) = False Then
                    ' Visit days use two cells, tens in column 19 for a two-character value and
                    ' ones in column 23; with no zero test, a stored 0 prints "0".
                    .Cells(39 + (61 * (i - 1)), 19) = IIf(Len(mydatatableM(0).Item("往診日数").ToString) = 2, Left(mydatatableM(0).Item("往診日数").ToString, 1), "")
                    .Cells(39 + (61 * (i - 1)), 23) = Right(mydatatableM(0).Item("往診日数").ToString, 1)
                End If
                If IsDBNull(mydatatableM(0).Item("往診医療機関名").ToString) = False Then
                    ' The home-visit institution name is written whole from column 44 on row 39.
                    .Cells(39 + (61 * (i - 1)), 44) = mydatatableM(0).Item("往診医療機関名").ToString
                End If
                If IsDBNull(mydatatableM(0).Item("通院日数").ToString) = False Then
                    ' Outpatient days use the same two-cell split in columns 91 and 95, and the
                    ' institution name goes to column 116 on the same row.
                    .Cells(39 + (61 * (i - 1)), 91) = IIf(Len(mydatatableM(0).Item("通院日数").ToString) = 2, Left(mydatatableM(0).Item("通院日数").ToString, 1), "")
                    .Cells(39 + (61 * (i - 1)), 95) = Right(mydatatableM(0).Item("通院日数").ToString, 1)
                End If
                If IsDBNull(mydatatableM(0).Item("通院医療機関名").ToString) = False Then
                    .Cells(39 + (61 * (i - 1)), 116) = mydatatableM(0).Item("通院医療機関名").ToString
                End If
                If IsDBNull(mydatatableM(0).Item("摘要").ToString) = False Then
                    ' 摘要 goes to row 34, column 54, on the same row as the 処置 amount in column 36.
                    .Cells(34 + (61 * (i - 1)), 54) = mydatatableM(0).Item("摘要").ToString
                End If
            Next

            ' Rows 43 and 44 of each block are two detail lines, and row 45 holds their totals;
            ' fields ending in 1 go to row 43 and fields ending in 2 to row 44.
            For i = 1 To 3 Step 1
                ' Column 16 of row 43 is written twice in each pass: first with 傷病名 here, then
                ' with 内容1 a few lines down, so the cell ends up holding 内容1.
                .Cells(43 + (61 * (i - 1)), 16) = IIf(IsDBNull(mydatatableM(0).Item("傷病名").ToString), "", mydatatableM(0).Item("傷病名").ToString)
                ' The code is split into its first character in column 6 and its last character in
                ' column 11; a numeric 0 leaves both cells blank.
                .Cells(43 + (61 * (i - 1)), 6) = IIf(mydatatableM(0).Item("識別番号1").ToString = 0, "", Left(mydatatableM(0).Item("識別番号1").ToString, 1))
                .Cells(43 + (61 * (i - 1)), 11) = IIf(mydatatableM(0).Item("識別番号1").ToString = 0, "", Right(mydatatableM(0).Item("識別番号1").ToString, 1))
                ' The second line's code has no zero test, so a stored 0 prints "0" in both
                ' columns 6 and 11.
                .Cells(44 + (61 * (i - 1)), 6) = IIf(IsDBNull(mydatatableM(0).Item("識別番号2").ToString), "", Left(mydatatableM(0).Item("識別番号2").ToString, 1))
                .Cells(44 + (61 * (i - 1)), 11) = IIf(IsDBNull(mydatatableM(0).Item("識別番号2").ToString), "", Right(mydatatableM(0).Item("識別番号2").ToString, 1))
                .Cells(43 + (61 * (i - 1)), 16) = IIf(IsDBNull(mydatatableM(0).Item("内容1").ToString), "", mydatatableM(0).Item("内容1").ToString)
                .Cells(44 + (61 * (i - 1)), 16) = IIf(IsDBNull(mydatatableM(0).Item("内容2").ToString), "", mydatatableM(0).Item("内容2").ToString)
                ' A four-cell group four columns apart (44, 48, 52, 56), right-aligned by text
                ' length like the six-cell amounts: "250" gives blank, "2", "5", "0".
                .Cells(43 + (61 * (i - 1)), 44) = IIf(Len(mydatatableM(0).Item("特別療養費単位数1").ToString) = 4, Left(mydatatableM(0).Item("特別療養費単位数1").ToString, 1), "")
                .Cells(43 + (61 * (i - 1)), 48) = IIf(Len(mydatatableM(0).Item("特別療養費単位数1").ToString) = 4, Mid(mydatatableM(0).Item("特別療養費単位数1").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("特別療養費単位数1").ToString) = 3, Left(mydatatableM(0).Item("特別療養費単位数1").ToString, 1), ""))
                .Cells(43 + (61 * (i - 1)), 52) = IIf(Len(mydatatableM(0).Item("特別療養費単位数1").ToString) = 4, Mid(mydatatableM(0).Item("特別療養費単位数1").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("特別療養費単位数1").ToString) = 3, Mid(mydatatableM(0).Item("特別療養費単位数1").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("特別療養費単位数1").ToString) = 2, Left(mydatatableM(0).Item("特別療養費単位数1").ToString, 1), "")))
                .Cells(43 + (61 * (i - 1)), 56) = IIf(IsDBNull(mydatatableM(0).Item("特別療養費単位数1").ToString), "", Right(mydatatableM(0).Item("特別療養費単位数1").ToString, 1))
                .Cells(44 + (61 * (i - 1)), 44) = IIf(Len(mydatatableM(0).Item("特別療養費単位数2").ToString) = 4, Left(mydatatableM(0).Item("特別療養費単位数2").ToString, 1), "")
                .Cells(44 + (61 * (i - 1)), 48) = IIf(Len(mydatatableM(0).Item("特別療養費単位数2").ToString) = 4, Mid(mydatatableM(0).Item("特別療養費単位数2").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("特別療養費単位数2").ToString) = 3, Left(mydatatableM(0).Item("特別療養費単位数2").ToString, 1), ""))
                .Cells(44 + (61 * (i - 1)), 52) = IIf(Len(mydatatableM(0).Item("特別療養費単位数2").ToString) = 4, Mid(mydatatableM(0).Item("特別療養費単位数2").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("特別療養費単位数2").ToString) = 3, Mid(mydatatableM(0).Item("特別療養費単位数2").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("特別療養費単位数2").ToString) = 2, Left(mydatatableM(0).Item("特別療養費単位数2").ToString, 1), "")))
                .Cells(44 + (61 * (i - 1)), 56) = IIf(IsDBNull(mydatatableM(0).Item("特別療養費単位数2").ToString), "", Right(mydatatableM(0).Item("特別療養費単位数2").ToString, 1))
                ' The digit cells are written first and then cleared when the value is 0, so a
                ' zero shows as an empty group rather than a lone "0". The same write-then-clear
                ' order is used for the count and unit fields that follow.
                If mydatatableM(0).Item("特別療養費単位数1").ToString = 0 Then
                    .Cells(43 + (61 * (i - 1)), 44) = ""
                    .Cells(43 + (61 * (i - 1)), 48) = ""
                    .Cells(43 + (61 * (i - 1)), 52) = ""
                    .Cells(43 + (61 * (i - 1)), 56) = ""
                End If
                If mydatatableM(0).Item("特別療養費単位数2").ToString = 0 Then
                    .Cells(44 + (61 * (i - 1)), 44) = ""
                    .Cells(44 + (61 * (i - 1)), 48) = ""
                    .Cells(44 + (61 * (i - 1)), 52) = ""
                    .Cells(44 + (61 * (i - 1)), 56) = ""
                End If
                ' Count fields use two cells: column 60 gets the tens digit for a two-character
                ' value, and column 64 gets the ones digit, blank for 0.
                .Cells(43 + (61 * (i - 1)), 60) = IIf(Len(mydatatableM(0).Item("特別療養費回数1").ToString) = 2, Left(mydatatableM(0).Item("特別療養費回数1").ToString, 1), "")
                .Cells(43 + (61 * (i - 1)), 64) = IIf(mydatatableM(0).Item("特別療養費回数1").ToString = 0, "", Right(mydatatableM(0).Item("特別療養費回数1").ToString, 1))
                .Cells(44 + (61 * (i - 1)), 60) = IIf(Len(mydatatableM(0).Item("特別療養費回数2").ToString) = 2, Left(mydatatableM(0).Item("特別療養費回数2").ToString, 1), "")
                .Cells(44 + (61 * (i - 1)), 64) = IIf(mydatatableM(0).Item("特別療養費回数2").ToString = 0, "", Right(mydatatableM(0).Item("特別療養費回数2").ToString, 1))
                ' Insured units use five cells four columns apart, 68 to 84. "1234" leaves 68
                ' blank and fills 72 to 84 with "1", "2", "3", "4".
                .Cells(43 + (61 * (i - 1)), 68) = IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 5, Left(mydatatableM(0).Item("保険分単位数1").ToString, 1), "")
                .Cells(43 + (61 * (i - 1)), 72) = IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数1").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 4, Left(mydatatableM(0).Item("保険分単位数1").ToString, 1), ""))
                .Cells(43 + (61 * (i - 1)), 76) = IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数1").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 4, Mid(mydatatableM(0).Item("保険分単位数1").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 3, Left(mydatatableM(0).Item("保険分単位数1").ToString, 1), "")))
                .Cells(43 + (61 * (i - 1)), 80) = IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数1").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 4, Mid(mydatatableM(0).Item("保険分単位数1").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 3, Mid(mydatatableM(0).Item("保険分単位数1").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数1").ToString) = 2, Left(mydatatableM(0).Item("保険分単位数1").ToString, 1), ""))))
                .Cells(43 + (61 * (i - 1)), 84) = IIf(IsDBNull(mydatatableM(0).Item("保険分単位数1").ToString), "", Right(mydatatableM(0).Item("保険分単位数1").ToString, 1))
                .Cells(44 + (61 * (i - 1)), 68) = IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 5, Left(mydatatableM(0).Item("保険分単位数2").ToString, 1), "")
                .Cells(44 + (61 * (i - 1)), 72) = IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数2").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 4, Left(mydatatableM(0).Item("保険分単位数2").ToString, 1), ""))
                .Cells(44 + (61 * (i - 1)), 76) = IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数2").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 4, Mid(mydatatableM(0).Item("保険分単位数2").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 3, Left(mydatatableM(0).Item("保険分単位数2").ToString, 1), "")))
                .Cells(44 + (61 * (i - 1)), 80) = IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数2").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 4, Mid(mydatatableM(0).Item("保険分単位数2").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 3, Mid(mydatatableM(0).Item("保険分単位数2").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数2").ToString) = 2, Left(mydatatableM(0).Item("保険分単位数2").ToString, 1), ""))))
                .Cells(44 + (61 * (i - 1)), 84) = IIf(IsDBNull(mydatatableM(0).Item("保険分単位数2").ToString), "", Right(mydatatableM(0).Item("保険分単位数2").ToString, 1))
                If mydatatableM(0).Item("保険分単位数1").ToString = 0 Then
                    .Cells(43 + (61 * (i - 1)), 68) = ""
                    .Cells(43 + (61 * (i - 1)), 72) = ""
                    .Cells(43 + (61 * (i - 1)), 76) = ""
                    .Cells(43 + (61 * (i - 1)), 80) = ""
                    .Cells(43 + (61 * (i - 1)), 84) = ""
                End If
                If mydatatableM(0).Item("保険分単位数2").ToString = 0 Then
                    .Cells(44 + (61 * (i - 1)), 68) = ""
                    .Cells(44 + (61 * (i - 1)), 72) = ""
                    .Cells(44 + (61 * (i - 1)), 76) = ""
                    .Cells(44 + (61 * (i - 1)), 80) = ""
                    .Cells(44 + (61 * (i - 1)), 84) = ""
                End If
                ' Public-expense counts and units are written only when the 公費1負担者番号 box on the
                ' 利用者登録 form is not empty; otherwise columns 88 to 112 of rows 43 and 44 keep what
                ' the workbook already holds. The progress bar is set to 50 inside this branch,
                ' once per pass.
                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' Counts go to column 88 (tens, two-character values only) and column 92
                    ' (ones), and are cleared right after when the value is 0.
                    .Cells(43 + (61 * (i - 1)), 88) = IIf(Len(mydatatableM(0).Item("公費回数1").ToString) = 2, Left(mydatatableM(0).Item("公費回数1").ToString, 1), "")
                    .Cells(43 + (61 * (i - 1)), 92) = IIf(IsDBNull(mydatatableM(0).Item("公費回数1").ToString), "", Right(mydatatableM(0).Item("公費回数1").ToString, 1))
                    .Cells(44 + (61 * (i - 1)), 88) = IIf(Len(mydatatableM(0).Item("公費回数2").ToString) = 2, Left(mydatatableM(0).Item("公費回数2").ToString, 1), "")
                    .Cells(44 + (61 * (i - 1)), 92) = IIf(IsDBNull(mydatatableM(0).Item("公費回数2").ToString), "", Right(mydatatableM(0).Item("公費回数2").ToString, 1))
                    If mydatatableM(0).Item("公費回数1").ToString = 0 Then
                        .Cells(43 + (61 * (i - 1)), 88) = ""
                        .Cells(43 + (61 * (i - 1)), 92) = ""
                    End If
                    If mydatatableM(0).Item("公費回数2").ToString = 0 Then
                        .Cells(44 + (61 * (i - 1)), 88) = ""
                        .Cells(44 + (61 * (i - 1)), 92) = ""
                    End If
                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50

                    ' Public-expense units use the same five-cell right-aligned layout as the
                    ' insured units, shifted to columns 96 to 112, followed by the same zero
                    ' clearing.
                    .Cells(43 + (61 * (i - 1)), 96) = IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 5, Left(mydatatableM(0).Item("公費分単位数1").ToString, 1), "")
                    .Cells(43 + (61 * (i - 1)), 100) = IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数1").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 4, Left(mydatatableM(0).Item("公費分単位数1").ToString, 1), ""))
                    .Cells(43 + (61 * (i - 1)), 104) = IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数1").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 4, Mid(mydatatableM(0).Item("公費分単位数1").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 3, Left(mydatatableM(0).Item("公費分単位数1").ToString, 1), "")))
                    .Cells(43 + (61 * (i - 1)), 108) = IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数1").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 4, Mid(mydatatableM(0).Item("公費分単位数1").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 3, Mid(mydatatableM(0).Item("公費分単位数1").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数1").ToString) = 2, Left(mydatatableM(0).Item("公費分単位数1").ToString, 1), ""))))
                    .Cells(43 + (61 * (i - 1)), 112) = IIf(IsDBNull(mydatatableM(0).Item("公費分単位数1").ToString), "", Right(mydatatableM(0).Item("公費分単位数1").ToString, 1))
                    .Cells(44 + (61 * (i - 1)), 96) = IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 5, Left(mydatatableM(0).Item("公費分単位数2").ToString, 1), "")
                    .Cells(44 + (61 * (i - 1)), 100) = IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数2").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 4, Left(mydatatableM(0).Item("公費分単位数2").ToString, 1), ""))
                    .Cells(44 + (61 * (i - 1)), 104) = IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数2").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 4, Mid(mydatatableM(0).Item("公費分単位数2").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 3, Left(mydatatableM(0).Item("公費分単位数2").ToString, 1), "")))
                    .Cells(44 + (61 * (i - 1)), 108) = IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数2").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 4, Mid(mydatatableM(0).Item("公費分単位数2").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 3, Mid(mydatatableM(0).Item("公費分単位数2").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数2").ToString) = 2, Left(mydatatableM(0).Item("公費分単位数2").ToString, 1), ""))))
                    .Cells(44 + (61 * (i - 1)), 112) = IIf(IsDBNull(mydatatableM(0).Item("公費分単位数2").ToString), "", Right(mydatatableM(0).Item("公費分単位数2").ToString, 1))
                    If mydatatableM(0).Item("公費分単位数1").ToString = 0 Then
                        .Cells(43 + (61 * (i - 1)), 96) = ""
                        .Cells(43 + (61 * (i - 1)), 100) = ""
                        .Cells(43 + (61 * (i - 1)), 104) = ""
                        .Cells(43 + (61 * (i - 1)), 108) = ""
                        .Cells(43 + (61 * (i - 1)), 112) = ""
                    End If
                    If mydatatableM(0).Item("公費分単位数2").ToString = 0 Then
                        .Cells(44 + (61 * (i - 1)), 96) = ""
                        .Cells(44 + (61 * (i - 1)), 100) = ""
                        .Cells(44 + (61 * (i - 1)), 104) = ""
                        .Cells(44 + (61 * (i - 1)), 108) = ""
                        .Cells(44 + (61 * (i - 1)), 112) = ""
                    End If
                End If
                ' Each line's note text goes whole into column 116. It is written on every pass
                ' whether or not a public-expense number is set.
                .Cells(43 + (61 * (i - 1)), 116) = IIf(IsDBNull(mydatatableM(0).Item("摘要1").ToString), "", mydatatableM(0).Item("摘要1").ToString)
                .Cells(44 + (61 * (i - 1)), 116) = IIf(IsDBNull(mydatatableM(0).Item("摘要2").ToString), "", mydatatableM(0).Item("摘要2").ToString)
            Next

            ' Row 45 holds the two unit totals in the same five-cell groups as rows 43 and 44, so
            ' each total sits under the matching digit column.
            For i = 1 To 3 Step 1
                If IsDBNull(mydatatableM(0).Item("保険分単位数合計")) = False Then
                    .Cells(45 + (61 * (i - 1)), 68) = IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 5, Left(mydatatableM(0).Item("保険分単位数合計").ToString, 1), "")
                    .Cells(45 + (61 * (i - 1)), 72) = IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数合計").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 4, Left(mydatatableM(0).Item("保険分単位数合計").ToString, 1), ""))
                    .Cells(45 + (61 * (i - 1)), 76) = IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数合計").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 4, Mid(mydatatableM(0).Item("保険分単位数合計").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 3, Left(mydatatableM(0).Item("保険分単位数合計").ToString, 1), "")))
                    .Cells(45 + (61 * (i - 1)), 80) = IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 5, Mid(mydatatableM(0).Item("保険分単位数合計").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 4, Mid(mydatatableM(0).Item("保険分単位数合計").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 3, Mid(mydatatableM(0).Item("保険分単位数合計").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("保険分単位数合計").ToString) = 2, Left(mydatatableM(0).Item("保険分単位数合計").ToString, 1), ""))))
                    ' A zero total leaves the ones cell blank; the leading cells are already blank
                    ' for "0" because its length is 1 and matches no length test.
                    .Cells(45 + (61 * (i - 1)), 84) = IIf(mydatatableM(0).Item("保険分単位数合計").ToString = 0, "", Right(mydatatableM(0).Item("保険分単位数合計").ToString, 1))
                End If
            Next

            For i = 1 To 3 Step 1
                ' Here zero is handled by branching: a nonzero total is split across columns 96 to
                ' 112, and a zero total writes blanks to all five cells, which also clears
                ' anything the sheet held there.
                If mydatatableM(0).Item("公費分単位数合計").ToString <> 0 Then
                    .Cells(45 + (61 * (i - 1)), 96) = IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 5, Left(mydatatableM(0).Item("公費分単位数合計").ToString, 1), "")
                    .Cells(45 + (61 * (i - 1)), 100) = IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数合計").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 4, Left(mydatatableM(0).Item("公費分単位数合計").ToString, 1), ""))
                    .Cells(45 + (61 * (i - 1)), 104) = IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数合計").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 4, Mid(mydatatableM(0).Item("公費分単位数合計").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 3, Left(mydatatableM(0).Item("公費分単位数合計").ToString, 1), "")))
                    .Cells(45 + (61 * (i - 1)), 108) = IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 5, Mid(mydatatableM(0).Item("公費分単位数合計").ToString, 4, 1), IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 4, Mid(mydatatableM(0).Item("公費分単位数合計").ToString, 3, 1), IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 3, Mid(mydatatableM(0).Item("公費分単位数合計").ToString, 2, 1), IIf(Len(mydatatableM(0).Item("公費分単位数合計").ToString) = 2, Left(mydatatableM(0).Item("公費分単位数合計").ToString, 1), ""))))
                    .Cells(45 + (61 * (i - 1)), 112) = Right(mydatatableM(0).Item("公費分単位数合計").ToString, 1)
                Else
                    .Cells(45 + (61 * (i - 1)), 96) = ""
                    .Cells(45 + (61 * (i - 1)), 100) = ""
                    .Cells(45 + (61 * (i - 1)), 104) = ""
                    .Cells(45 + (61 * (i - 1)), 108) = ""
                    .Cells(45 + (61 * (i - 1)), 112) = ""
                End If
            Next
        End With

        ' With alerts off, SaveAs replaces the existing file of the same name without asking.
        app.DisplayAlerts = False
        ' app.Version is text, compared numerically with 12 through implicit conversion. When the
        ' check fails nothing is saved, and the filled workbook is dropped when the Finally block
        ' quits Excel with alerts off.
        If app.Version >= 12 Then
            Dim SaveFileName2 As String
            ' This is the same path the workbook was opened from, so the save replaces the opened
            ' file with the filled copy.
            SaveFileName2 = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & "居宅サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' This Excel instance was started here and has opened only this workbook, so it is the
            ' active one. SaveAs writes it back to the Documents file.
            app.ActiveWorkbook.SaveAs(SaveFileName2)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            'エクセルファイル閉じる
            app.ActiveWorkbook.Close(True)
        End If
        ' Reached only after the save and close; the Finally block turns alerts off again before
        ' Quit.
        app.DisplayAlerts = True
        ' The DataTable already holds its copy of the row, so the connection is not needed after
        ' this point.
        myconnection.Close()
        Finally
            ' Runs on every exit path; alerts are off so that Quit does not stop on a save prompt
            ' for a workbook that is still open.
            app.DisplayAlerts = False
            ' Quit ends the hidden Excel instance created at the top of the method, and
            ' MRComObject is then called with that Application object.
            app.Quit()
            MRComObject(app)
        End Try

    End Sub

End Module
