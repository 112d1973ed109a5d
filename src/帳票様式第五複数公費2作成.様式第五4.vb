' Fills an existing Excel workbook with one billing record and saves it back in place. It opens
' the workbook in the user's documents folder, named from the form's name and month fields, and
' reads one row from a Jet database table for that month and reference number. It then writes each
' amount digit by digit into fixed worksheet cells, right-aligned, so a shorter number leaves its
' leading cells blank. Each block writes the same data twice, to an upper and a lower copy of the
' form on the first sheet, and the detail rows of the form's DataGridView2 are then copied the
' same way. Excel runs hidden throughout; the workbook is saved and closed, Excel is quit, and
' each COM object is passed to MRComObject.
Partial Module 帳票様式第五複数公費2作成
    ''' <summary>
    ''' Reads the form's text boxes, combo box and grid directly, so the form must be loaded and
    ''' filled before this runs. Several preconditions apply: the workbook file must already exist,
    ''' the query must return at least one row, and the rate, total and burden columns must hold
    ''' numeric text, because they are compared with numbers. Text that cannot convert to a number
    ''' makes the comparison throw.
    ''' </summary>
    Public Sub 様式第五4()
        'Applicationオブジェクトを作成する(Excel起動)
        Dim app As New Microsoft.Office.Interop.Excel.Application
        'Bookオブジェクトを取得
        Dim books As Microsoft.Office.Interop.Excel.Workbooks = app.Workbooks
        ' Holds the path to the workbook being edited, which is built from the documents folder,
        ' the name text and the month text.
        Dim strFileName As String
        ' The save path is rebuilt later from this same expression. If the two ever differ, the
        ' filled form goes to a second file and this one stays unchanged.
        strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        'ブックを開く
        Dim book As Microsoft.Office.Interop.Excel.Workbook = books.Open(strFileName, , False)

        ' Only the first worksheet is used, and both copies of the form sit on that one sheet.
        Dim sheets1 As Microsoft.Office.Interop.Excel.Sheets = book.Worksheets
        Dim xlWorkSheet1 As Microsoft.Office.Interop.Excel.Worksheet = CType(sheets1.Item(1), Microsoft.Office.Interop.Excel.Worksheet)
        '目に見えないようにする
        app.Visible = False

        app.Visible = False
        ' The database path is fixed in the connection string. The Jet 4.0 provider reads .mdb
        ' files and is only available to 32-bit processes.
        Dim db As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' The connection stays open only for the Fill below. All later work reads the in-memory
        ' table, so no database access happens while Excel is being filled.
        db.Open()

        ' The month is passed as a parameter, but the reference number is joined into the SQL
        ' through Val. Val turns non-numeric text into 0, so the SQL always holds a number there,
        ' and empty text looks up number 0.
        Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), db)
        ' OleDb binds parameters by position, not by name. This value fills the single ? in the
        ' query, and the name given here has no effect on matching.
        DataAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim DataTable = New DataTable
        ' Every amount below is read from row 0 only. If several rows match, the extra rows are
        ' ignored; if none match, the first access to row 0 fails.
        DataAdapter.Fill(DataTable)
        db.Close()

        ' This is a second reference to the same sheet. It is cleared later, while xlWorkSheet1 is
        ' the one handed to MRComObject.
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = xlWorkSheet1

        ' The loop runs twice, once per copy of the form: row 46 + 61*(intA-1) gives row 46 for
        ' the upper copy and row 107 for the lower one. The six cells at columns 85 to 110, five
        ' apart, take the digits right-aligned by length. For example, 12345 has length 5, so
        ' column 85 stays blank and columns 90 to 110 get 1, 2, 3, 4, 5.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("保険分特定治療給付単位数").ToString) Then
                ' IIf evaluates every branch, but Left and Mid return an empty string when the
                ' start is past the end, so shorter values cause no error. A DBNull value turns
                ' into empty text, which has length 0 and writes blanks everywhere.
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 85) = IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 6, Left(DataTable(0)("保険分特定治療給付単位数").ToString, 1), "")
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 90) = IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 6, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 5, Left(DataTable(0)("保険分特定治療給付単位数").ToString, 1), ""))
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 95) = IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 6, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 5, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 4, Left(DataTable(0)("保険分特定治療給付単位数").ToString, 1), "")))
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 100) = IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 6, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 5, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 4, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 3, Left(DataTable(0)("保険分特定治療給付単位数").ToString, 1), ""))))
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 105) = IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 6, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 5, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 5, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 4, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 3, Mid(DataTable(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療給付単位数").ToString) = 2, Left(DataTable(0)("保険分特定治療給付単位数").ToString, 1), "")))))
                ' The last column always takes the final character, whatever the length. A value
                ' longer than six characters matches no length test, so only its last digit
                ' reaches the sheet.
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 110) = Right(DataTable(0)("保険分特定治療給付単位数").ToString, 1)
            End If
        Next intA


        ' The insurance rate goes to rows 48 and 109, in three cells at columns 85, 90 and 95.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("保険分特定治療給付率").ToString) Then
                ' Each case is chosen by comparing the text with numbers. A rate of 100 prints 1,
                ' 0, 0. A rate of 90 prints blank, 9, 0, because column 90 takes the first
                ' character when the rate is below 100. A rate of 0 prints all three cells blank.
                xlWorkSheet.Cells(48 + (61 * (intA - 1)), 85) = IIf(DataTable(0)("保険分特定治療給付率").ToString = 100, 1, "")
                xlWorkSheet.Cells(48 + (61 * (intA - 1)), 90) = IIf(DataTable(0)("保険分特定治療給付率").ToString = 0, "", IIf(DataTable(0)("保険分特定治療給付率").ToString < 100, Left(DataTable(0)("保険分特定治療給付率").ToString, 1), 0))
                xlWorkSheet.Cells(48 + (61 * (intA - 1)), 95) = IIf(DataTable(0)("保険分特定治療給付率").ToString = 0, "", Right(DataTable(0)("保険分特定治療給付率").ToString, 1))
            End If
        Next intA

        ' The insurance claim amount goes to rows 49 and 110, with the same six right-aligned
        ' columns 85 to 110 as the unit count above.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("保険分特定治療請求額").ToString) Then
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 85) = IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 6, Left(DataTable(0)("保険分特定治療請求額").ToString, 1), "")
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 90) = IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 6, Mid(DataTable(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 5, Left(DataTable(0)("保険分特定治療請求額").ToString, 1), ""))
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 95) = IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 6, Mid(DataTable(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 5, Mid(DataTable(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 4, Left(DataTable(0)("保険分特定治療請求額").ToString, 1), "")))
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 100) = IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 6, Mid(DataTable(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 5, Mid(DataTable(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 4, Mid(DataTable(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 3, Left(DataTable(0)("保険分特定治療請求額").ToString, 1), ""))))
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 105) = IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 6, Mid(DataTable(0)("保険分特定治療請求額").ToString, 5, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 5, Mid(DataTable(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 4, Mid(DataTable(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 3, Mid(DataTable(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療請求額").ToString) = 2, Left(DataTable(0)("保険分特定治療請求額").ToString, 1), "")))))
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 110) = Right(DataTable(0)("保険分特定治療請求額").ToString, 1)
            End If
        Next intA

        ' The insurance user burden goes to rows 50 and 111, laid out right-aligned in the same
        ' way.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("保険分特定治療利用者負担額").ToString) Then
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 85) = IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 6, Left(DataTable(0)("保険分特定治療利用者負担額").ToString, 1), "")
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 90) = IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 5, Left(DataTable(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 95) = IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 4, Left(DataTable(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 100) = IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 3, Left(DataTable(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 105) = IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(DataTable(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分特定治療利用者負担額").ToString) = 2, Left(DataTable(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 110) = Right(DataTable(0)("保険分特定治療利用者負担額").ToString, 1)
            End If
        Next intA

        ' The public-funded unit count shares rows 46 and 107 with the insurance count but uses
        ' columns 115 to 140, five apart. It follows the same right-aligned rules, so 980 prints
        ' blank, blank, blank, 9, 8, 0.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("公費分特定治療給付単位数").ToString) Then
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 115) = IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 6, Left(DataTable(0)("公費分特定治療給付単位数").ToString, 1), "")
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 120) = IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 6, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 5, Left(DataTable(0)("公費分特定治療給付単位数").ToString, 1), ""))
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 125) = IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 6, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 5, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 4, Left(DataTable(0)("公費分特定治療給付単位数").ToString, 1), "")))
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 130) = IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 6, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 5, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 4, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 3, Left(DataTable(0)("公費分特定治療給付単位数").ToString, 1), ""))))
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 135) = IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 6, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 5, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 5, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 4, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 3, Mid(DataTable(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療給付単位数").ToString) = 2, Left(DataTable(0)("公費分特定治療給付単位数").ToString, 1), "")))))
                xlWorkSheet.Cells(46 + (61 * (intA - 1)), 140) = Right(DataTable(0)("公費分特定治療給付単位数").ToString, 1)
            End If
        Next intA

        ' The public-funded rate goes to rows 48 and 109, in columns 115, 120 and 125.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("公費分特定治療給付率").ToString) Then
                ' A rate of 100 prints 1, 0, 0, and a rate of 90 prints blank, 9, 0. Unlike the
                ' insurance rate, 0 is not blanked here: it gives a blank in column 115 and 0 in
                ' columns 120 and 125.
                xlWorkSheet.Cells(48 + (61 * (intA - 1)), 115) = IIf(DataTable(0)("公費分特定治療給付率").ToString = 100, 1, "")
                xlWorkSheet.Cells(48 + (61 * (intA - 1)), 120) = IIf(DataTable(0)("公費分特定治療給付率").ToString = 100, 0, IIf(DataTable(0)("公費分特定治療給付率").ToString < 100, Left(DataTable(0)("公費分特定治療給付率").ToString, 1), ""))
                xlWorkSheet.Cells(48 + (61 * (intA - 1)), 125) = Right(DataTable(0)("公費分特定治療給付率").ToString, 1)
            End If
        Next intA

        ' The public-funded claim amount goes to rows 49 and 110, in columns 115 to 140.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("公費分特定治療請求額").ToString) Then
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 115) = IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 6, Left(DataTable(0)("公費分特定治療請求額").ToString, 1), "")
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 120) = IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 6, Mid(DataTable(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 5, Left(DataTable(0)("公費分特定治療請求額").ToString, 1), ""))
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 125) = IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 6, Mid(DataTable(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 5, Mid(DataTable(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 4, Left(DataTable(0)("公費分特定治療請求額").ToString, 1), "")))
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 130) = IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 6, Mid(DataTable(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 5, Mid(DataTable(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 4, Mid(DataTable(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 3, Left(DataTable(0)("公費分特定治療請求額").ToString, 1), ""))))
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 135) = IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 6, Mid(DataTable(0)("公費分特定治療請求額").ToString, 5, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 5, Mid(DataTable(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 4, Mid(DataTable(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 3, Mid(DataTable(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療請求額").ToString) = 2, Left(DataTable(0)("公費分特定治療請求額").ToString, 1), "")))))
                xlWorkSheet.Cells(49 + (61 * (intA - 1)), 140) = Right(DataTable(0)("公費分特定治療請求額").ToString, 1)
            End If
        Next intA

        ' The public-funded user burden goes to rows 50 and 111, in columns 115 to 140.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("公費分特定治療利用者負担額").ToString) Then
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 115) = IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 6, Left(DataTable(0)("公費分特定治療利用者負担額").ToString, 1), "")
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 120) = IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 5, Left(DataTable(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 125) = IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 4, Left(DataTable(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 130) = IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 3, Left(DataTable(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 135) = IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(DataTable(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DataTable(0)("公費分特定治療利用者負担額").ToString) = 2, Left(DataTable(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                xlWorkSheet.Cells(50 + (61 * (intA - 1)), 140) = Right(DataTable(0)("公費分特定治療利用者負担額").ToString, 1)
            End If
        Next intA

        ' The four burden amounts go to rows 53 to 56 in the upper copy and rows 114 to 117 in the
        ' lower one. Each uses five cells at columns 130 to 142, three apart, so at most five
        ' digits fit; a longer value prints only its last digit in column 142.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("利用者負担額1").ToString) Then
                xlWorkSheet.Cells(53 + (61 * (intA - 1)), 130) = IIf(Len(DataTable(0)("利用者負担額1").ToString) = 5, Left(DataTable(0)("利用者負担額1").ToString, 1), "")
                xlWorkSheet.Cells(53 + (61 * (intA - 1)), 133) = IIf(Len(DataTable(0)("利用者負担額1").ToString) = 5, Mid(DataTable(0)("利用者負担額1").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額1").ToString) = 4, Left(DataTable(0)("利用者負担額1").ToString, 1), ""))
                xlWorkSheet.Cells(53 + (61 * (intA - 1)), 136) = IIf(Len(DataTable(0)("利用者負担額1").ToString) = 5, Mid(DataTable(0)("利用者負担額1").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額1").ToString) = 4, Mid(DataTable(0)("利用者負担額1").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額1").ToString) = 3, Left(DataTable(0)("利用者負担額1").ToString, 1), "")))
                xlWorkSheet.Cells(53 + (61 * (intA - 1)), 139) = IIf(Len(DataTable(0)("利用者負担額1").ToString) = 5, Mid(DataTable(0)("利用者負担額1").ToString, 4, 1), IIf(Len(DataTable(0)("利用者負担額1").ToString) = 4, Mid(DataTable(0)("利用者負担額1").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額1").ToString) = 3, Mid(DataTable(0)("利用者負担額1").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額1").ToString) = 2, Left(DataTable(0)("利用者負担額1").ToString, 1), ""))))
                ' The last cell is blanked only when the whole value equals 0, so a zero amount
                ' prints nothing. A value of 10 is not blanked: it prints 1 in column 139 and 0 in
                ' column 142.
                xlWorkSheet.Cells(53 + (61 * (intA - 1)), 142) = IIf(DataTable(0)("利用者負担額1").ToString = 0, "", Right(DataTable(0)("利用者負担額1").ToString, 1))
            End If
            ' Burden amount 2 follows the same five-cell layout, one row lower.
            If Not IsDBNull(DataTable(0)("利用者負担額2").ToString) Then
                xlWorkSheet.Cells(54 + (61 * (intA - 1)), 130) = IIf(Len(DataTable(0)("利用者負担額2").ToString) = 5, Left(DataTable(0)("利用者負担額2").ToString, 1), "")
                xlWorkSheet.Cells(54 + (61 * (intA - 1)), 133) = IIf(Len(DataTable(0)("利用者負担額2").ToString) = 5, Mid(DataTable(0)("利用者負担額2").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額2").ToString) = 4, Left(DataTable(0)("利用者負担額2").ToString, 1), ""))
                xlWorkSheet.Cells(54 + (61 * (intA - 1)), 136) = IIf(Len(DataTable(0)("利用者負担額2").ToString) = 5, Mid(DataTable(0)("利用者負担額2").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額2").ToString) = 4, Mid(DataTable(0)("利用者負担額2").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額2").ToString) = 3, Left(DataTable(0)("利用者負担額2").ToString, 1), "")))
                xlWorkSheet.Cells(54 + (61 * (intA - 1)), 139) = IIf(Len(DataTable(0)("利用者負担額2").ToString) = 5, Mid(DataTable(0)("利用者負担額2").ToString, 4, 1), IIf(Len(DataTable(0)("利用者負担額2").ToString) = 4, Mid(DataTable(0)("利用者負担額2").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額2").ToString) = 3, Mid(DataTable(0)("利用者負担額2").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額2").ToString) = 2, Left(DataTable(0)("利用者負担額2").ToString, 1), ""))))
                xlWorkSheet.Cells(54 + (61 * (intA - 1)), 142) = IIf(DataTable(0)("利用者負担額2").ToString = 0, "", Right(DataTable(0)("利用者負担額2").ToString, 1))
            End If
            ' Burden amount 3 uses the same layout, on rows 55 and 116.
            If Not IsDBNull(DataTable(0)("利用者負担額3").ToString) Then
                xlWorkSheet.Cells(55 + (61 * (intA - 1)), 130) = IIf(Len(DataTable(0)("利用者負担額3").ToString) = 5, Left(DataTable(0)("利用者負担額3").ToString, 1), "")
                xlWorkSheet.Cells(55 + (61 * (intA - 1)), 133) = IIf(Len(DataTable(0)("利用者負担額3").ToString) = 5, Mid(DataTable(0)("利用者負担額3").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額3").ToString) = 4, Left(DataTable(0)("利用者負担額3").ToString, 1), ""))
                xlWorkSheet.Cells(55 + (61 * (intA - 1)), 136) = IIf(Len(DataTable(0)("利用者負担額3").ToString) = 5, Mid(DataTable(0)("利用者負担額3").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額3").ToString) = 4, Mid(DataTable(0)("利用者負担額3").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額3").ToString) = 3, Left(DataTable(0)("利用者負担額3").ToString, 1), "")))
                xlWorkSheet.Cells(55 + (61 * (intA - 1)), 139) = IIf(Len(DataTable(0)("利用者負担額3").ToString) = 5, Mid(DataTable(0)("利用者負担額3").ToString, 4, 1), IIf(Len(DataTable(0)("利用者負担額3").ToString) = 4, Mid(DataTable(0)("利用者負担額3").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額3").ToString) = 3, Mid(DataTable(0)("利用者負担額3").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額3").ToString) = 2, Left(DataTable(0)("利用者負担額3").ToString, 1), ""))))
                xlWorkSheet.Cells(55 + (61 * (intA - 1)), 142) = IIf(DataTable(0)("利用者負担額3").ToString = 0, "", Right(DataTable(0)("利用者負担額3").ToString, 1))
            End If
            ' Burden amount 4 uses the same layout, on rows 56 and 117.
            If Not IsDBNull(DataTable(0)("利用者負担額4").ToString) Then
                xlWorkSheet.Cells(56 + (61 * (intA - 1)), 130) = IIf(Len(DataTable(0)("利用者負担額4").ToString) = 5, Left(DataTable(0)("利用者負担額4").ToString, 1), "")
                xlWorkSheet.Cells(56 + (61 * (intA - 1)), 133) = IIf(Len(DataTable(0)("利用者負担額4").ToString) = 5, Mid(DataTable(0)("利用者負担額4").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額4").ToString) = 4, Left(DataTable(0)("利用者負担額4").ToString, 1), ""))
                xlWorkSheet.Cells(56 + (61 * (intA - 1)), 136) = IIf(Len(DataTable(0)("利用者負担額4").ToString) = 5, Mid(DataTable(0)("利用者負担額4").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額4").ToString) = 4, Mid(DataTable(0)("利用者負担額4").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額4").ToString) = 3, Left(DataTable(0)("利用者負担額4").ToString, 1), "")))
                xlWorkSheet.Cells(56 + (61 * (intA - 1)), 139) = IIf(Len(DataTable(0)("利用者負担額4").ToString) = 5, Mid(DataTable(0)("利用者負担額4").ToString, 4, 1), IIf(Len(DataTable(0)("利用者負担額4").ToString) = 4, Mid(DataTable(0)("利用者負担額4").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額4").ToString) = 3, Mid(DataTable(0)("利用者負担額4").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額4").ToString) = 2, Left(DataTable(0)("利用者負担額4").ToString, 1), ""))))
                xlWorkSheet.Cells(56 + (61 * (intA - 1)), 142) = IIf(DataTable(0)("利用者負担額4").ToString = 0, "", Right(DataTable(0)("利用者負担額4").ToString, 1))
            End If

        Next intA

        ' The cost total goes to rows 57 and 118, in six cells at columns 73 to 88, three apart,
        ' right-aligned like the other amounts. For example, 4560 prints blank, blank, 4, 5, 6, 0.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("費用額合計").ToString) Then
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 73) = IIf(Len(DataTable(0)("費用額合計").ToString) = 6, Left(DataTable(0)("費用額合計").ToString, 1), "")
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 76) = IIf(Len(DataTable(0)("費用額合計").ToString) = 6, Mid(DataTable(0)("費用額合計").ToString, 2, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 5, Left(DataTable(0)("費用額合計").ToString, 1), ""))
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 79) = IIf(Len(DataTable(0)("費用額合計").ToString) = 6, Mid(DataTable(0)("費用額合計").ToString, 3, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 5, Mid(DataTable(0)("費用額合計").ToString, 2, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 4, Left(DataTable(0)("費用額合計").ToString, 1), "")))
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 82) = IIf(Len(DataTable(0)("費用額合計").ToString) = 6, Mid(DataTable(0)("費用額合計").ToString, 4, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 5, Mid(DataTable(0)("費用額合計").ToString, 3, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 4, Mid(DataTable(0)("費用額合計").ToString, 2, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 3, Left(DataTable(0)("費用額合計").ToString, 1), ""))))
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 85) = IIf(Len(DataTable(0)("費用額合計").ToString) = 6, Mid(DataTable(0)("費用額合計").ToString, 5, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 5, Mid(DataTable(0)("費用額合計").ToString, 4, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 4, Mid(DataTable(0)("費用額合計").ToString, 3, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 3, Mid(DataTable(0)("費用額合計").ToString, 2, 1), IIf(Len(DataTable(0)("費用額合計").ToString) = 2, Left(DataTable(0)("費用額合計").ToString, 1), "")))))
                ' The last digit is blanked when the value equals 0, so a plain 0 leaves the whole
                ' field empty.
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 88) = IIf(DataTable(0)("費用額合計").ToString = 0, "", Right(DataTable(0)("費用額合計").ToString, 1))
            End If
            ' This check runs after the cells are written and clears all six of them again
            ' whenever the text starts with 0. As a result, zero-padded text such as 004560 prints
            ' nothing. It must stay after the write block, or the written digits would overwrite
            ' the clearing.
            If Left(DataTable(0)("費用額合計").ToString, 1) = 0 Then
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 73) = ""
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 76) = ""
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 79) = ""
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 82) = ""
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 85) = ""
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 88) = ""
            End If
        Next intA

        ' The burden total goes to rows 57 and 118, using the five-cell layout at columns 130 to
        ' 142 with zero blanked in the last cell.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("利用者負担額合計").ToString) Then
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 130) = IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 5, Left(DataTable(0)("利用者負担額合計").ToString, 1), "")
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 133) = IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 5, Mid(DataTable(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 4, Left(DataTable(0)("利用者負担額合計").ToString, 1), ""))
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 136) = IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 5, Mid(DataTable(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 4, Mid(DataTable(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 3, Left(DataTable(0)("利用者負担額合計").ToString, 1), "")))
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 139) = IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 5, Mid(DataTable(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 4, Mid(DataTable(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 3, Mid(DataTable(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(DataTable(0)("利用者負担額合計").ToString) = 2, Left(DataTable(0)("利用者負担額合計").ToString, 1), ""))))
                xlWorkSheet.Cells(57 + (61 * (intA - 1)), 142) = IIf(DataTable(0)("利用者負担額合計").ToString = 0, "", Right(DataTable(0)("利用者負担額合計").ToString, 1))
            End If
        Next intA


        ' The insurance claim total goes to rows 58 and 119, in six cells at columns 91 to 106,
        ' three apart.
        For intA = 1 To 2
            If Not IsDBNull(DataTable(0)("保険分請求額").ToString) Then
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 91) = IIf(Len(DataTable(0)("保険分請求額").ToString) = 6, Left(DataTable(0)("保険分請求額").ToString, 1), "")
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 94) = IIf(Len(DataTable(0)("保険分請求額").ToString) = 6, Mid(DataTable(0)("保険分請求額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 5, Left(DataTable(0)("保険分請求額").ToString, 1), ""))
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 97) = IIf(Len(DataTable(0)("保険分請求額").ToString) = 6, Mid(DataTable(0)("保険分請求額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 5, Mid(DataTable(0)("保険分請求額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 4, Left(DataTable(0)("保険分請求額").ToString, 1), "")))
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 100) = IIf(Len(DataTable(0)("保険分請求額").ToString) = 6, Mid(DataTable(0)("保険分請求額").ToString, 4, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 5, Mid(DataTable(0)("保険分請求額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 4, Mid(DataTable(0)("保険分請求額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 3, Left(DataTable(0)("保険分請求額").ToString, 1), ""))))
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 103) = IIf(Len(DataTable(0)("保険分請求額").ToString) = 6, Mid(DataTable(0)("保険分請求額").ToString, 5, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 5, Mid(DataTable(0)("保険分請求額").ToString, 4, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 4, Mid(DataTable(0)("保険分請求額").ToString, 3, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 3, Mid(DataTable(0)("保険分請求額").ToString, 2, 1), IIf(Len(DataTable(0)("保険分請求額").ToString) = 2, Left(DataTable(0)("保険分請求額").ToString, 1), "")))))
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 106) = IIf(DataTable(0)("保険分請求額").ToString = 0, "", Right(DataTable(0)("保険分請求額").ToString, 1))
            End If
            ' As with the cost total, text starting with 0 clears all six cells after they were
            ' filled, so nothing prints for it.
            If Left(DataTable(0)("保険分請求額").ToString, 1) = 0 Then
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 91) = ""
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 94) = ""
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 97) = ""
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 100) = ""
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 103) = ""
                xlWorkSheet.Cells(58 + (61 * (intA - 1)), 106) = ""
            End If
        Next intA

        ' Each grid row lj is written to row 23+lj in the upper copy and to row 23+lj+64 in the
        ' lower copy. For example, the third grid row (lj 2) lands on rows 25 and 89.
        For lj As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
            For La1 As Integer = 1 To 2
                ' Grid column 1 is copied whole into sheet column 6.
                xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(1).Value
                ' Grid column 2 is read as six characters, one per cell at columns 35, 38, 41, 44,
                ' 47 and 50.
                xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(2).Value, 1)
                xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(2).Value, 2, 1)
                xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(2).Value, 3, 1)
                xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(2).Value, 4, 1)
                xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(2).Value, 5, 1)
                xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(2).Value, 1)
                ' Grid column 3 goes right-aligned into four cells at columns 53 to 62. For
                ' example, 250 prints blank, 2, 5, 0. Lengths 1 and 5 or more match none of the
                ' three tests, and neither does a Nothing value, whose CStr is empty, so those
                ' cells keep whatever the workbook already had.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value) = 4 Then
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 1)
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 2, 1)
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 3, 1)
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 1)
                End If
                If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value)) = 3) Then
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 53) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 1)
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 2, 1)
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 1)
                End If
                ' Two-digit values blank the first two cells, so 35 prints blank, blank, 3, 5.
                If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value)) = 2) Then
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 53) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 56) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 1)
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(3).Value, 1)
                End If
                ' For grid column 4, a DBNull value clears both cells. Nothing is not DBNull, so
                ' an empty cell falls through to the length tests and matches neither.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(4).Value) Then
                    ' Two characters fill columns 65 and 68 in order.
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(4).Value)) = 2) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(4).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(4).Value, 1)
                    End If
                    ' A single character goes to column 68 only, and column 65 is left as the
                    ' workbook had it rather than cleared.
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(4).Value)) = 1) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(4).Value, 1)
                    End If

                Else
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 65) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 68) = ""
                End If

                ' Grid column 5 is right-aligned into six cells at columns 71 to 86, three apart,
                ' with each length handled by its own test.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value) Then
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value)) = 6) Then
                        ' At length 6, a 0 in the first position prints as a blank. For
                        ' example, 012340 fills only columns 74 to 86, with 1, 2, 3, 4, 0.
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1))
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 2, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 3, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 4, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 5, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1)
                    End If
                    ' At length 5 the first cell is cleared, so 12345 prints blank, 1, 2, 3, 4, 5.
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value)) = 5) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 71) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 2, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 3, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 4, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1)
                    End If
                    ' At length 4 the first two cells are cleared, so 1200 prints blank, blank, 1,
                    ' 2, 0, 0.
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value)) = 4) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 71) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 74) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 2, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 3, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1)
                    End If
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value)) = 3) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 71) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 74) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 77) = ""
                        ' At length 3, a 0 in the first position also prints as a blank.
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1))
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 2, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1)
                    End If
                    ' At length 2 only columns 83 and 86 get digits, and the rest are cleared.
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value)) = 2) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 71) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 74) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 77) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 80) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(5).Value, 1)
                    End If
                Else
                    ' A DBNull value clears all six cells of this field.
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 71) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 74) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 77) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 80) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 83) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 86) = ""
                End If


                ' Grid column 6 goes into two cells at columns 89 and 92. For example, 7 prints
                ' blank, 7 and 12 prints 1, 2. A DBNull value clears both.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(6).Value) Then
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(6).Value)) = 2) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(6).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(6).Value, 1)
                    End If
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(6).Value)) = 1) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 89) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(6).Value, 1)
                    End If
                Else
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 89) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 92) = ""
                End If

                ' Grid column 7 is right-aligned into five cells at columns 95 to 107, three
                ' apart. For example, 820 prints blank, blank, 8, 2, 0.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value) Then
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value)) = 5) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 2, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 3, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 4, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1)
                    End If
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value)) = 4) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 95) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 2, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 3, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1)
                    End If
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value)) = 3) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 95) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 98) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 2, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1)
                    End If
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value)) = 2) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 95) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 98) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 101) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1)
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1)
                    End If
                    ' At length 1, only column 107 can get a digit, and it stays blank when that
                    ' digit is 0. A value of 5 prints 5 there, while 0 leaves the whole field
                    ' empty.
                    If (Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value)) = 1) Then
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 95) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 98) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 101) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 104) = ""
                        xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(7).Value, 1))
                    End If
                Else
                    ' A DBNull value clears all five cells of this field.
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 95) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 98) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 101) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 104) = ""
                    xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 107) = ""
                End If

                ' Grid column 10 is copied to column 110 as it is. DBNull becomes an empty string,
                ' because Excel cannot take a DBNull value.
                xlWorkSheet.Cells(23 + lj + (64 * (La1 - 1)), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(lj).Cells(10).Value)
            Next
        Next

        ' These fixed values are written after the data. The upper copy gets 2 at column 115 and 1
        ' at column 130 on row 62, and the lower copy gets 2 and 2 on row 124. These are the only
        ' values in this method that differ between the two copies.
        xlWorkSheet.Cells(62, 115) = 2
        xlWorkSheet.Cells(62, 130) = 1
        xlWorkSheet.Cells(124, 115) = 2
        xlWorkSheet.Cells(124, 130) = 2

        ' Clearing this alias does not touch the sheet itself. The same sheet is still held by
        ' xlWorkSheet1, which is passed to MRComObject below.
        xlWorkSheet = Nothing
        ' With alerts off, SaveAs replaces the existing file without a confirmation prompt that
        ' would block the hidden Excel instance.
        app.DisplayAlerts = False
        ' Version is text, such as a major and minor number separated by a dot, and the comparison
        ' converts it to a number. When it is below 12, this method neither saves nor closes the
        ' workbook.
        If app.Version >= 12 Then
            'ファイル名を指定して保存
            Dim strSaveFileName As String
            ' Personal is the user's documents folder. The name matches the input file, so the file
            ' is saved back in place.
            strSaveFileName = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The target is the same path the workbook was opened from, so the file is overwritten
            ' in place.
            app.ActiveWorkbook.SaveAs(strSaveFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook was just saved, so closing with True has no pending changes left to
            ' write.
            app.ActiveWorkbook.Close(True)

        End If
        ' Alerts are turned back on once the save and close are done.
        app.DisplayAlerts = True


        'Sheetオブジェクトの解放
        MRComObject(xlWorkSheet1, False)
        ' Each COM reference taken above is passed to MRComObject, starting with the innermost,
        ' the worksheet, and working outward.
        MRComObject(sheets1, False)
        'Bookオブジェクトの解放
        MRComObject(book, False)
        ' The Workbooks collection comes after the book it opened.
        MRComObject(books, False)
        'Applicationオブジェクトの解放
        app.Quit()
        ' The Application object is passed to MRComObject last, and only after Quit.
        MRComObject(app, False)
    End Sub
End Module
