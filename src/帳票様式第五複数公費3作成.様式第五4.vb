' Fills an Excel statement workbook with one client's monthly figures and service rows, then saves
' it back under the same name. It reads one 様式第五 record from an Access database through OleDb and
' closes the connection before touching the sheet. Each numeric field is split into single
' characters and right-aligned across a run of cells spaced a fixed number of columns apart. The
' service rows come from DataGridView2 on the 提供サービス_実績フォロー form. That form's grid and its 氏名,
' cbo実施年月 and txt整理番号 controls must be filled before the call, because every step reads them
' directly.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第五複数公費3作成

    ''' <summary>
    ''' Fills one statement from the 様式第五 record for the month and 整理番号 on the form, plus the rows
    ''' of DataGridView2. The workbook named after the client and month must already exist in
    ''' Documents. The figures go into three blocks 61 rows apart, while the grid rows go only into
    ''' the first block.
    ''' </summary>
    Public Sub 様式第五4()
        ' Starts a separate Excel instance owned by this routine instead of attaching to one the
        ' user may already have open; Quit at the end ends it.
        Dim xlApp As New Excel.Application
        Dim xlBooks As Excel.Workbooks = xlApp.Workbooks
        Dim xlBook As Excel.Workbook
        Dim PATH As String
        ' The file name embeds the client name and the month exactly as the two controls show
        ' them, so both must hold the same text they had when the workbook was created.
        ' SpecialFolder.Personal and SpecialFolder.MyDocuments are the same enum value, so this
        ' path and the SaveAs path point to one file.
        PATH = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly = False, so the workbook opens for writing; a missing
        ' file makes Open throw before any database work starts.
        xlBook = xlBooks.Open(PATH, , False)

        Dim xlSheets As Excel.Sheets = xlBook.Worksheets
        ' Worksheets are indexed from 1, so this is the first sheet in tab order, and every cell
        ' written below lands on it.
        Dim xlSheet As Excel.Worksheet = xlSheets(1)

        ' The instance stays hidden for the whole run, so the user never sees the cells being
        ' filled or the save.
        xlApp.Visible = False 'Excelを表示(Falseで非表示)
        xlApp.Visible = False 'Excelを表示(Falseで非表示)

        Dim objCn As System.Data.OleDb.OleDbConnection
        ' The Jet 4.0 OLE DB provider exists only as a 32-bit component, so the process must run
        ' as 32-bit for Open to succeed.
        objCn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened only for the single query and closed right after Fill.
        objCn.Open()

        ' OleDb parameters are positional: the two ? marks are bound in the order the parameters
        ' are added below, and the @ names only label them, so swapping the two AddWithValue lines
        ' would swap the filters.
        Dim MyDataAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =?", objCn)
        ' The month goes in as the combo box text unchanged, so it must match the form of 実施年月
        ' stored in the table or no row is found.
        MyDataAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits from the text and gives 0 when there are none, e.g. "12a"
        ' becomes 12 and "abc" becomes 0.
        MyDataAdapter.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim MyDataTable1 As New DataTable
        ' Fill leaves an already-open connection open, so the explicit Close below is what ends
        ' it.
        MyDataAdapter.Fill(MyDataTable1)
        ' Every loop below reads MyDataTable1(0), so the query must return at least one row; with
        ' none, the first indexing throws. If several rows match, only the first is used.
        objCn.Close()

        With xlSheet
            For i As Integer = 1 To 3
                ' Six-digit figures are right-aligned over six cells five columns apart, with
                ' blanks on the left and the final character always in the last cell. The row 46 +
                ' 61 * (i - 1) gives 46, 107 and 168 for the three blocks. For example, "1234" has
                ' length 4, so columns 85 and 90 get "", 95 gets 1, 100 gets 2, 105 gets 3 and 110
                ' gets 4. Text of seven or more characters leaves the first five cells blank and
                ' shows only its last character.
                If IsDBNull(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = False Then
                    .Cells(46 + 61 * (i - 1), 85) = IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 6, Left(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 1), "")
                    .Cells(46 + 61 * (i - 1), 90) = IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 5, Left(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 1), ""))
                    .Cells(46 + 61 * (i - 1), 95) = IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 4, Left(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 1), "")))
                    .Cells(46 + 61 * (i - 1), 100) = IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 4, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 3, Left(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 1), ""))))
                    .Cells(46 + 61 * (i - 1), 105) = IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 5, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 4, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 3, Mid(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療給付単位数").ToString) = 2, Left(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 1), "")))))
                    .Cells(46 + 61 * (i - 1), 110) = Microsoft.VisualBasic.Right(MyDataTable1(0)("保険分特定治療給付単位数").ToString, 1)
                End If
            Next

            '保険分の特定治療加算率の記載
            For i As Integer = 1 To 3

                ' The rate is compared with numbers, so its text must convert to a number. A
                ' null value is skipped, but an empty text raises an error here.
                If IsDBNull(MyDataTable1(0)("保険分特定治療給付率")) = False Then
                    ' Rate text is compared with numbers here. Worked: "90" gives "" in column 85,
                    ' 9 in column 90 and 0 in column 95; "100" gives 1, 0 and 0; "0" leaves all
                    ' three cells blank.
                    .Cells(48 + 61 * (i - 1), 85) = IIf(MyDataTable1(0)("保険分特定治療給付率").ToString = 100, 1, "")
                    .Cells(48 + 61 * (i - 1), 90) = IIf(MyDataTable1(0)("保険分特定治療給付率").ToString = 0, "", IIf(MyDataTable1(0)("保険分特定治療給付率").ToString < 100, Microsoft.VisualBasic.Left(MyDataTable1(0)("保険分特定治療給付率").ToString, 1), 0))
                    .Cells(48 + 61 * (i - 1), 95) = IIf(MyDataTable1(0)("保険分特定治療給付率").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable1(0)("保険分特定治療給付率").ToString, 1))
                End If
            Next

            '保険分の特定治療加算額の記載
            For i As Integer = 1 To 3

                ' The amount uses the same six-cell layout as the unit count, on row 49 of each
                ' block (49, 110, 171). For example, "980" leaves columns 85, 90 and 95 blank and
                ' puts 9, 8 and 0 in columns 100, 105 and 110.
                If IsDBNull(MyDataTable1(0)("保険分特定治療請求額").ToString) = False Then
                    .Cells(49 + 61 * (i - 1), 85) = IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 6, Left(MyDataTable1(0)("保険分特定治療請求額").ToString, 1), "")
                    .Cells(49 + 61 * (i - 1), 90) = IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 5, Left(MyDataTable1(0)("保険分特定治療請求額").ToString, 1), ""))
                    .Cells(49 + 61 * (i - 1), 95) = IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 4, Left(MyDataTable1(0)("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(49 + 61 * (i - 1), 100) = IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 4, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 3, Left(MyDataTable1(0)("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(49 + 61 * (i - 1), 105) = IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 5, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 4, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 3, Mid(MyDataTable1(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療請求額").ToString) = 2, Left(MyDataTable1(0)("保険分特定治療請求額").ToString, 1), "")))))
                    .Cells(49 + 61 * (i - 1), 110) = Microsoft.VisualBasic.Right(MyDataTable1(0)("保険分特定治療請求額").ToString, 1)
                End If
            Next

            '保険分の利用者負担額の記載
            For i As Integer = 1 To 3

                ' The amount goes on row 50 of each block (50, 111, 172), columns 85 to 110. A
                ' value of "0" blanks the first five cells and writes 0 into column 110.
                If IsDBNull(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = False Then
                    .Cells(50 + 61 * (i - 1), 85) = IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 6, Left(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(50 + 61 * (i - 1), 90) = IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 5, Left(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(50 + 61 * (i - 1), 95) = IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 4, Left(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(50 + 61 * (i - 1), 100) = IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 3, Left(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(50 + 61 * (i - 1), 105) = IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分特定治療利用者負担額").ToString) = 2, Left(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(50 + 61 * (i - 1), 110) = Microsoft.VisualBasic.Right(MyDataTable1(0)("保険分特定治療利用者負担額").ToString, 1)
                End If
            Next

            '公費分の特定治療給付単位数の記載
            For i As Integer = 1 To 3
                ' The public-funding figures reuse the insurance layout shifted 30 columns right,
                ' to columns 115 through 140, on the same three rows of each block.
                If IsDBNull(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = False Then
                    .Cells(46 + 61 * (i - 1), 115) = IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 6, Left(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 1), "")
                    .Cells(46 + 61 * (i - 1), 120) = IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 5, Left(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 1), ""))
                    .Cells(46 + 61 * (i - 1), 125) = IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 4, Left(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 1), "")))
                    .Cells(46 + 61 * (i - 1), 130) = IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 4, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 3, Left(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 1), ""))))
                    .Cells(46 + 61 * (i - 1), 135) = IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 5, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 4, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 3, Mid(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療給付単位数").ToString) = 2, Left(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 1), "")))))
                    .Cells(46 + 61 * (i - 1), 140) = Microsoft.VisualBasic.Right(MyDataTable1(0)("公費分特定治療給付単位数").ToString, 1)
                End If
            Next

            '公費分の特定治療加算率の記載
            For i As Integer = 1 To 3

                If IsDBNull(MyDataTable1(0)("公費分特定治療給付率").ToString) = False Then
                    ' Unlike the insurance rate, the middle cell tests for 100 first. Worked:
                    ' "100" gives 1, 0 and 0; "90" gives "", 9 and 0; "0" gives "", 0 and 0, so a
                    ' zero public rate is printed instead of left blank.
                    .Cells(48 + 61 * (i - 1), 115) = IIf(MyDataTable1(0)("公費分特定治療給付率").ToString = 100, 1, "")
                    .Cells(48 + 61 * (i - 1), 120) = IIf(MyDataTable1(0)("公費分特定治療給付率").ToString = 100, 0, IIf(MyDataTable1(0)("公費分特定治療給付率").ToString < 100, Microsoft.VisualBasic.Left(MyDataTable1(0)("公費分特定治療給付率").ToString, 1), ""))
                    .Cells(48 + 61 * (i - 1), 125) = Microsoft.VisualBasic.Right(MyDataTable1(0)("公費分特定治療給付率").ToString, 1)
                End If
            Next

            '公費分の特定治療加算額の記載
            For i As Integer = 1 To 3

                ' The amount goes on row 49 of each block, columns 115 to 140. For example,
                ' "54321" leaves column 115 blank and fills columns 120 to 140 with 5, 4, 3, 2 and
                ' 1.
                If IsDBNull(MyDataTable1(0)("公費分特定治療請求額").ToString) = False Then
                    .Cells(49 + 61 * (i - 1), 115) = IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 6, Left(MyDataTable1(0)("公費分特定治療請求額").ToString, 1), "")
                    .Cells(49 + 61 * (i - 1), 120) = IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 5, Left(MyDataTable1(0)("公費分特定治療請求額").ToString, 1), ""))
                    .Cells(49 + 61 * (i - 1), 125) = IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 4, Left(MyDataTable1(0)("公費分特定治療請求額").ToString, 1), "")))
                    .Cells(49 + 61 * (i - 1), 130) = IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 4, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 3, Left(MyDataTable1(0)("公費分特定治療請求額").ToString, 1), ""))))
                    .Cells(49 + 61 * (i - 1), 135) = IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 5, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 4, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 3, Mid(MyDataTable1(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療請求額").ToString) = 2, Left(MyDataTable1(0)("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells(49 + 61 * (i - 1), 140) = Microsoft.VisualBasic.Right(MyDataTable1(0)("公費分特定治療請求額").ToString, 1)
                End If
            Next

            '公費分の利用者負担額の記載
            For i As Integer = 1 To 3

                ' The amount goes on row 50 of each block, columns 115 to 140, with the same right
                ' alignment as the other six-digit figures.
                If IsDBNull(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = False Then
                    .Cells(50 + 61 * (i - 1), 115) = IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 6, Left(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(50 + 61 * (i - 1), 120) = IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 5, Left(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(50 + 61 * (i - 1), 125) = IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 4, Left(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(50 + 61 * (i - 1), 130) = IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 3, Left(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(50 + 61 * (i - 1), 135) = IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("公費分特定治療利用者負担額").ToString) = 2, Left(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(50 + 61 * (i - 1), 140) = Microsoft.VisualBasic.Right(MyDataTable1(0)("公費分特定治療利用者負担額").ToString, 1)
                End If
            Next

            'これまでの費用額の合計
            For i As Integer = 1 To 3

                ' The four 利用者負担額 fields use five cells three columns apart, columns 130 to 142,
                ' on rows 53 to 56 of each block (53, 114 and 175 for the first field). For
                ' example, "1500" gives "", 1, 5, 0 and 0. Six or more characters leave columns
                ' 130 to 139 blank and show only the last digit.
                If IsDBNull(MyDataTable1(0)("利用者負担額1").ToString) = False Then
                    .Cells(53 + 61 * (i - 1), 130) = IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 5, Left(MyDataTable1(0)("利用者負担額1").ToString, 1), "")
                    .Cells(53 + 61 * (i - 1), 133) = IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額1").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 4, Left(MyDataTable1(0)("利用者負担額1").ToString, 1), ""))
                    .Cells(53 + 61 * (i - 1), 136) = IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額1").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額1").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 3, Left(MyDataTable1(0)("利用者負担額1").ToString, 1), "")))
                    .Cells(53 + 61 * (i - 1), 139) = IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額1").ToString, 4, 1), IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額1").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 3, Mid(MyDataTable1(0)("利用者負担額1").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額1").ToString) = 2, Left(MyDataTable1(0)("利用者負担額1").ToString, 1), ""))))
                    ' The last cell compares the text with the number 0, so a zero amount prints
                    ' nothing instead of a lone 0, and the text must convert to a number for the
                    ' comparison to succeed.
                    .Cells(53 + 61 * (i - 1), 142) = IIf(MyDataTable1(0)("利用者負担額1").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable1(0)("利用者負担額1").ToString, 1))
                End If
                ' The second amount uses the same five-cell layout, one row below the first.
                If IsDBNull(MyDataTable1(0)("利用者負担額2").ToString) = False Then
                    .Cells(54 + 61 * (i - 1), 130) = IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 5, Left(MyDataTable1(0)("利用者負担額2").ToString, 1), "")
                    .Cells(54 + 61 * (i - 1), 133) = IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額2").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 4, Left(MyDataTable1(0)("利用者負担額2").ToString, 1), ""))
                    .Cells(54 + 61 * (i - 1), 136) = IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額2").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額2").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 3, Left(MyDataTable1(0)("利用者負担額2").ToString, 1), "")))
                    .Cells(54 + 61 * (i - 1), 139) = IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額2").ToString, 4, 1), IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額2").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 3, Mid(MyDataTable1(0)("利用者負担額2").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額2").ToString) = 2, Left(MyDataTable1(0)("利用者負担額2").ToString, 1), ""))))
                    .Cells(54 + 61 * (i - 1), 142) = IIf(MyDataTable1(0)("利用者負担額2").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable1(0)("利用者負担額2").ToString, 1))
                End If
                ' The third amount sits two rows below the first, in the same columns.
                If IsDBNull(MyDataTable1(0)("利用者負担額3").ToString) = False Then
                    .Cells(55 + 61 * (i - 1), 130) = IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 5, Left(MyDataTable1(0)("利用者負担額3").ToString, 1), "")
                    .Cells(55 + 61 * (i - 1), 133) = IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額3").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 4, Left(MyDataTable1(0)("利用者負担額3").ToString, 1), ""))
                    .Cells(55 + 61 * (i - 1), 136) = IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額3").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額3").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 3, Left(MyDataTable1(0)("利用者負担額3").ToString, 1), "")))
                    .Cells(55 + 61 * (i - 1), 139) = IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額3").ToString, 4, 1), IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額3").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 3, Mid(MyDataTable1(0)("利用者負担額3").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額3").ToString) = 2, Left(MyDataTable1(0)("利用者負担額3").ToString, 1), ""))))
                    .Cells(55 + 61 * (i - 1), 142) = IIf(MyDataTable1(0)("利用者負担額3").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable1(0)("利用者負担額3").ToString, 1))
                End If
                ' The fourth amount sits three rows below the first, on row 56 of each block.
                If IsDBNull(MyDataTable1(0)("利用者負担額4").ToString) = False Then
                    .Cells(56 + 61 * (i - 1), 130) = IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 5, Left(MyDataTable1(0)("利用者負担額4").ToString, 1), "")
                    .Cells(56 + 61 * (i - 1), 133) = IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額4").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 4, Left(MyDataTable1(0)("利用者負担額4").ToString, 1), ""))
                    .Cells(56 + 61 * (i - 1), 136) = IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額4").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額4").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 3, Left(MyDataTable1(0)("利用者負担額4").ToString, 1), "")))
                    .Cells(56 + 61 * (i - 1), 139) = IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額4").ToString, 4, 1), IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額4").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 3, Mid(MyDataTable1(0)("利用者負担額4").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額4").ToString) = 2, Left(MyDataTable1(0)("利用者負担額4").ToString, 1), ""))))
                    .Cells(56 + 61 * (i - 1), 142) = IIf(MyDataTable1(0)("利用者負担額4").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable1(0)("利用者負担額4").ToString, 1))
                End If
            Next

            ' The total goes on row 57 of each block (57, 118, 179), across six cells three
            ' columns apart from column 73 to column 88. For example, "12345" leaves column 73
            ' blank and writes 1 to 5 into columns 76 to 88.
            For i As Integer = 1 To 3

                If IsDBNull(MyDataTable1(0)("費用額合計").ToString) = False Then
                    .Cells(57 + 61 * (i - 1), 73) = IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 6, Left(MyDataTable1(0)("費用額合計").ToString, 1), "")
                    .Cells(57 + 61 * (i - 1), 76) = IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 6, Mid(MyDataTable1(0)("費用額合計").ToString, 2, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 5, Left(MyDataTable1(0)("費用額合計").ToString, 1), ""))
                    .Cells(57 + 61 * (i - 1), 79) = IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 6, Mid(MyDataTable1(0)("費用額合計").ToString, 3, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 5, Mid(MyDataTable1(0)("費用額合計").ToString, 2, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 4, Left(MyDataTable1(0)("費用額合計").ToString, 1), "")))
                    .Cells(57 + 61 * (i - 1), 82) = IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 6, Mid(MyDataTable1(0)("費用額合計").ToString, 4, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 5, Mid(MyDataTable1(0)("費用額合計").ToString, 3, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 4, Mid(MyDataTable1(0)("費用額合計").ToString, 2, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 3, Left(MyDataTable1(0)("費用額合計").ToString, 1), ""))))
                    .Cells(57 + 61 * (i - 1), 85) = IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 6, Mid(MyDataTable1(0)("費用額合計").ToString, 5, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 5, Mid(MyDataTable1(0)("費用額合計").ToString, 4, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 4, Mid(MyDataTable1(0)("費用額合計").ToString, 3, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 3, Mid(MyDataTable1(0)("費用額合計").ToString, 2, 1), IIf(Len(MyDataTable1(0)("費用額合計").ToString) = 2, Left(MyDataTable1(0)("費用額合計").ToString, 1), "")))))
                    ' A total of "0" leaves the last cell blank instead of printing 0.
                    .Cells(57 + 61 * (i - 1), 88) = IIf(MyDataTable1(0)("費用額合計").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable1(0)("費用額合計").ToString, 1))
                End If

                ' This runs after the digits are written and overrides them, clearing all six
                ' cells whenever the text starts with 0. For "0" the result is six blanks; for
                ' "12345" the first character is 1 and nothing changes. The first character must
                ' convert to a number, so text that begins with a non-digit, or is empty, fails at
                ' this comparison.
                If Microsoft.VisualBasic.Left(MyDataTable1(0)("費用額合計").ToString, 1) = 0 Then
                    .Cells(57 + 61 * (i - 1), 73) = ""
                    .Cells(57 + 61 * (i - 1), 76) = ""
                    .Cells(57 + 61 * (i - 1), 79) = ""
                    .Cells(57 + 61 * (i - 1), 82) = ""
                    .Cells(57 + 61 * (i - 1), 85) = ""
                    .Cells(57 + 61 * (i - 1), 88) = ""
                End If
            Next

            '◆利用者負担額合計の記載
            For i As Integer = 1 To 3

                ' This field shares row 57 with the total but sits in columns 130 to 142, with the
                ' same five-cell layout as the four amounts above.
                If IsDBNull(MyDataTable1(0)("利用者負担額合計").ToString) = False Then
                    .Cells(57 + 61 * (i - 1), 130) = IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 5, Left(MyDataTable1(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(57 + 61 * (i - 1), 133) = IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 4, Left(MyDataTable1(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(57 + 61 * (i - 1), 136) = IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 3, Left(MyDataTable1(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(57 + 61 * (i - 1), 139) = IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 5, Mid(MyDataTable1(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 4, Mid(MyDataTable1(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 3, Mid(MyDataTable1(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(MyDataTable1(0)("利用者負担額合計").ToString) = 2, Left(MyDataTable1(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(57 + 61 * (i - 1), 142) = IIf(MyDataTable1(0)("利用者負担額合計").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable1(0)("利用者負担額合計").ToString, 1))
                End If
            Next

            '保険分の請求額の記載
            For i As Integer = 1 To 3

                ' The claim amount goes on row 58 of each block (58, 119, 180), in six cells three
                ' columns apart from column 91 to column 106.
                If IsDBNull(MyDataTable1(0)("保険分請求額").ToString) = False Then
                    .Cells(58 + 61 * (i - 1), 91) = IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 6, Left(MyDataTable1(0)("保険分請求額").ToString, 1), "")
                    .Cells(58 + 61 * (i - 1), 94) = IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 6, Mid(MyDataTable1(0)("保険分請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 5, Left(MyDataTable1(0)("保険分請求額").ToString, 1), ""))
                    .Cells(58 + 61 * (i - 1), 97) = IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 6, Mid(MyDataTable1(0)("保険分請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 5, Mid(MyDataTable1(0)("保険分請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 4, Left(MyDataTable1(0)("保険分請求額").ToString, 1), "")))
                    .Cells(58 + 61 * (i - 1), 100) = IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 6, Mid(MyDataTable1(0)("保険分請求額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 5, Mid(MyDataTable1(0)("保険分請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 4, Mid(MyDataTable1(0)("保険分請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 3, Left(MyDataTable1(0)("保険分請求額").ToString, 1), ""))))
                    .Cells(58 + 61 * (i - 1), 103) = IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 6, Mid(MyDataTable1(0)("保険分請求額").ToString, 5, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 5, Mid(MyDataTable1(0)("保険分請求額").ToString, 4, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 4, Mid(MyDataTable1(0)("保険分請求額").ToString, 3, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 3, Mid(MyDataTable1(0)("保険分請求額").ToString, 2, 1), IIf(Len(MyDataTable1(0)("保険分請求額").ToString) = 2, Left(MyDataTable1(0)("保険分請求額").ToString, 1), "")))))
                    .Cells(58 + 61 * (i - 1), 106) = IIf(MyDataTable1(0)("保険分請求額").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable1(0)("保険分請求額").ToString, 1))
                End If

                ' As with the total, a first character of 0 overrides the digits just written and
                ' blanks all six cells.
                If Microsoft.VisualBasic.Left(MyDataTable1(0)("保険分請求額").ToString, 1) = 0 Then
                    .Cells(58 + 61 * (i - 1), 91) = ""
                    .Cells(58 + 61 * (i - 1), 94) = ""
                    .Cells(58 + 61 * (i - 1), 97) = ""
                    .Cells(58 + 61 * (i - 1), 100) = ""
                    .Cells(58 + 61 * (i - 1), 103) = ""
                    .Cells(58 + 61 * (i - 1), 106) = ""
                End If
            Next

            ' Each grid row fills one sheet row, starting at row 23 for grid row 0, and only in
            ' the first block; the same rows of blocks two and three are not written. An empty
            ' grid skips the loop entirely.
            For rowCnt As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' Grid column 1 is written as it stands, without splitting into characters.
                .Cells(23 + rowCnt, 6) = 提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(1).Value
                '========================================================================================
                '実施年月の記載

                .Cells(23 + rowCnt, 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(2).Value, 1)
                ' Grid column 2 is placed from the left into columns 35 to 50, three apart, one
                ' character per cell; a six-character value such as "123456" fills the six cells
                ' in order. Mid past the end of shorter text gives "".
                .Cells(23 + rowCnt, 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(2).Value, 2, 1)

                .Cells(23 + rowCnt, 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(2).Value, 3, 1)
                .Cells(23 + rowCnt, 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(2).Value, 4, 1)
                .Cells(23 + rowCnt, 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(2).Value, 5, 1)
                .Cells(23 + rowCnt, 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(2).Value, 1)

                '****実日数の記載
                If Len(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value) = 4 Then
                    ' Grid column 3 goes right-aligned into columns 53 to 62 by length: four
                    ' characters fill all four cells, three start at column 56 and two start at
                    ' column 59. Other lengths match none of the three tests, so those cells keep
                    ' whatever the template held.
                    .Cells(23 + rowCnt, 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 1)
                    .Cells(23 + rowCnt, 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 2, 1)
                    .Cells(23 + rowCnt, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 3, 1)
                    .Cells(23 + rowCnt, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 1)

                End If

                ' The three-character case blanks column 53 explicitly, e.g. "120" gives "", 1, 2
                ' and 0.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value)) = 3 Then
                    .Cells(23 + rowCnt, 53) = ""
                    .Cells(23 + rowCnt, 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 1)
                    .Cells(23 + rowCnt, 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 2, 1)
                    .Cells(23 + rowCnt, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 1)

                End If

                ' Two characters fill only columns 59 and 62, and columns 53 and 56 are blanked.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value)) = 2 Then
                    .Cells(23 + rowCnt, 53) = ""
                    .Cells(23 + rowCnt, 56) = ""
                    .Cells(23 + rowCnt, 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 1)
                    .Cells(23 + rowCnt, 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(3).Value, 1)
                End If

                '========================================================================================
                '****加算等の記載
                '------------------------------------------------

                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(4).Value) = False Then
                    ' Grid column 4 takes two cells, 65 and 68: two characters fill both, and one
                    ' character fills only column 68, leaving column 65 unwritten. A DBNull cell
                    ' blanks both.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(4).Value)) = 2 Then

                        .Cells(23 + rowCnt, 65) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(4).Value, 1)
                        .Cells(23 + rowCnt, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(4).Value, 1)

                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(4).Value)) = 1 Then
                        .Cells(23 + rowCnt, 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(4).Value, 1)
                    End If


                Else
                    .Cells(23 + rowCnt, 65) = ""
                    .Cells(23 + rowCnt, 68) = ""
                End If

                ' Grid column 5 is right-aligned over six cells, columns 71 to 86, three apart,
                ' with one branch per length from 6 down to 2. A length of 1 or more than 6
                ' matches no branch and writes nothing; DBNull blanks all six cells.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value) = False Then
                    '◆公費分の特定治療費の記載
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value)) = 6 Then
                        ' In the six-character case a leading 0 is printed as a blank, e.g.
                        ' "012345" leaves column 71 empty and shows 1 to 5 in columns 74 to 86.
                        .Cells(23 + rowCnt, 71) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1))
                        .Cells(23 + rowCnt, 74) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 2, 1)
                        .Cells(23 + rowCnt, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 3, 1)
                        .Cells(23 + rowCnt, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 4, 1)
                        .Cells(23 + rowCnt, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 5, 1)
                        .Cells(23 + rowCnt, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1)
                    End If
                    ' Five characters start at column 74, e.g. "12345" gives "", 1, 2, 3, 4 and 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value)) = 5 Then
                        .Cells(23 + rowCnt, 71) = ""
                        .Cells(23 + rowCnt, 74) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1)
                        .Cells(23 + rowCnt, 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 2, 1)
                        .Cells(23 + rowCnt, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 3, 1)
                        .Cells(23 + rowCnt, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 4, 1)
                        .Cells(23 + rowCnt, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value)) = 4 Then
                        .Cells(23 + rowCnt, 71) = ""
                        .Cells(23 + rowCnt, 74) = ""
                        .Cells(23 + rowCnt, 77) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1)
                        .Cells(23 + rowCnt, 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 2, 1)
                        .Cells(23 + rowCnt, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 3, 1)
                        .Cells(23 + rowCnt, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value)) = 3 Then
                        .Cells(23 + rowCnt, 71) = ""
                        .Cells(23 + rowCnt, 74) = ""
                        .Cells(23 + rowCnt, 77) = ""
                        ' In the three-character case a leading 0 is blanked as well, so "045"
                        ' leaves columns 71 to 80 empty and puts 4 and 5 in columns 83 and 86.
                        .Cells(23 + rowCnt, 80) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1))
                        .Cells(23 + rowCnt, 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 2, 1)
                        .Cells(23 + rowCnt, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value)) = 2 Then
                        .Cells(23 + rowCnt, 71) = ""
                        .Cells(23 + rowCnt, 74) = ""
                        .Cells(23 + rowCnt, 77) = ""
                        .Cells(23 + rowCnt, 80) = ""
                        .Cells(23 + rowCnt, 83) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1)
                        .Cells(23 + rowCnt, 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(5).Value, 1)
                    End If


                Else
                    .Cells(23 + rowCnt, 71) = ""
                    .Cells(23 + rowCnt, 74) = ""
                    .Cells(23 + rowCnt, 77) = ""
                    .Cells(23 + rowCnt, 80) = ""
                    .Cells(23 + rowCnt, 83) = ""
                    .Cells(23 + rowCnt, 86) = ""
                End If

                ' Grid column 6 takes cells 89 and 92: two characters fill both, one character
                ' fills column 92 and blanks column 89, and DBNull blanks both.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(6).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(6).Value)) = 2 Then
                        .Cells(23 + rowCnt, 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(6).Value, 1)
                        .Cells(23 + rowCnt, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(6).Value)) = 1 Then
                        .Cells(23 + rowCnt, 89) = ""
                        .Cells(23 + rowCnt, 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + rowCnt, 89) = ""
                    .Cells(23 + rowCnt, 92) = ""
                End If

                ' Grid column 7 is right-aligned over five cells, columns 95 to 107, three apart,
                ' with one branch per length from 5 down to 1; longer text matches no branch and
                ' writes nothing.
                If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value) = False Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value)) = 5 Then
                        .Cells(23 + rowCnt, 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1)
                        .Cells(23 + rowCnt, 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 2, 1)
                        .Cells(23 + rowCnt, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 3, 1)
                        .Cells(23 + rowCnt, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 4, 1)
                        .Cells(23 + rowCnt, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value)) = 4 Then
                        .Cells(23 + rowCnt, 95) = ""
                        .Cells(23 + rowCnt, 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1)
                        .Cells(23 + rowCnt, 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 2, 1)
                        .Cells(23 + rowCnt, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 3, 1)
                        .Cells(23 + rowCnt, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value)) = 3 Then
                        .Cells(23 + rowCnt, 95) = ""
                        .Cells(23 + rowCnt, 98) = ""
                        .Cells(23 + rowCnt, 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1)
                        .Cells(23 + rowCnt, 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 2, 1)
                        .Cells(23 + rowCnt, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value)) = 2 Then
                        .Cells(23 + rowCnt, 95) = ""
                        .Cells(23 + rowCnt, 98) = ""
                        .Cells(23 + rowCnt, 101) = ""
                        .Cells(23 + rowCnt, 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1)
                        .Cells(23 + rowCnt, 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value)) = 1 Then
                        .Cells(23 + rowCnt, 95) = ""
                        .Cells(23 + rowCnt, 98) = ""
                        .Cells(23 + rowCnt, 101) = ""
                        .Cells(23 + rowCnt, 104) = ""
                        ' A single-character "0" is shown as a blank, so a zero value leaves all
                        ' five cells empty.
                        .Cells(23 + rowCnt, 107) = IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(23 + rowCnt, 95) = ""
                    .Cells(23 + rowCnt, 98) = ""
                    .Cells(23 + rowCnt, 101) = ""
                    .Cells(23 + rowCnt, 104) = ""
                    .Cells(23 + rowCnt, 107) = ""
                End If
                ' Grid column 8 is written whole into column 110, with DBNull replaced by an empty
                ' text.
                .Cells(23 + rowCnt, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(8).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows.Item(rowCnt).Cells(8).Value)
                '========================================================================================
            Next
        End With

        ' Prompts are turned off so that SaveAs can replace the existing file of the same name
        ' without asking.
        xlApp.DisplayAlerts = False
        ' Version is Excel's version text, compared here as a number against 12, and only at 12 or
        ' above is the workbook saved as xlsx and closed. ActiveWorkbook is the workbook opened
        ' above, because this new instance has no other workbook open.
        If xlApp.Version >= 12 Then
            ' SaveAs writes the file back to the user's Documents folder under the name it was
            ' opened from.
            xlApp.ActiveWorkbook.SaveAs(Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第五複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", Excel.XlFileFormat.xlOpenXMLWorkbook)

            'カーソルをビジー状態から元に戻す
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) asks to save changes, but the workbook was just saved, so this call only
            ' closes it.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Prompts are switched back on before the instance is ended.
        xlApp.DisplayAlerts = True
        ' Quit ends the Excel instance started at the top of the routine.
        xlApp.Quit()
        ' This call comes last and receives only xlApp; xlBooks, xlBook, xlSheets and xlSheet are
        ' not passed to it.
        MRComObject(xlApp)

    End Sub

End Module
