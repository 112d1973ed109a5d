' Fills the first sheet of an existing claim workbook in Documents with one record from the 様式第九
' table of an Access database, then saves it back under the same name. The record is picked by the
' month in 提供サービス_実績フォロー.cbo実施年月 and the number in txt整理番号. The file name is built from the same
' form's 氏名 and month boxes, so those controls must be filled before the call. The sheet holds
' three copies of the form stacked 61 rows apart, and every block writes the same values into each
' copy, with most amounts split into one digit per cell and right-aligned. The Finally block quits
' Excel and passes each COM object to MRComObject, whether or not filling succeeds.
Option Strict Off
Option Explicit On


Imports Microsoft.Office.Interop
Partial Module 帳票様式第九複数公費3作成
    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from controls on the 提供サービス_実績フォロー
    ''' and 利用者登録 forms and from the database, and the only output is the saved workbook. There is
    ''' no Catch, so an exception raised after Excel starts reaches the caller once the Finally
    ''' block has run.
    ''' </summary>
    Public Sub 様式第九2()
        ' Excel instance created below. It stays hidden while the cells are written and is quit in
        ' the Finally block.
        Dim 施設サービス As Excel.Application
        Dim 明細書 As Excel.Workbook
        ' Held in its own variable, like the sheet collection, so that each intermediate COM
        ' object can be passed to MRComObject in the Finally block.
        Dim 明細書s As Excel.Workbooks
        ' Full path of the workbook to open. It must match 保存ファイル名 below, because the result is
        ' saved over this same file.
        Dim NewFile As String
        Dim 明細書原紙 As Excel.Worksheet
        Dim Excel施設サービス As Type
        Dim Shts As Excel.Sheets
        ' Counter for the later loops. It selects which of the three stacked copies of the form
        ' the row offset points at.
        Dim Cnt As Integer
        Dim DB As OleDb.OleDbConnection
        Dim MDB As OleDb.OleDbDataAdapter
        ' Receives the query result. It is filled once, and the connection is closed before any
        ' cell is written.
        Dim DS As DataTable

        ' Target of SaveAs. It is built from the same controls and folder as NewFile.
        Dim 保存ファイル名 As String
        ' Excel is started through its ProgId, and the result is cast to Excel.Application.
        Excel施設サービス = System.Type.GetTypeFromCLSID(New System.Guid("00024500-0000-0000-C000-000000000046"))
        施設サービス = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        ' Everything from here on runs inside Try, so the Finally block quits Excel and releases
        ' the COM objects even when opening, querying or writing throws.
        Try
        明細書s = 施設サービス.Workbooks

        ' The workbook is opened, not created, so a file with exactly this name must already exist
        ' in Documents, built from the recipient name and month boxes. Open fails otherwise.
        NewFile = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx" 'Excelファイルのパスを指定します。
        明細書 = 明細書s.Open(NewFile, , False)
        ' Only the first worksheet is used. It carries all three copies of the form.
        Shts = 明細書.Worksheets
        明細書原紙 = Shts(1)
        施設サービス.Visible = False
        施設サービス.Visible = False

        ' The database path is fixed. The connection is opened only long enough to fill the table.
        DB = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        DB.Open()
        ' 整理番号 is spliced into the SQL after Val, so it always arrives as a number, and text that
        ' does not start with digits becomes 0. 実施年月 goes through the ? placeholder instead.
        MDB = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DB)
        ' OleDb binds parameters by position, so the name given here only labels the value. The
        ' value fills the single ? in the command text.
        MDB.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        DS = New DataTable
        MDB.Fill(DS)
        ' Closing here means the table is used disconnected. The database is not held open while
        ' the slow COM cell writes run.
        DB.Close()
        ' Row offsets follow base + 61 * (copy - 1). Copy 1 starts at the base row, copy 2 at base
        ' + 61 and copy 3 at base + 122, so base row 51 lands on rows 51, 112 and 173. Each field
        ' below is read through DS(0), so every copy shows the same record.
        With 明細書原紙
            ' This block and the next five right-align an amount into six boxes five columns
            ' apart, with the last box holding the units digit. For example, 12345 has five
            ' characters, so column 85 is blank, 90 gets 1, 95 gets 2, 100 gets 3, 105 gets 4 and
            ' 110 gets 5. Text of seven or more characters matches none of the length tests, so
            ' only its last digit is written.
            For 明細枚数 = 1 To 3                                                                                                            '保険分特定治療請求額
                ' A null field skips the block, and its boxes stay as the template has them. IIf
                ' evaluates every branch, which is harmless because Left and Mid return empty
                ' text when the string is too short.
                If Not IsDBNull(DS(0)("保険分特定治療請求額")) = True Then
                    ' The leftmost box is filled only when the text is exactly six characters
                    ' long. It then takes the first character.
                    .Cells(51 + (61 * (明細枚数 - 1)), 85) = IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 6, Left(DS(0)("保険分特定治療請求額").ToString, 1), "")
                    .Cells(51 + (61 * (明細枚数 - 1)), 90) = IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 6, Mid(DS(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 5, Left(DS(0)("保険分特定治療請求額").ToString, 1), ""))
                    ' Each further box tests the lengths from six downward. With length L, the box
                    ' at position p from the left takes character p - (6 - L). Boxes to the left
                    ' of the number get empty text; for column 95, position 3, length 4 gives
                    ' character 1.
                    .Cells(51 + (61 * (明細枚数 - 1)), 95) = IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 6, Mid(DS(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 5, Mid(DS(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 4, Left(DS(0)("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(51 + (61 * (明細枚数 - 1)), 100) = IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 6, Mid(DS(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 5, Mid(DS(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 4, Mid(DS(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 3, Left(DS(0)("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(51 + (61 * (明細枚数 - 1)), 105) = IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 6, Mid(DS(0)("保険分特定治療請求額").ToString, 5, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 5, Mid(DS(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 4, Mid(DS(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 3, Mid(DS(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(DS(0)("保険分特定治療請求額").ToString) = 2, Left(DS(0)("保険分特定治療請求額").ToString, 1), "")))))
                    ' A stored zero compares equal to 0 after numeric conversion, so the units box
                    ' is left blank rather than showing 0. Since the length tests above already
                    ' blank the other boxes for one-character text, a zero amount prints nothing
                    ' at all.
                    .Cells(51 + (61 * (明細枚数 - 1)), 110) = IIf(DS(0)("保険分特定治療請求額").ToString = 0, "", Right(DS(0)("保険分特定治療請求額").ToString, 1))
                End If
            Next
            ' Same six-box layout on row 51, further right in columns 115 to 140, for 公費分特定治療請求額.
            For 明細枚数 = 1 To 3                                                                                                            '公費分特定治療請求額
                If Not IsDBNull(DS(0)("公費分特定治療請求額")) = True Then
                    .Cells(51 + (61 * (明細枚数 - 1)), 115) = IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 6, Left(DS(0)("公費分特定治療請求額").ToString, 1), "")
                    .Cells(51 + (61 * (明細枚数 - 1)), 120) = IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 6, Mid(DS(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 5, Left(DS(0)("公費分特定治療請求額").ToString, 1), ""))
                    .Cells(51 + (61 * (明細枚数 - 1)), 125) = IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 6, Mid(DS(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 5, Mid(DS(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 4, Left(DS(0)("公費分特定治療請求額").ToString, 1), "")))
                    .Cells(51 + (61 * (明細枚数 - 1)), 130) = IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 6, Mid(DS(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 5, Mid(DS(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 4, Mid(DS(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 3, Left(DS(0)("公費分特定治療請求額").ToString, 1), ""))))
                    .Cells(51 + (61 * (明細枚数 - 1)), 135) = IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 6, Mid(DS(0)("公費分特定治療請求額").ToString, 5, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 5, Mid(DS(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 4, Mid(DS(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 3, Mid(DS(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(DS(0)("公費分特定治療請求額").ToString) = 2, Left(DS(0)("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells(51 + (61 * (明細枚数 - 1)), 140) = IIf(DS(0)("公費分特定治療請求額").ToString = 0, "", Right(DS(0)("公費分特定治療請求額").ToString, 1))
                End If
            Next
            ' Row 52 of each copy holds four amounts. This one goes in columns 25 to 50, 利用者負担額公費分
            ' in 55 to 80, and the two 特定治療 amounts in 85 to 110 and 115 to 140.
            For 明細枚数 = 1 To 3                                                                                                            '利用者負担額保険分
                If Not IsDBNull(DS(0)("利用者負担額保険分")) = True Then
                    .Cells(52 + (61 * (明細枚数 - 1)), 25) = IIf(Len(DS(0)("利用者負担額保険分").ToString) = 6, Left(DS(0)("利用者負担額保険分").ToString, 1), "")
                    .Cells(52 + (61 * (明細枚数 - 1)), 30) = IIf(Len(DS(0)("利用者負担額保険分").ToString) = 6, Mid(DS(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 5, Left(DS(0)("利用者負担額保険分").ToString, 1), ""))
                    .Cells(52 + (61 * (明細枚数 - 1)), 35) = IIf(Len(DS(0)("利用者負担額保険分").ToString) = 6, Mid(DS(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 5, Mid(DS(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 4, Left(DS(0)("利用者負担額保険分").ToString, 1), "")))
                    .Cells(52 + (61 * (明細枚数 - 1)), 40) = IIf(Len(DS(0)("利用者負担額保険分").ToString) = 6, Mid(DS(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 5, Mid(DS(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 4, Mid(DS(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 3, Left(DS(0)("利用者負担額保険分").ToString, 1), ""))))
                    .Cells(52 + (61 * (明細枚数 - 1)), 45) = IIf(Len(DS(0)("利用者負担額保険分").ToString) = 6, Mid(DS(0)("利用者負担額保険分").ToString, 5, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 5, Mid(DS(0)("利用者負担額保険分").ToString, 4, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 4, Mid(DS(0)("利用者負担額保険分").ToString, 3, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 3, Mid(DS(0)("利用者負担額保険分").ToString, 2, 1), IIf(Len(DS(0)("利用者負担額保険分").ToString) = 2, Left(DS(0)("利用者負担額保険分").ToString, 1), "")))))
                    ' Unlike the other six-box amounts, the units box here has no zero test. A
                    ' stored 0 therefore prints as a single 0 in column 50.
                    .Cells(52 + (61 * (明細枚数 - 1)), 50) = Right(DS(0)("利用者負担額保険分").ToString, 1)
                End If
            Next
            For 明細枚数 = 1 To 3                                                                                                            '利用者負担額公費分
                If Not IsDBNull(DS(0)("利用者負担額公費分")) = True Then
                    .Cells(52 + (61 * (明細枚数 - 1)), 55) = IIf(Len(DS(0)("利用者負担額公費分").ToString) = 6, Left(DS(0)("利用者負担額公費分").ToString, 1), "")
                    .Cells(52 + (61 * (明細枚数 - 1)), 60) = IIf(Len(DS(0)("利用者負担額公費分").ToString) = 6, Mid(DS(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 5, Left(DS(0)("利用者負担額公費分").ToString, 1), ""))
                    .Cells(52 + (61 * (明細枚数 - 1)), 65) = IIf(Len(DS(0)("利用者負担額公費分").ToString) = 6, Mid(DS(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 5, Mid(DS(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 4, Left(DS(0)("利用者負担額公費分").ToString, 1), "")))
                    .Cells(52 + (61 * (明細枚数 - 1)), 70) = IIf(Len(DS(0)("利用者負担額公費分").ToString) = 6, Mid(DS(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 5, Mid(DS(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 4, Mid(DS(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 3, Left(DS(0)("利用者負担額公費分").ToString, 1), ""))))
                    .Cells(52 + (61 * (明細枚数 - 1)), 75) = IIf(Len(DS(0)("利用者負担額公費分").ToString) = 6, Mid(DS(0)("利用者負担額公費分").ToString, 5, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 5, Mid(DS(0)("利用者負担額公費分").ToString, 4, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 4, Mid(DS(0)("利用者負担額公費分").ToString, 3, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 3, Mid(DS(0)("利用者負担額公費分").ToString, 2, 1), IIf(Len(DS(0)("利用者負担額公費分").ToString) = 2, Left(DS(0)("利用者負担額公費分").ToString, 1), "")))))
                    ' Zero leaves all six boxes for 利用者負担額公費分 empty, as for the amounts on row 51.
                    .Cells(52 + (61 * (明細枚数 - 1)), 80) = IIf(DS(0)("利用者負担額公費分").ToString = 0, "", Right(DS(0)("利用者負担額公費分").ToString, 1))
                End If
            Next
            ' Same six-box rule on row 52, columns 85 to 110, including the zero test on the units
            ' box.
            For 明細枚数 = 1 To 3                                                                                                            '保険分特定治療利用者負担額
                If Not IsDBNull(DS(0)("保険分特定治療利用者負担額")) = True Then
                    .Cells(52 + (61 * (明細枚数 - 1)), 85) = IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 6, Left(DS(0)("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(52 + (61 * (明細枚数 - 1)), 90) = IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 5, Left(DS(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(52 + (61 * (明細枚数 - 1)), 95) = IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 4, Left(DS(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(52 + (61 * (明細枚数 - 1)), 100) = IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 3, Left(DS(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(52 + (61 * (明細枚数 - 1)), 105) = IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(DS(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DS(0)("保険分特定治療利用者負担額").ToString) = 2, Left(DS(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(52 + (61 * (明細枚数 - 1)), 110) = IIf(DS(0)("保険分特定治療利用者負担額").ToString = 0, "", Right(DS(0)("保険分特定治療利用者負担額").ToString, 1))
                End If
            Next
            ' Last of the six-box amounts, on row 52, columns 115 to 140.
            For 明細枚数 = 1 To 3                                                                                                            '公費分特定治療利用者負担額
                If Not IsDBNull(DS(0)("公費分特定治療利用者負担額")) = True Then
                    .Cells(52 + (61 * (明細枚数 - 1)), 115) = IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 6, Left(DS(0)("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(52 + (61 * (明細枚数 - 1)), 120) = IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 5, Left(DS(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(52 + (61 * (明細枚数 - 1)), 125) = IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 4, Left(DS(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(52 + (61 * (明細枚数 - 1)), 130) = IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 3, Left(DS(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(52 + (61 * (明細枚数 - 1)), 135) = IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(DS(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(DS(0)("公費分特定治療利用者負担額").ToString) = 2, Left(DS(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(52 + (61 * (明細枚数 - 1)), 140) = IIf(DS(0)("公費分特定治療利用者負担額").ToString = 0, "", Right(DS(0)("公費分特定治療利用者負担額").ToString, 1))
                End If
            Next
            ' Fills rows 29 to 39 of each copy in one pass per copy. The three 緊急時傷病名 texts go to
            ' column 23 of rows 29, 30 and 31 without any null test.
            For y = 1 To 3                                                                                                            '傷病名
                .Cells(29 + (61 * (y - 1)), 23) = IIf(IsDBNull(DS(0)("緊急時傷病名1").ToString), "", DS(0)("緊急時傷病名1").ToString)
                .Cells(30 + (61 * (y - 1)), 23) = IIf(IsDBNull(DS(0)("緊急時傷病名2").ToString), "", DS(0)("緊急時傷病名2").ToString)
                .Cells(31 + (61 * (y - 1)), 23) = IIf(IsDBNull(DS(0)("緊急時傷病名3").ToString), "", DS(0)("緊急時傷病名3").ToString)
                ' Each start date is spread over six boxes on its own row. Characters 2 and 3 go
                ' to columns 100 and 105, characters 5 and 6 to 115 and 120, character 8 to 130,
                ' and the last character to 135. Characters 1, 4 and 7 are never written, and a
                ' null date leaves that row's date boxes as they are in the opened workbook.
                If Not IsDBNull(DS(0)("緊急治療開始年月日1")) = True Then
                    .Cells(29 + (61 * (y - 1)), 100) = Mid(DS(0)("緊急治療開始年月日1").ToString, 2, 1)   '緊急治療開始年月日1
                    .Cells(29 + (61 * (y - 1)), 105) = Mid(DS(0)("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(29 + (61 * (y - 1)), 115) = Mid(DS(0)("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(29 + (61 * (y - 1)), 120) = Mid(DS(0)("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(29 + (61 * (y - 1)), 130) = Mid(DS(0)("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(29 + (61 * (y - 1)), 135) = Right(DS(0)("緊急治療開始年月日1").ToString, 1)
                End If
                ' Second date, same character positions, on row 30.
                If Not IsDBNull(DS(0)("緊急治療開始年月日2")) = True Then
                    .Cells(30 + (61 * (y - 1)), 100) = Mid(DS(0)("緊急治療開始年月日2").ToString, 2, 1)   '緊急治療開始年月日2
                    .Cells(30 + (61 * (y - 1)), 105) = Mid(DS(0)("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(30 + (61 * (y - 1)), 115) = Mid(DS(0)("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(30 + (61 * (y - 1)), 120) = Mid(DS(0)("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(30 + (61 * (y - 1)), 130) = Mid(DS(0)("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(30 + (61 * (y - 1)), 135) = Right(DS(0)("緊急治療開始年月日2").ToString, 1)
                End If
                ' Third date, same character positions, on row 31.
                If Not IsDBNull(DS(0)("緊急治療開始年月日3")) = True Then
                    .Cells(31 + (61 * (y - 1)), 100) = Mid(DS(0)("緊急治療開始年月日3").ToString, 2, 1)   '緊急治療開始年月日3
                    .Cells(31 + (61 * (y - 1)), 105) = Mid(DS(0)("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(31 + (61 * (y - 1)), 115) = Mid(DS(0)("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(31 + (61 * (y - 1)), 120) = Mid(DS(0)("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(31 + (61 * (y - 1)), 130) = Mid(DS(0)("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(31 + (61 * (y - 1)), 135) = Right(DS(0)("緊急治療開始年月日3").ToString, 1)
                End If
                ' Each single-line If below guards only its own cells. A null field leaves those
                ' cells unchanged.
                If Not IsDBNull(DS(0)("緊急時治療管理単位数計")) = True Then .Cells(32 + (61 * (y - 1)), 36) = DS(0)("緊急時治療管理単位数計").ToString
                ' The unit count is copied whole into one cell, column 54, with zero written as
                ' empty text.
                If Not IsDBNull(DS(0)("緊急時治療管理単位数")) = True Then .Cells(32 + (61 * (y - 1)), 54) = IIf(DS(0)("緊急時治療管理単位数").ToString = 0, "", DS(0)("緊急時治療管理単位数").ToString)
                ' On a single-line If, the colon keeps both assignments inside the Then part, so a
                ' null 緊急時治療管理日 writes neither box. A two-character value puts its tens digit in
                ' column 72 and its units digit in column 76. A one-character value leaves 72
                ' empty, and 0 blanks both.
                If Not IsDBNull(DS(0)("緊急時治療管理日")) = True Then .Cells(32 + (61 * (y - 1)), 72) = IIf(Len(DS(0)("緊急時治療管理日").ToString) = 2, Left(DS(0)("緊急時治療管理日").ToString, 1), "") : .Cells(32 + (61 * (y - 1)), 76) = IIf(DS(0)("緊急時治療管理日").ToString = 0, "", Right(DS(0)("緊急時治療管理日").ToString, 1))
                ' The treatment figures from here to 放射線治療 fill column 36 on consecutive rows 33
                ' to 37, as plain text.
                If Not IsDBNull(DS(0)("リハビリテーション")) = True Then .Cells(33 + (61 * (y - 1)), 36) = DS(0)("リハビリテーション").ToString
                If Not IsDBNull(DS(0)("処置")) = True Then .Cells(34 + (61 * (y - 1)), 36) = DS(0)("処置").ToString
                If Not IsDBNull(DS(0)("手術")) = True Then .Cells(35 + (61 * (y - 1)), 36) = DS(0)("手術").ToString
                If Not IsDBNull(DS(0)("麻酔")) = True Then .Cells(36 + (61 * (y - 1)), 36) = DS(0)("麻酔").ToString
                If Not IsDBNull(DS(0)("放射線治療")) = True Then .Cells(37 + (61 * (y - 1)), 36) = DS(0)("放射線治療").ToString
                ' This cell is computed, not copied from 合計; the stored 合計 only decides whether
                ' anything is written. The figure is the sum of the five item fields above, each
                ' turned into a number by Val, which gives 0 for empty text. With リハビリテーション 100,
                ' 処置 20 and the other three null, the cell gets 120.
                If Not IsDBNull(DS(0)("合計")) = True Then .Cells(38 + (61 * (y - 1)), 36) = IIf(IsDBNull(DS(0)("リハビリテーション").ToString), 0, Val(DS(0)("リハビリテーション").ToString)) + IIf(IsDBNull(DS(0)("処置").ToString), 0, Val(DS(0)("処置").ToString)) + IIf(IsDBNull(DS(0)("手術").ToString), 0, Val(DS(0)("手術").ToString)) + IIf(IsDBNull(DS(0)("麻酔").ToString), 0, Val(DS(0)("麻酔").ToString)) + IIf(IsDBNull(DS(0)("放射線治療").ToString), 0, Val(DS(0)("放射線治療").ToString))
                ' Visit days use two boxes, tens in column 19 and units in 23, both guarded by the
                ' same null test. There is no zero test here, so 0 prints as 0 in column 23.
                If Not IsDBNull(DS(0)("往診日数")) = True Then .Cells(39 + (61 * (y - 1)), 19) = IIf(Len(DS(0)("往診日数").ToString) = 2, Left(DS(0)("往診日数").ToString, 1), "") : .Cells(39 + (61 * (y - 1)), 23) = Right(DS(0)("往診日数").ToString, 1)
                If Not IsDBNull(DS(0)("往診医療機関名")) = True Then .Cells(39 + (61 * (y - 1)), 44) = DS(0)("往診医療機関名").ToString
                ' 通院日数 follows the same two-box rule in columns 91 and 95 of row 39, with its
                ' facility name at column 116.
                If Not IsDBNull(DS(0)("通院日数")) = True Then .Cells(39 + (61 * (y - 1)), 91) = IIf(Len(DS(0)("通院日数").ToString) = 2, Left(DS(0)("通院日数").ToString, 1), "") : .Cells(39 + (61 * (y - 1)), 95) = Right(DS(0)("通院日数").ToString, 1)
                If Not IsDBNull(DS(0)("通院医療機関名")) = True Then .Cells(39 + (61 * (y - 1)), 116) = DS(0)("通院医療機関名").ToString
                ' 摘要 goes into row 34 at column 54, on the same row as the 処置 figure in column 36.
                If Not IsDBNull(DS(0)("摘要")) = True Then .Cells(34 + (61 * (y - 1)), 54) = DS(0)("摘要").ToString
            Next
            ' Rows 43 and 44 of each copy are two detail lines. Row 43 is fed by the fields ending
            ' in 1, and row 44 by those ending in 2.
            For Cnt = 1 To 3                                                                                                            '傷病名
                .Cells(43 + (61 * (Cnt - 1)), 16) = IIf(IsDBNull(DS(0)("傷病名").ToString), "", DS(0)("傷病名").ToString)
                ' 識別番号1 fills two boxes with its first and last characters. A zero value leaves
                ' both blank.
                .Cells(43 + (61 * (Cnt - 1)), 6) = IIf(DS(0)("識別番号1").ToString = 0, "", Left(DS(0)("識別番号1").ToString, 1))
                .Cells(43 + (61 * (Cnt - 1)), 11) = IIf(DS(0)("識別番号1").ToString = 0, "", Right(DS(0)("識別番号1").ToString, 1))
                .Cells(44 + (61 * (Cnt - 1)), 6) = IIf(IsDBNull(DS(0)("識別番号2").ToString), "", Left(DS(0)("識別番号2").ToString, 1))
                .Cells(44 + (61 * (Cnt - 1)), 11) = IIf(IsDBNull(DS(0)("識別番号2").ToString), "", Right(DS(0)("識別番号2").ToString, 1))
                .Cells(43 + (61 * (Cnt - 1)), 16) = IIf(IsDBNull(DS(0)("内容1").ToString), "", DS(0)("内容1").ToString)
                .Cells(44 + (61 * (Cnt - 1)), 16) = IIf(IsDBNull(DS(0)("内容2").ToString), "", DS(0)("内容2").ToString)
                ' 特別療養費単位数 uses four boxes four columns apart, in columns 44 to 56. For 250 the
                ' text has three characters, so 44 is blank, 48 gets 2, 52 gets 5 and 56 gets 0.
                .Cells(43 + (61 * (Cnt - 1)), 44) = IIf(Len(DS(0)("特別療養費単位数1").ToString) = 4, Left(DS(0)("特別療養費単位数1").ToString, 1), "")
                .Cells(43 + (61 * (Cnt - 1)), 48) = IIf(Len(DS(0)("特別療養費単位数1").ToString) = 4, Mid(DS(0)("特別療養費単位数1").ToString, 2, 1), IIf(Len(DS(0)("特別療養費単位数1").ToString) = 3, Left(DS(0)("特別療養費単位数1").ToString, 1), ""))
                .Cells(43 + (61 * (Cnt - 1)), 52) = IIf(Len(DS(0)("特別療養費単位数1").ToString) = 4, Mid(DS(0)("特別療養費単位数1").ToString, 3, 1), IIf(Len(DS(0)("特別療養費単位数1").ToString) = 3, Mid(DS(0)("特別療養費単位数1").ToString, 2, 1), IIf(Len(DS(0)("特別療養費単位数1").ToString) = 2, Left(DS(0)("特別療養費単位数1").ToString, 1), "")))
                .Cells(43 + (61 * (Cnt - 1)), 56) = IIf(IsDBNull(DS(0)("特別療養費単位数1").ToString), "", Right(DS(0)("特別療養費単位数1").ToString, 1))
                .Cells(44 + (61 * (Cnt - 1)), 44) = IIf(Len(DS(0)("特別療養費単位数2").ToString) = 4, Left(DS(0)("特別療養費単位数2").ToString, 1), "")
                .Cells(44 + (61 * (Cnt - 1)), 48) = IIf(Len(DS(0)("特別療養費単位数2").ToString) = 4, Mid(DS(0)("特別療養費単位数2").ToString, 2, 1), IIf(Len(DS(0)("特別療養費単位数2").ToString) = 3, Left(DS(0)("特別療養費単位数2").ToString, 1), ""))
                .Cells(44 + (61 * (Cnt - 1)), 52) = IIf(Len(DS(0)("特別療養費単位数2").ToString) = 4, Mid(DS(0)("特別療養費単位数2").ToString, 3, 1), IIf(Len(DS(0)("特別療養費単位数2").ToString) = 3, Mid(DS(0)("特別療養費単位数2").ToString, 2, 1), IIf(Len(DS(0)("特別療養費単位数2").ToString) = 2, Left(DS(0)("特別療養費単位数2").ToString, 1), "")))
                .Cells(44 + (61 * (Cnt - 1)), 56) = IIf(IsDBNull(DS(0)("特別療養費単位数2").ToString), "", Right(DS(0)("特別療養費単位数2").ToString, 1))
                ' The zero test runs after the digits are written and overwrites all four boxes
                ' with empty text. Without it, the units box would show 0 for a zero value.
                If DS(0)("特別療養費単位数1").ToString = 0 Then
                    .Cells(43 + (61 * (Cnt - 1)), 44) = ""
                    .Cells(43 + (61 * (Cnt - 1)), 48) = ""
                    .Cells(43 + (61 * (Cnt - 1)), 52) = ""
                    .Cells(43 + (61 * (Cnt - 1)), 56) = ""
                End If
                If DS(0)("特別療養費単位数2").ToString = 0 Then
                    .Cells(44 + (61 * (Cnt - 1)), 44) = ""
                    .Cells(44 + (61 * (Cnt - 1)), 48) = ""
                    .Cells(44 + (61 * (Cnt - 1)), 52) = ""
                    .Cells(44 + (61 * (Cnt - 1)), 56) = ""
                End If
                ' 特別療養費回数 takes two boxes, tens in column 60 and units in 64. Zero leaves the
                ' units box empty.
                .Cells(43 + (61 * (Cnt - 1)), 60) = IIf(Len(DS(0)("特別療養費回数1").ToString) = 2, Left(DS(0)("特別療養費回数1").ToString, 1), "")
                .Cells(43 + (61 * (Cnt - 1)), 64) = IIf(DS(0)("特別療養費回数1").ToString = 0, "", Right(DS(0)("特別療養費回数1").ToString, 1))
                .Cells(44 + (61 * (Cnt - 1)), 60) = IIf(Len(DS(0)("特別療養費回数2").ToString) = 2, Left(DS(0)("特別療養費回数2").ToString, 1), "")
                .Cells(44 + (61 * (Cnt - 1)), 64) = IIf(DS(0)("特別療養費回数2").ToString = 0, "", Right(DS(0)("特別療養費回数2").ToString, 1))
                ' 保険分単位数 uses five boxes four columns apart, in columns 68 to 84; for example,
                ' 1234 gives blank, 1, 2, 3 and 4. Text longer than five characters gets only its
                ' last digit, in column 84.
                .Cells(43 + (61 * (Cnt - 1)), 68) = IIf(Len(DS(0)("保険分単位数1").ToString) = 5, Left(DS(0)("保険分単位数1").ToString, 1), "")
                .Cells(43 + (61 * (Cnt - 1)), 72) = IIf(Len(DS(0)("保険分単位数1").ToString) = 5, Mid(DS(0)("保険分単位数1").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数1").ToString) = 4, Left(DS(0)("保険分単位数1").ToString, 1), ""))
                .Cells(43 + (61 * (Cnt - 1)), 76) = IIf(Len(DS(0)("保険分単位数1").ToString) = 5, Mid(DS(0)("保険分単位数1").ToString, 3, 1), IIf(Len(DS(0)("保険分単位数1").ToString) = 4, Mid(DS(0)("保険分単位数1").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数1").ToString) = 3, Left(DS(0)("保険分単位数1").ToString, 1), "")))
                .Cells(43 + (61 * (Cnt - 1)), 80) = IIf(Len(DS(0)("保険分単位数1").ToString) = 5, Mid(DS(0)("保険分単位数1").ToString, 4, 1), IIf(Len(DS(0)("保険分単位数1").ToString) = 4, Mid(DS(0)("保険分単位数1").ToString, 3, 1), IIf(Len(DS(0)("保険分単位数1").ToString) = 3, Mid(DS(0)("保険分単位数1").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数1").ToString) = 2, Left(DS(0)("保険分単位数1").ToString, 1), ""))))
                .Cells(43 + (61 * (Cnt - 1)), 84) = IIf(IsDBNull(DS(0)("保険分単位数1").ToString), "", Right(DS(0)("保険分単位数1").ToString, 1))
                .Cells(44 + (61 * (Cnt - 1)), 68) = IIf(Len(DS(0)("保険分単位数2").ToString) = 5, Left(DS(0)("保険分単位数2").ToString, 1), "")
                .Cells(44 + (61 * (Cnt - 1)), 72) = IIf(Len(DS(0)("保険分単位数2").ToString) = 5, Mid(DS(0)("保険分単位数2").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数2").ToString) = 4, Left(DS(0)("保険分単位数2").ToString, 1), ""))
                .Cells(44 + (61 * (Cnt - 1)), 76) = IIf(Len(DS(0)("保険分単位数2").ToString) = 5, Mid(DS(0)("保険分単位数2").ToString, 3, 1), IIf(Len(DS(0)("保険分単位数2").ToString) = 4, Mid(DS(0)("保険分単位数2").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数2").ToString) = 3, Left(DS(0)("保険分単位数2").ToString, 1), "")))
                .Cells(44 + (61 * (Cnt - 1)), 80) = IIf(Len(DS(0)("保険分単位数2").ToString) = 5, Mid(DS(0)("保険分単位数2").ToString, 4, 1), IIf(Len(DS(0)("保険分単位数2").ToString) = 4, Mid(DS(0)("保険分単位数2").ToString, 3, 1), IIf(Len(DS(0)("保険分単位数2").ToString) = 3, Mid(DS(0)("保険分単位数2").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数2").ToString) = 2, Left(DS(0)("保険分単位数2").ToString, 1), ""))))
                .Cells(44 + (61 * (Cnt - 1)), 84) = IIf(IsDBNull(DS(0)("保険分単位数2").ToString), "", Right(DS(0)("保険分単位数2").ToString, 1))
                ' Cleared afterwards, as with the special-fee units, because column 84 would
                ' otherwise show the 0 of a zero value.
                If DS(0)("保険分単位数1").ToString = 0 Then
                    .Cells(43 + (61 * (Cnt - 1)), 68) = ""
                    .Cells(43 + (61 * (Cnt - 1)), 72) = ""
                    .Cells(43 + (61 * (Cnt - 1)), 76) = ""
                    .Cells(43 + (61 * (Cnt - 1)), 80) = ""
                    .Cells(43 + (61 * (Cnt - 1)), 84) = ""
                End If
                If DS(0)("保険分単位数2").ToString = 0 Then
                    .Cells(44 + (61 * (Cnt - 1)), 68) = ""
                    .Cells(44 + (61 * (Cnt - 1)), 72) = ""
                    .Cells(44 + (61 * (Cnt - 1)), 76) = ""
                    .Cells(44 + (61 * (Cnt - 1)), 80) = ""
                    .Cells(44 + (61 * (Cnt - 1)), 84) = ""
                End If
                ' Columns 88 to 112 of rows 43 and 44 are written only when the 公費1負担者番号 box on
                ' 利用者登録 holds text. When that box is empty, these cells keep whatever the opened
                ' workbook had, even if the record carries values for them.
                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                    .Cells(43 + (61 * (Cnt - 1)), 88) = IIf(Len(DS(0)("公費回数1").ToString) = 2, Left(DS(0)("公費回数1").ToString, 1), "")
                    .Cells(43 + (61 * (Cnt - 1)), 92) = IIf(IsDBNull(DS(0)("公費回数1").ToString), "", Right(DS(0)("公費回数1").ToString, 1))
                    .Cells(44 + (61 * (Cnt - 1)), 88) = IIf(Len(DS(0)("公費回数2").ToString) = 2, Left(DS(0)("公費回数2").ToString, 1), "")
                    .Cells(44 + (61 * (Cnt - 1)), 92) = IIf(IsDBNull(DS(0)("公費回数2").ToString), "", Right(DS(0)("公費回数2").ToString, 1))
                    ' A zero count clears both boxes after they are written, since the units box
                    ' would otherwise hold 0.
                    If DS(0)("公費回数1").ToString = 0 Then
                        .Cells(43 + (61 * (Cnt - 1)), 88) = ""
                        .Cells(43 + (61 * (Cnt - 1)), 92) = ""
                    End If
                    If DS(0)("公費回数2").ToString = 0 Then
                        .Cells(44 + (61 * (Cnt - 1)), 88) = ""
                        .Cells(44 + (61 * (Cnt - 1)), 92) = ""
                    End If
                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50
                    ' 公費分単位数 mirrors 保険分単位数: five right-aligned boxes at columns 96 to 112,
                    ' cleared when zero. The progress bar is set to 50 just above, on every pass
                    ' where this branch runs.
                    .Cells(43 + (61 * (Cnt - 1)), 96) = IIf(Len(DS(0)("公費分単位数1").ToString) = 5, Left(DS(0)("公費分単位数1").ToString, 1), "")
                    .Cells(43 + (61 * (Cnt - 1)), 100) = IIf(Len(DS(0)("公費分単位数1").ToString) = 5, Mid(DS(0)("公費分単位数1").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数1").ToString) = 4, Left(DS(0)("公費分単位数1").ToString, 1), ""))
                    .Cells(43 + (61 * (Cnt - 1)), 104) = IIf(Len(DS(0)("公費分単位数1").ToString) = 5, Mid(DS(0)("公費分単位数1").ToString, 3, 1), IIf(Len(DS(0)("公費分単位数1").ToString) = 4, Mid(DS(0)("公費分単位数1").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数1").ToString) = 3, Left(DS(0)("公費分単位数1").ToString, 1), "")))
                    .Cells(43 + (61 * (Cnt - 1)), 108) = IIf(Len(DS(0)("公費分単位数1").ToString) = 5, Mid(DS(0)("公費分単位数1").ToString, 4, 1), IIf(Len(DS(0)("公費分単位数1").ToString) = 4, Mid(DS(0)("公費分単位数1").ToString, 3, 1), IIf(Len(DS(0)("公費分単位数1").ToString) = 3, Mid(DS(0)("公費分単位数1").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数1").ToString) = 2, Left(DS(0)("公費分単位数1").ToString, 1), ""))))
                    .Cells(43 + (61 * (Cnt - 1)), 112) = IIf(IsDBNull(DS(0)("公費分単位数1").ToString), "", Right(DS(0)("公費分単位数1").ToString, 1))
                    .Cells(44 + (61 * (Cnt - 1)), 96) = IIf(Len(DS(0)("公費分単位数2").ToString) = 5, Left(DS(0)("公費分単位数2").ToString, 1), "")
                    .Cells(44 + (61 * (Cnt - 1)), 100) = IIf(Len(DS(0)("公費分単位数2").ToString) = 5, Mid(DS(0)("公費分単位数2").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数2").ToString) = 4, Left(DS(0)("公費分単位数2").ToString, 1), ""))
                    .Cells(44 + (61 * (Cnt - 1)), 104) = IIf(Len(DS(0)("公費分単位数2").ToString) = 5, Mid(DS(0)("公費分単位数2").ToString, 3, 1), IIf(Len(DS(0)("公費分単位数2").ToString) = 4, Mid(DS(0)("公費分単位数2").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数2").ToString) = 3, Left(DS(0)("公費分単位数2").ToString, 1), "")))
                    .Cells(44 + (61 * (Cnt - 1)), 108) = IIf(Len(DS(0)("公費分単位数2").ToString) = 5, Mid(DS(0)("公費分単位数2").ToString, 4, 1), IIf(Len(DS(0)("公費分単位数2").ToString) = 4, Mid(DS(0)("公費分単位数2").ToString, 3, 1), IIf(Len(DS(0)("公費分単位数2").ToString) = 3, Mid(DS(0)("公費分単位数2").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数2").ToString) = 2, Left(DS(0)("公費分単位数2").ToString, 1), ""))))
                    .Cells(44 + (61 * (Cnt - 1)), 112) = IIf(IsDBNull(DS(0)("公費分単位数2").ToString), "", Right(DS(0)("公費分単位数2").ToString, 1))
                    If DS(0)("公費分単位数1").ToString = 0 Then
                        .Cells(43 + (61 * (Cnt - 1)), 96) = ""
                        .Cells(43 + (61 * (Cnt - 1)), 100) = ""
                        .Cells(43 + (61 * (Cnt - 1)), 104) = ""
                        .Cells(43 + (61 * (Cnt - 1)), 108) = ""
                        .Cells(43 + (61 * (Cnt - 1)), 112) = ""
                    End If
                    If DS(0)("公費分単位数2").ToString = 0 Then
                        .Cells(44 + (61 * (Cnt - 1)), 96) = ""
                        .Cells(44 + (61 * (Cnt - 1)), 100) = ""
                        .Cells(44 + (61 * (Cnt - 1)), 104) = ""
                        .Cells(44 + (61 * (Cnt - 1)), 108) = ""
                        .Cells(44 + (61 * (Cnt - 1)), 112) = ""
                    End If
                End If

                ' 摘要1 and 摘要2 go to column 116 of rows 43 and 44 for every copy, whether or not
                ' the 公費 branch ran.
                .Cells(43 + (61 * (Cnt - 1)), 116) = IIf(IsDBNull(DS(0)("摘要1").ToString), "", DS(0)("摘要1").ToString)
                .Cells(44 + (61 * (Cnt - 1)), 116) = IIf(IsDBNull(DS(0)("摘要2").ToString), "", DS(0)("摘要2").ToString)
            Next
            ' Row 45 holds the totals. 保険分単位数合計 fills columns 68 to 84 only when the field is not
            ' null, and zero leaves column 84 blank.
            For Cnt = 1 To 3                                                                                                            '単位数
                If Not IsDBNull(DS(0)("保険分単位数合計")) = True Then
                    .Cells(45 + (61 * (Cnt - 1)), 68) = IIf(Len(DS(0)("保険分単位数合計").ToString) = 5, Left(DS(0)("保険分単位数合計").ToString, 1), "")
                    .Cells(45 + (61 * (Cnt - 1)), 72) = IIf(Len(DS(0)("保険分単位数合計").ToString) = 5, Mid(DS(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数合計").ToString) = 4, Left(DS(0)("保険分単位数合計").ToString, 1), ""))
                    .Cells(45 + (61 * (Cnt - 1)), 76) = IIf(Len(DS(0)("保険分単位数合計").ToString) = 5, Mid(DS(0)("保険分単位数合計").ToString, 3, 1), IIf(Len(DS(0)("保険分単位数合計").ToString) = 4, Mid(DS(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数合計").ToString) = 3, Left(DS(0)("保険分単位数合計").ToString, 1), "")))
                    .Cells(45 + (61 * (Cnt - 1)), 80) = IIf(Len(DS(0)("保険分単位数合計").ToString) = 5, Mid(DS(0)("保険分単位数合計").ToString, 4, 1), IIf(Len(DS(0)("保険分単位数合計").ToString) = 4, Mid(DS(0)("保険分単位数合計").ToString, 3, 1), IIf(Len(DS(0)("保険分単位数合計").ToString) = 3, Mid(DS(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(DS(0)("保険分単位数合計").ToString) = 2, Left(DS(0)("保険分単位数合計").ToString, 1), ""))))
                    .Cells(45 + (61 * (Cnt - 1)), 84) = IIf(DS(0)("保険分単位数合計").ToString = 0, "", Right(DS(0)("保険分単位数合計").ToString, 1))
                End If
            Next
            For Cnt = 1 To 3                                                                                                            '単位数
                ' 公費分単位数合計 is tested for zero rather than null. A zero total writes empty text
                ' into all five boxes at columns 96 to 112, clearing whatever the opened workbook
                ' had there. Any other value is laid out like the other five-box totals.
                If Not DS(0)("公費分単位数合計").ToString = 0 Then
                    .Cells(45 + (61 * (Cnt - 1)), 96) = IIf(Len(DS(0)("公費分単位数合計").ToString) = 5, Left(DS(0)("公費分単位数合計").ToString, 1), "")
                    .Cells(45 + (61 * (Cnt - 1)), 100) = IIf(Len(DS(0)("公費分単位数合計").ToString) = 5, Mid(DS(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数合計").ToString) = 4, Left(DS(0)("公費分単位数合計").ToString, 1), ""))
                    .Cells(45 + (61 * (Cnt - 1)), 104) = IIf(Len(DS(0)("公費分単位数合計").ToString) = 5, Mid(DS(0)("公費分単位数合計").ToString, 3, 1), IIf(Len(DS(0)("公費分単位数合計").ToString) = 4, Mid(DS(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数合計").ToString) = 3, Left(DS(0)("公費分単位数合計").ToString, 1), "")))
                    .Cells(45 + (61 * (Cnt - 1)), 108) = IIf(Len(DS(0)("公費分単位数合計").ToString) = 5, Mid(DS(0)("公費分単位数合計").ToString, 4, 1), IIf(Len(DS(0)("公費分単位数合計").ToString) = 4, Mid(DS(0)("公費分単位数合計").ToString, 3, 1), IIf(Len(DS(0)("公費分単位数合計").ToString) = 3, Mid(DS(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(DS(0)("公費分単位数合計").ToString) = 2, Left(DS(0)("公費分単位数合計").ToString, 1), ""))))
                    .Cells(45 + (61 * (Cnt - 1)), 112) = Right(DS(0)("公費分単位数合計").ToString, 1)
                Else
                    .Cells(45 + (61 * (Cnt - 1)), 96) = ""
                    .Cells(45 + (61 * (Cnt - 1)), 100) = ""
                    .Cells(45 + (61 * (Cnt - 1)), 104) = ""
                    .Cells(45 + (61 * (Cnt - 1)), 108) = ""
                    .Cells(45 + (61 * (Cnt - 1)), 112) = ""
                End If
            Next

        End With
        施設サービス.DisplayAlerts = False
        ' Version is compared as a number, so only Excel 12 or later reaches SaveAs; with older
        ' versions this method saves nothing. DisplayAlerts was turned off just above, so the
        ' prompt about replacing the existing file does not appear.
        If 施設サービス.Version >= 12 Then
            ' The folder is the same Documents folder used for NewFile, so SaveAs writes back over
            ' the workbook that was opened.
            Dim 作業フォルダパス As String
            作業フォルダパス = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
            保存ファイル名 = 作業フォルダパス & "\施設サービス介護給付費明細書（様式第九複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            施設サービス.ActiveWorkbook.SaveAs(Filename:=保存ファイル名)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            施設サービス.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        施設サービス.DisplayAlerts = True
        Finally
            施設サービス.DisplayAlerts = False
            ' COM references are handed to MRComObject child first: sheet, sheet collection,
            ' workbook, then workbook collection. Quit follows, and the application comes last.
            ' DisplayAlerts is turned off beforehand so Quit does not stop on a save prompt.
            MRComObject(明細書原紙)
            MRComObject(Shts)
            MRComObject(明細書)
            MRComObject(明細書s)
            施設サービス.Quit()
            ' The application reference is handed over only after Quit, since Quit is called
            ' through it.
            MRComObject(施設サービス)
        End Try
    End Sub
End Module
