' Fills the first worksheet of an existing multi-fund statement workbook in Documents, saves it
' over the same path, and shuts down the Excel instance it started. The path comes from the client
' name and month on the follow-up form. One row is read from the 様式第三 table by month and record
' number; it supplies the totals, the reduction rate and the reduced amounts. Each row of
' DataGridView2 supplies the service lines. The same values go onto two copies of the form on one
' sheet, 62 rows apart, and most amounts are split one digit per cell and right-aligned. The
' database connection is closed before any cell is written. At the end, the sheet, sheets,
' workbook and workbooks are each passed to MRComObject, then Excel is told to quit and the
' application object is passed last.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Partial Module 帳票様式第三の二複数公費2作成

  ''' <summary>
  ''' Fills both pages of the multi-fund statement from one claim row and the grid rows on the
  ''' follow-up form, saves it to Documents, and shuts Excel down.
  ''' </summary>
  Public Sub 様式第三の二4()

    ' Used for a single Fill only, and closed again before any cell is written.
    Dim cn As System.Data.OleDb.OleDbConnection
    ' The adapter runs on a connection that is already open. Fill leaves an open connection open,
    ' which is why the connection is closed explicitly after the Fill.
    Dim da As System.Data.OleDb.OleDbDataAdapter
    ' Holds the query result in memory, so the rows stay readable after the connection is closed.
    Dim dt As System.Data.DataTable
    ' Starts a separate Excel instance. Every COM object taken from it is handed to MRComObject at
    ' the end, and Quit is called before the application object itself is passed.
    Dim xlApp As Excel.Application = New Excel.Application
    ' The Workbooks collection is kept in its own variable so it can be passed to MRComObject on
    ' its own during shutdown.
    Dim xlBooks As Excel.Workbooks = xlApp.Workbooks
    Dim xlBook As Excel.Workbook
    ' Holds the path to the workbook. The save path is built from the same three pieces:
    ' Documents, the client name and the month.
    Dim FileName As String
    ' The workbook must already exist in Documents under this exact name, built from the client name
    ' and the month. Open fails if the name or month text differs from the one the first step saved
    ' under.
    FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
    ' The third argument is ReadOnly; False opens the copy for editing so it can be filled and
    ' saved under a new path.
    xlBook = xlBooks.Open(FileName, , False)
    '3.利用者情報入力
    Dim xlSheets As Excel.Sheets = xlBook.Worksheets
    ' Index 1 is the first worksheet. Both copies of the form are on it, and the second copy
    ' starts 62 rows below the first.
    Dim xlSheet1 As Excel.Worksheet = CType(xlSheets(1), Excel.Worksheet)

    ' Keeps the new Excel instance hidden while the cells are written.
    xlApp.Visible = False
    xlApp.Visible = False


    'ExcelのシートをDBMSの表に指定 
    ' Microsoft Access Data Base ファイルの在処を知らせてオープン 
    ' Visual Basic では、同じ入力処理中に SELECT と UPDATE とを 
    ' 同時実行できないので、注意する。 
    cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
    'データベースがオープンできたら、接続を文字列 cn であらわす 
    cn.Open()
    ' Jet OLE DB binds "?" parameters by position, not by name, so the two AddWithValue calls must
    ' stay in the same order as the placeholders: month first, then record number.
    da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", cn)
    ' The month is passed as the combo box text exactly as shown. It is not converted first.
    da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
    ' Val turns the record number text into a number. Text with no leading digits gives 0, which
    ' then matches only records numbered 0.
    da.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

    ' Fill creates the columns from the query, so the column names read below are those of the
    ' 様式第三 table.
    dt = New DataTable()
    ' Every read below uses only the first matching row. If the query returns no row, the first
    ' read fails.
    da.Fill(dt)
    ' Closing here is safe for the reads below because dt already holds the rows. Every read after
    ' this line goes to dt, not to the database.
    cn.Close()

    ' Everything inside this With block writes to the first sheet through Cells(row, column), with
    ' numeric column indexes. For example, Cells(45, 130) is row 45, column 130.
    With xlSheet1

      '2 利用者負担額合計(償還払い分を含む)
      For 利用者負担額1 As Integer = 1 To 2

        ' The loop counter only picks the page. On page 1, amounts 1 to 4 go to rows 45 to 48. On
        ' page 2 they go to rows 107 to 110, since 45 + 62 * (2 - 1) = 107. A DBNull amount leaves
        ' its five cells as they are in the template.
        If IsDBNull(dt(0)("利用者負担額1")) = False Then
          ' Right-aligns an amount of up to five digits over columns 130, 133, 136, 139 and 142,
          ' leaving unused leading cells blank. For "1234", column 130 is blank, then "1", "2",
          ' "3", "4". With six or more characters only the units cell gets a digit.
          .Cells(45 + 62 * (利用者負担額1 - 1), 130) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Left(dt(0)("利用者負担額1").ToString, 1), "")
          ' Column 133 gets the second character of a five-digit amount or the first of a
          ' four-digit one. For example, "1234" puts "1" here.
          .Cells(45 + 62 * (利用者負担額1 - 1), 133) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Left(dt(0)("利用者負担額1").ToString, 1), ""))
          ' Column 136 gets the third, second or first character for lengths 5, 4 or 3. For
          ' example, "1234" gives "2" and "567" gives "5".
          .Cells(45 + 62 * (利用者負担額1 - 1), 136) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 3, Left(dt(0)("利用者負担額1").ToString, 1), "")))
          ' Column 139 gets the tens digit. For example, "1234" gives "3" and "56" gives "5". A
          ' one-digit amount leaves it blank.
          .Cells(45 + 62 * (利用者負担額1 - 1), 139) = IIf(Len(dt(0)("利用者負担額1").ToString) = 5, Mid(dt(0)("利用者負担額1").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 4, Mid(dt(0)("利用者負担額1").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 3, Mid(dt(0)("利用者負担額1").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString) = 2, Left(dt(0)("利用者負担額1").ToString, 1), ""))))
          ' A value of zero leaves the units cell blank, so a zero amount prints as an empty row.
          ' IIf evaluates all its parts, so a non-numeric value makes CDbl throw even if that
          ' branch is not chosen.
          .Cells(45 + 62 * (利用者負担額1 - 1), 142) = IIf(CDbl(dt(0)("利用者負担額1").ToString) = 0, "", Right(dt(0)("利用者負担額1").ToString, 1))
        End If

        ' Same five-cell split for the second amount, on row 46 and row 108.
        If IsDBNull(dt(0)("利用者負担額2")) = False Then
          .Cells(46 + 62 * (利用者負担額1 - 1), 130) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Left(dt(0)("利用者負担額2").ToString, 1), "")
          .Cells(46 + 62 * (利用者負担額1 - 1), 133) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Left(dt(0)("利用者負担額2").ToString, 1), ""))
          .Cells(46 + 62 * (利用者負担額1 - 1), 136) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 3, Left(dt(0)("利用者負担額2").ToString, 1), "")))
          .Cells(46 + 62 * (利用者負担額1 - 1), 139) = IIf(Len(dt(0)("利用者負担額2").ToString) = 5, Mid(dt(0)("利用者負担額2").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 4, Mid(dt(0)("利用者負担額2").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 3, Mid(dt(0)("利用者負担額2").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString) = 2, Left(dt(0)("利用者負担額2").ToString, 1), ""))))
          ' As with the first amount, a zero leaves the units cell blank. A non-numeric value
          ' makes CDbl throw.
          .Cells(46 + 62 * (利用者負担額1 - 1), 142) = IIf(CDbl(dt(0)("利用者負担額2").ToString) = 0, "", Right(dt(0)("利用者負担額2").ToString, 1))
        End If

        ' Same split for the third amount, on row 47 and row 109.
        If IsDBNull(dt(0)("利用者負担額3")) = False Then
          .Cells(47 + 62 * (利用者負担額1 - 1), 130) = IIf(Len(dt(0)("利用者負担額3").ToString) = 5, Left(dt(0)("利用者負担額3").ToString, 1), "")
          .Cells(47 + 62 * (利用者負担額1 - 1), 133) = IIf(Len(dt(0)("利用者負担額3").ToString) = 5, Mid(dt(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 4, Left(dt(0)("利用者負担額3").ToString, 1), ""))
          .Cells(47 + 62 * (利用者負担額1 - 1), 136) = IIf(Len(dt(0)("利用者負担額3").ToString) = 5, Mid(dt(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 4, Mid(dt(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 3, Left(dt(0)("利用者負担額3").ToString, 1), "")))
          .Cells(47 + 62 * (利用者負担額1 - 1), 139) = IIf(Len(dt(0)("利用者負担額3").ToString) = 5, Mid(dt(0)("利用者負担額3").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 4, Mid(dt(0)("利用者負担額3").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 3, Mid(dt(0)("利用者負担額3").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString) = 2, Left(dt(0)("利用者負担額3").ToString, 1), ""))))
          .Cells(47 + 62 * (利用者負担額1 - 1), 142) = IIf(CDbl(dt(0)("利用者負担額3").ToString) = 0, "", Right(dt(0)("利用者負担額3").ToString, 1))
        End If

        ' Same split for the fourth amount, on row 48 and row 110.
        If IsDBNull(dt(0)("利用者負担額4")) = False Then
          .Cells(48 + 62 * (利用者負担額1 - 1), 130) = IIf(Len(dt(0)("利用者負担額4").ToString) = 5, Left(dt(0)("利用者負担額4").ToString, 1), "")
          .Cells(48 + 62 * (利用者負担額1 - 1), 133) = IIf(Len(dt(0)("利用者負担額4").ToString) = 5, Mid(dt(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 4, Left(dt(0)("利用者負担額4").ToString, 1), ""))
          .Cells(48 + 62 * (利用者負担額1 - 1), 136) = IIf(Len(dt(0)("利用者負担額4").ToString) = 5, Mid(dt(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 4, Mid(dt(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 3, Left(dt(0)("利用者負担額4").ToString, 1), "")))
          .Cells(48 + 62 * (利用者負担額1 - 1), 139) = IIf(Len(dt(0)("利用者負担額4").ToString) = 5, Mid(dt(0)("利用者負担額4").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 4, Mid(dt(0)("利用者負担額4").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 3, Mid(dt(0)("利用者負担額4").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString) = 2, Left(dt(0)("利用者負担額4").ToString, 1), ""))))
          .Cells(48 + 62 * (利用者負担額1 - 1), 142) = IIf(CDbl(dt(0)("利用者負担額4").ToString) = 0, "", Right(dt(0)("利用者負担額4").ToString, 1))
        End If
      Next

      ' The counter picks the page only: the total goes to row 49 on page 1 and row 111 on page 2.
      ' The total is read from dt on every pass, so both pages show the same digits.
      For 費用額合計 As Integer = 1 To 2
        '2 利用者負担額合計(償還払い分を含む)
        If IsDBNull(dt(0)("費用額合計")) = False Then
          ' Same right-aligned split as above, but for up to six digits over columns 73 to 88,
          ' three columns apart. For "12345", column 73 is blank and 76 to 88 get "1" to "5".
          .Cells(49 + 62 * (費用額合計 - 1), 73) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Left(dt(0)("費用額合計").ToString, 1), "")
          ' Column 76 gets the second of six characters or the first of five. For example, "12345"
          ' puts "1" here.
          .Cells(49 + 62 * (費用額合計 - 1), 76) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Left(dt(0)("費用額合計").ToString, 1), ""))
          .Cells(49 + 62 * (費用額合計 - 1), 79) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Left(dt(0)("費用額合計").ToString, 1), "")))
          .Cells(49 + 62 * (費用額合計 - 1), 82) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 4, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 3, Left(dt(0)("費用額合計").ToString, 1), ""))))
          ' Column 85 is the tens place. For example, "123456" gives "5", "12345" gives "4" and
          ' "42" gives "4".
          .Cells(49 + 62 * (費用額合計 - 1), 85) = IIf(Len(dt(0)("費用額合計").ToString) = 6, Mid(dt(0)("費用額合計").ToString, 5, 1), IIf(Len(dt(0)("費用額合計").ToString) = 5, Mid(dt(0)("費用額合計").ToString, 4, 1), IIf(Len(dt(0)("費用額合計").ToString) = 4, Mid(dt(0)("費用額合計").ToString, 3, 1), IIf(Len(dt(0)("費用額合計").ToString) = 3, Mid(dt(0)("費用額合計").ToString, 2, 1), IIf(Len(dt(0)("費用額合計").ToString) = 2, Left(dt(0)("費用額合計").ToString, 1), "")))))
          ' The units cell. A total of 0 stays blank instead of printing "0".
          .Cells(49 + 62 * (費用額合計 - 1), 88) = IIf(CDbl(dt(0)("費用額合計").ToString) = 0, "", Right(dt(0)("費用額合計").ToString, 1))

        End If

        '2 利用者負担額合計(償還払い分を含む)
        If Left(dt(0)("費用額合計").ToString, 1) = "0" Then
          ' This check sits outside the DBNull test. A DBNull value converts to an empty string,
          ' so Left gives "" and nothing is cleared. A value whose text starts with "0", such as 0
          ' itself, clears all six cells, including anything the template held there.
          .Cells(49 + 62 * (費用額合計 - 1), 73) = ""
          .Cells(49 + 62 * (費用額合計 - 1), 76) = ""
          .Cells(49 + 62 * (費用額合計 - 1), 79) = ""
          .Cells(49 + 62 * (費用額合計 - 1), 82) = ""
          .Cells(49 + 62 * (費用額合計 - 1), 85) = ""
          .Cells(49 + 62 * (費用額合計 - 1), 88) = ""
        End If

      Next

      ' The user-charge total shares row 49 (and row 111) with the cost total, but sits in the
      ' right-hand block, columns 130 to 142. It uses the same five-cell split as the individual
      ' amounts.
      For 利用者負担額合計 As Integer = 1 To 2
        '2 利用者負担額合計(償還払い分を含む)
        If IsDBNull(dt(0)("利用者負担額合計")) = False Then
          ' Column 130 is filled only for a five-digit total. For example, "12345" puts "1" here
          ' and "9876" leaves it blank.
          .Cells(49 + 62 * (利用者負担額合計 - 1), 130) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Left(dt(0)("利用者負担額合計").ToString, 1), "")
          .Cells(49 + 62 * (利用者負担額合計 - 1), 133) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Left(dt(0)("利用者負担額合計").ToString, 1), ""))
          .Cells(49 + 62 * (利用者負担額合計 - 1), 136) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 3, Left(dt(0)("利用者負担額合計").ToString, 1), "")))
          .Cells(49 + 62 * (利用者負担額合計 - 1), 139) = IIf(Len(dt(0)("利用者負担額合計").ToString) = 5, Mid(dt(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 4, Mid(dt(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 3, Mid(dt(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString) = 2, Left(dt(0)("利用者負担額合計").ToString, 1), ""))))
          ' A zero total leaves the units cell blank, like the other amount rows. CDbl needs a
          ' numeric value here.
          .Cells(49 + 62 * (利用者負担額合計 - 1), 142) = IIf(CDbl(dt(0)("利用者負担額合計").ToString) = 0, "", Right(dt(0)("利用者負担額合計").ToString, 1))
        End If
      Next

      ' The claim amount goes on row 50 and row 112.
      For 保険分請求額 As Integer = 1 To 2
        ' Six-digit right-aligned split over columns 91 to 106. A zero value leaves the units cell
        ' blank.
        If IsDBNull(dt(0)("保険分請求額")) = False Then
          ' For example, "123456" puts "1" in column 91 and "2" to "6" across columns 94 to 106.
          .Cells(50 + 62 * (保険分請求額 - 1), 91) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Left(dt(0)("保険分請求額").ToString, 1), "")
          .Cells(50 + 62 * (保険分請求額 - 1), 94) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Left(dt(0)("保険分請求額").ToString, 1), ""))
          .Cells(50 + 62 * (保険分請求額 - 1), 97) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Left(dt(0)("保険分請求額").ToString, 1), "")))
          .Cells(50 + 62 * (保険分請求額 - 1), 100) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 3, Left(dt(0)("保険分請求額").ToString, 1), ""))))
          .Cells(50 + 62 * (保険分請求額 - 1), 103) = IIf(Len(dt(0)("保険分請求額").ToString) = 6, Mid(dt(0)("保険分請求額").ToString, 5, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 5, Mid(dt(0)("保険分請求額").ToString, 4, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 4, Mid(dt(0)("保険分請求額").ToString, 3, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 3, Mid(dt(0)("保険分請求額").ToString, 2, 1), IIf(Len(dt(0)("保険分請求額").ToString) = 2, Left(dt(0)("保険分請求額").ToString, 1), "")))))
          ' The units cell, blank for zero.
          .Cells(50 + 62 * (保険分請求額 - 1), 106) = IIf(CDbl(dt(0)("保険分請求額").ToString) = 0, "", Right(dt(0)("保険分請求額").ToString, 1))
        End If

        '2 利用者負担額合計(償還払い分を含む)
        If Left(dt(0)("保険分請求額").ToString, 1) = "0" Then
          ' Same leading-"0" rule as for the cost total. A DBNull claim amount converts to "", so
          ' these cells are not cleared.
          .Cells(50 + 62 * (保険分請求額 - 1), 91) = ""
          .Cells(50 + 62 * (保険分請求額 - 1), 94) = ""
          .Cells(50 + 62 * (保険分請求額 - 1), 97) = ""
          .Cells(50 + 62 * (保険分請求額 - 1), 100) = ""
          .Cells(50 + 62 * (保険分請求額 - 1), 103) = ""
          .Cells(50 + 62 * (保険分請求額 - 1), 106) = ""
        End If
      Next

      ' The rate goes on row 53 of page 1 and row 115 of page 2.
      For 減額割合 As Integer = 1 To 2
        ' A DBNull rate leaves all four rate cells untouched.
        If IsDBNull(dt(0)("軽減率")) = False Then
          ' The rate is stored as a fraction and printed as its value times 100 to one decimal
          ' place, split into characters. A rate of 1 becomes "100.0", giving "1" in column 23 and
          ' "0", "0", "0" in columns 27, 31 and 35.
          .Cells(53 + 62 * (減額割合 - 1), 23) = IIf(CDbl(dt(0)("軽減率").ToString) = 1, "1", "")
          ' With a zero rate, columns 27, 31 and 35 are blank.
          .Cells(53 + 62 * (減額割合 - 1), 27) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", Mid(Format((CDbl(dt(0)("軽減率").ToString) * 100), "000.0"), 2, 1))
          ' Worked example: a rate of 0.25 becomes 25, and Format gives "025.0". Column 23 stays
          ' blank because the rate is not 1, column 27 gets "2", column 31 gets "5", and column 35
          ' gets "0". The decimal point, the fourth character, is never written.
          .Cells(53 + 62 * (減額割合 - 1), 31) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", Mid(Format((CDbl(dt(0)("軽減率").ToString) * 100), "000.0"), 3, 1))
          ' Right takes the digit after the decimal point. For example, 0.125 becomes 12.5, Format
          ' gives "012.5", and this cell gets "5".
          .Cells(53 + 62 * (減額割合 - 1), 35) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", Right(Format((CDbl(dt(0)("軽減率").ToString) * 100), "000.0"), 1))
        End If
      Next

      ' The pre-reduction amount goes on row 54 and row 116.
      For 提供サービス24軽減前 As Integer = 1 To 2
        ' Only the amount is checked for DBNull. Every cell below also calls CDbl on 軽減率, so when
        ' this amount is present the rate must hold a number; CDbl on the empty text of a DBNull
        ' throws.
        If IsDBNull(dt(0)("受領すべき利用者負担の総額24")) = False Then
          ' Every cell in this and the next three blocks is blanked when the rate is zero,
          ' including the units digit. The reduction rows only print for a client with a nonzero
          ' rate. When the rate is nonzero, the amount is right-aligned over six cells, four
          ' columns apart, from column 47 to 67.
          .Cells(54 + 62 * (提供サービス24軽減前 - 1), 47) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 6, Left(dt(0)("受領すべき利用者負担の総額24").ToString, 1), ""))
          .Cells(54 + 62 * (提供サービス24軽減前 - 1), 51) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 5, Left(dt(0)("受領すべき利用者負担の総額24").ToString, 1), "")))
          ' Worked example for "12345" with a nonzero rate: column 47 is blank, 51 gets "1", 55
          ' gets "2", 59 gets "3", 63 gets "4" and 67 gets "5".
          .Cells(54 + 62 * (提供サービス24軽減前 - 1), 55) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 4, Left(dt(0)("受領すべき利用者負担の総額24").ToString, 1), ""))))
          .Cells(54 + 62 * (提供サービス24軽減前 - 1), 59) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 4, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 4, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 3, Left(dt(0)("受領すべき利用者負担の総額24").ToString, 1), "")))))
          .Cells(54 + 62 * (提供サービス24軽減前 - 1), 63) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 6, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 5, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 5, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 4, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 4, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 3, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 3, Mid(dt(0)("受領すべき利用者負担の総額24").ToString, 2, 1), IIf(Len(dt(0)("受領すべき利用者負担の総額24").ToString) = 2, Left(dt(0)("受領すべき利用者負担の総額24").ToString, 1), ""))))))
          ' Unlike the earlier amount rows, there is no zero test on the amount itself. An amount
          ' of 0 with a nonzero rate prints "0" in this cell.
          .Cells(54 + 62 * (提供サービス24軽減前 - 1), 67) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", Right(dt(0)("受領すべき利用者負担の総額24").ToString, 1))

        End If
      Next





      ' The reduction amount shares row 54 and row 116 with the pre-reduction amount, in the next
      ' block to the right.
      For 軽減額24 As Integer = 1 To 2
        If IsDBNull(dt(0)("軽減額24")) = False Then

          ' Reduction amount, with the same zero-rate rule, over columns 71 to 91.
          .Cells(54 + 62 * (軽減額24 - 1), 71) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減額24").ToString) = 6, Left(dt(0)("軽減額24").ToString, 1), ""))
          ' For example, "1500" with a nonzero rate leaves columns 71 and 75 blank and puts "1",
          ' "5", "0", "0" in columns 79 to 91.
          .Cells(54 + 62 * (軽減額24 - 1), 75) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減額24").ToString) = 6, Mid(dt(0)("軽減額24").ToString, 2, 1), IIf(Len(dt(0)("軽減額24").ToString) = 5, Left(dt(0)("軽減額24").ToString, 1), "")))
          .Cells(54 + 62 * (軽減額24 - 1), 79) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減額24").ToString) = 6, Mid(dt(0)("軽減額24").ToString, 3, 1), IIf(Len(dt(0)("軽減額24").ToString) = 5, Mid(dt(0)("軽減額24").ToString, 2, 1), IIf(Len(dt(0)("軽減額24").ToString) = 4, Left(dt(0)("軽減額24").ToString, 1), ""))))
          .Cells(54 + 62 * (軽減額24 - 1), 83) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減額24").ToString) = 6, Mid(dt(0)("軽減額24").ToString, 4, 1), IIf(Len(dt(0)("軽減額24").ToString) = 5, Mid(dt(0)("軽減額24").ToString, 3, 1), IIf(Len(dt(0)("軽減額24").ToString) = 4, Mid(dt(0)("軽減額24").ToString, 2, 1), IIf(Len(dt(0)("軽減額24").ToString) = 3, Left(dt(0)("軽減額24").ToString, 1), "")))))
          .Cells(54 + 62 * (軽減額24 - 1), 87) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減額24").ToString) = 6, Mid(dt(0)("軽減額24").ToString, 5, 1), IIf(Len(dt(0)("軽減額24").ToString) = 5, Mid(dt(0)("軽減額24").ToString, 4, 1), IIf(Len(dt(0)("軽減額24").ToString) = 4, Mid(dt(0)("軽減額24").ToString, 3, 1), IIf(Len(dt(0)("軽減額24").ToString) = 3, Mid(dt(0)("軽減額24").ToString, 2, 1), IIf(Len(dt(0)("軽減額24").ToString) = 2, Left(dt(0)("軽減額24").ToString, 1), ""))))))
          ' The units digit is printed even when it is "0", as long as the rate is nonzero.
          .Cells(54 + 62 * (軽減額24 - 1), 91) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", Right(dt(0)("軽減額24").ToString, 1))

        End If

      Next


      ' The amount after reduction goes on the same rows 54 and 116, in columns 95 to 115.
      For 軽減後利用者負担額24 As Integer = 1 To 2
        If IsDBNull(dt(0)("軽減後利用者負担額24")) = False Then

          ' Amount after reduction, with the same zero-rate rule, over columns 95 to 115.
          .Cells(54 + 62 * (軽減後利用者負担額24 - 1), 95) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 6, Left(dt(0)("軽減後利用者負担額24").ToString, 1), ""))
          ' For example, "4500" gives blank cells at 95 and 99, then "4", "5", "0", "0" from
          ' column 103 to 115.
          .Cells(54 + 62 * (軽減後利用者負担額24 - 1), 99) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 6, Mid(dt(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 5, Left(dt(0)("軽減後利用者負担額24").ToString, 1), "")))
          .Cells(54 + 62 * (軽減後利用者負担額24 - 1), 103) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 6, Mid(dt(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 5, Mid(dt(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 4, Left(dt(0)("軽減後利用者負担額24").ToString, 1), ""))))
          .Cells(54 + 62 * (軽減後利用者負担額24 - 1), 107) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 6, Mid(dt(0)("軽減後利用者負担額24").ToString, 4, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 5, Mid(dt(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 4, Mid(dt(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 3, Left(dt(0)("軽減後利用者負担額24").ToString, 1), "")))))
          .Cells(54 + 62 * (軽減後利用者負担額24 - 1), 111) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 6, Mid(dt(0)("軽減後利用者負担額24").ToString, 5, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 5, Mid(dt(0)("軽減後利用者負担額24").ToString, 4, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 4, Mid(dt(0)("軽減後利用者負担額24").ToString, 3, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 3, Mid(dt(0)("軽減後利用者負担額24").ToString, 2, 1), IIf(Len(dt(0)("軽減後利用者負担額24").ToString) = 2, Left(dt(0)("軽減後利用者負担額24").ToString, 1), ""))))))
          ' Same units rule as the other reduction cells: blank only when the rate is zero.
          .Cells(54 + 62 * (軽減後利用者負担額24 - 1), 115) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", Right(dt(0)("軽減後利用者負担額24").ToString, 1))

        End If

      Next
      ' This loop has no DBNull check, so CDbl needs 軽減率 to hold a number for the method to get
      ' past this point. 備考21 is read with ToString, and a DBNull note gives an empty string.
      For 摘要軽減後 As Integer = 1 To 2

        ' The note text is written as it is, without splitting, and only when the rate is nonzero.
        .Cells(54 + 62 * (摘要軽減後 - 1), 119) = IIf(CDbl(dt(0)("軽減率").ToString) = 0, "", dt(0)("備考21").ToString)

      Next

      '5 サービス提供票(介護給付費・公費単位数表)
      For 様式第三の二_公費負担者用3_開始番号 As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1 'GridView()はリストの開始番号＝0
        ' Each grid row is written to both pages. Grid row i goes to sheet row 26 + i on page 1
        ' and 88 + i on page 2. For example, grid row 0 lands on rows 26 and 88, and grid row 5 on
        ' rows 31 and 93.
        For 繰り返し2 As Integer = 1 To 2
          ' Grid cell 1 is copied as is into column 6, with no splitting.
          .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(1).Value
          ' The code in grid cell 2 is spread one character per cell over columns 35 to 50. Left,
          ' Mid and Right return an empty string for positions past the end, so a shorter code
          ' leaves the trailing cells empty.
          .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(2).Value, 1)
          .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(2).Value, 2, 1)
          .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(2).Value, 3, 1)
          .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(2).Value, 4, 1)
          .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(2).Value, 5, 1)
          ' Right takes the last character, not the sixth. For "1234567", columns 35 to 47 get "1"
          ' to "5" and column 50 gets "7".
          .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(2).Value, 1)

          ' Grid cell 3 is right-aligned over four cells from column 53 to 62. Lengths 4, 3 and 2
          ' are handled. Any other length leaves these cells as they were in the template.
          If Len(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value) = 4 Then
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 1)
            ' Worked example for "1234": column 53 gets "1", 56 gets "2", 59 gets "3" and 62 gets
            ' "4".
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 2, 1)
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 3, 1)
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 1)
          End If

          If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value)) = 3 Then
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 53) = ""
            ' For "567", column 53 is cleared, 56 gets "5", 59 gets "6" and 62 gets "7".
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 1)
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 2, 1)
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 1)
          End If

          If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value)) = 2 Then
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 53) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 56) = ""
            ' For "89", columns 53 and 56 are cleared, 59 gets "8" and 62 gets "9".
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 1)
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(3).Value, 1)
          End If

          ' Grid cell 4 takes one or two digits over columns 65 and 68. A DBNull value clears both
          ' cells.
          If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(4).Value) = False Then
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(4).Value)) = 2 Then
              ' For "12", column 65 gets "1" and 68 gets "2".
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(4).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(4).Value, 1)
            End If

            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(4).Value)) = 1 Then
              ' A single digit goes to column 68 only. Column 65 is not written in this case, so
              ' it keeps whatever it already held.
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(4).Value, 1)
            End If
          Else
            ' The DBNull branch blanks both cells, so nothing from the template shows in this row.
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 65) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 68) = ""
          End If

          ' Grid cell 5 is right-aligned over six cells, three columns apart, from 71 to 86.
          ' Lengths 6 down to 2 each blank the leading cells they do not use. A length of 1, or
          ' more than 6, matches no branch and leaves the cells as they were.
          If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value) = False Then
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value)) = 6 Then
              ' A leading "0" in a six-character value is left blank. For example, "012345" leaves
              ' column 71 empty and puts "1" to "5" in columns 74 to 86. CDbl needs the first
              ' character to be a digit.
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 71) = IIf(CDbl(Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1))
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 2, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 3, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 4, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 5, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)
            End If

            ' For "12345", column 71 is cleared, 74 gets "1" and 86 gets "5".
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value)) = 5 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 71) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 2, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 3, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 4, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)
            End If
            ' For "1234", columns 71 and 74 are cleared, and columns 77 to 86 get "1", "2", "3",
            ' "4".
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value)) = 4 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 71) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 74) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 2, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 3, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)
            End If

            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value)) = 3 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 71) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 74) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 77) = ""
              ' For three characters, a leading "0" is also blanked. For example, "045" leaves
              ' column 80 empty and puts "4" and "5" in columns 83 and 86.
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 80) = IIf(CDbl(Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1))
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 2, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)
            End If

            ' Two characters have no zero test. For example, "05" prints "0" in column 83 and "5"
            ' in column 86.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value)) = 2 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 71) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 74) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 77) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 80) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(5).Value, 1)
            End If
          Else
            ' A DBNull value clears all six cells, so no digit from the template remains in the
            ' row.
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 71) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 74) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 77) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 80) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 83) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 86) = ""
          End If
          ' Grid cell 6 takes one or two digits over columns 89 and 92. A single digit goes to
          ' column 92 and column 89 is cleared. A DBNull value clears both.
          If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(6).Value) = False Then
            ' For "12", column 89 gets "1" and 92 gets "2". Lengths above 2 match neither branch
            ' and leave both cells untouched.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(6).Value)) = 2 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(6).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(6).Value, 1)
            End If
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(6).Value)) = 1 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 89) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(6).Value, 1)
            End If
          Else
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 89) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 92) = ""
          End If
          ' Grid cell 7 is right-aligned over five cells from column 95 to 107. Each length from 5
          ' down to 1 blanks the leading cells it does not use.
          If IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value) = False Then
            ' For "12345", columns 95 to 107 get "1" to "5" in order.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value)) = 5 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 2, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 3, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 4, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)
            End If
            ' For "1234", column 95 is cleared and columns 98 to 107 get "1" to "4".
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value)) = 4 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 95) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 2, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 3, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)
            End If

            ' For "123", columns 95 and 98 are cleared, 101 gets "1", 104 gets "2" and 107 gets
            ' "3".
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value)) = 3 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 95) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 98) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 2, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)
            End If
            ' For "12", only columns 104 and 107 get digits. The three leading cells are cleared.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value)) = 2 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 95) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 98) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 101) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)
            End If
            ' With one character, the four leading cells are cleared and only the units cell can
            ' get a digit.
            If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value)) = 1 Then
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 95) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 98) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 101) = ""
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 104) = ""
              ' A single digit "0" is left blank instead of printed.
              .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 107) = IIf(CDbl(Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1)) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(7).Value, 1))
            End If
          Else
            ' A DBNull value clears all five cells, so a value left from the template or an
            ' earlier row cannot show through.
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 95) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 98) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 101) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 104) = ""
            .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 107) = ""
          End If
          ' Grid cell 10 is copied as text, and DBNull becomes an empty string.
          .Cells(26 + 様式第三の二_公費負担者用3_開始番号 + 62 * (繰り返し2 - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(様式第三の二_公費負担者用3_開始番号).Cells(10).Value)

        Next
      Next

      ' Each page gets its own pair of values: the first page's row 62 gets 2 and 1, and the
      ' second page's row 124 (62 + 62) gets 2 and 2.
      .Cells(62, 119) = 2
      ' The second cell of this pair keeps the page number apart: 1 on page 1 and 2 on page 2.
      ' Column 119 gets 2 on both pages.
      .Cells(62, 132) = 1
      .Cells(124, 119) = 2
      .Cells(124, 132) = 2

    End With

    'プロパティイベントを取らない
    xlApp.DisplayAlerts = False
    ' The version string is parsed as a number. The workbook is saved as .xlsx and closed only
    ' when the version is 12 or higher; below that, neither happens.
    If CDbl(xlApp.Version) >= 12 Then '2007以降なら　
      'Excel2007で上書き保存ダイアログを表示するメッセージに「はい」（ブール値　True）を返す方法
      '別名で保存

      'Excel2007 以降で保存先を既定の フォルダにする例
      Dim newpath As String = _
       Environment.GetFolderPath(Environment.SpecialFolder.Personal) _
       & "\居宅サービス介護給付費明細書（様式第三の二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
      ' ActiveWorkbook is the workbook just opened and filled. newpath is built from the same
      ' pieces as FileName, so SaveAs writes over the file that was opened. Because DisplayAlerts
      ' is False, Excel does not ask before replacing it.
      xlApp.ActiveWorkbook.SaveAs(newpath)
      With 提供サービス_実績フォロー
        ' The cursor is reset here, inside the version check, so on an older version it stays as
        ' set by the caller.
        .Cursor = Cursors.Default
      End With
      'Workbookを閉じる
      xlApp.ActiveWorkbook.Close(True)
    End If
    'プロパティイベントを取る
    xlApp.DisplayAlerts = True


    '終了処理
    'Sheet を開放
    MRComObject(xlSheet1, False)

    'Sheets を開放
    MRComObject(xlSheets, False)

    'Workbook を閉じる
    MRComObject(xlBook, False)

    'Workbooks を開放
    MRComObject(xlBooks, False)

    '全てのExcelを閉じる
    xlApp.Quit()
    'Excel 操作オブジェクトを開放
    MRComObject(xlApp, False)


  End Sub
End Module
