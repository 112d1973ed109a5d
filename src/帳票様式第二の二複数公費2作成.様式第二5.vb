' Fills an existing Excel workbook for one recipient and month from two sources: a single billing
' row read from an Access database through OLE DB, and the rows of a grid on the follow-up screen.
' Each amount is split into one character per cell. Every value is written twice on the first
' worksheet, once at its base row and once 62 rows lower, so the two copies stay identical.
' Figures from the database row go to rows 59 and 60, and grid rows start at row 26. The workbook
' is opened, filled and saved over itself, and only then are the COM references released and Excel
' shut down. Option Strict Off lets grid values typed Object go straight into Left, Mid and Len,
' and lets strings be compared with numbers.
Option Strict Off

Imports Microsoft.Office.Interop
Imports System.Data
Imports System.Data.OleDb

Partial Module 帳票様式第二の二複数公費2作成

    ''' <summary>
    ''' Fills the multi-public-funding statement for the recipient and month on the follow-up
    ''' screen. It opens the workbook in Documents named after that recipient and month, writes
    ''' every value into two copies of the form 62 rows apart, saves the result back to Documents
    ''' under the same file name, and quits Excel. It throws if no billing record matches, so the
    ''' workbook must exist and the record must be present before this runs.
    ''' </summary>
    Public Sub 様式第二5()

        ' cn, da and ds62 hold the database side; the connection is closed as soon as ds62 is
        ' filled, so everything after that reads only the in-memory table.
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds62 As DataTable
        ' The application, the Workbooks collection, the workbook, the Sheets collection and the
        ' sheet each get their own variable so that each one can be handed to MRComObject
        ' separately at the end.
        Dim oApp As Excel.Application
        Dim oBook As Excel.Workbook
        Dim oBooks As Excel.Workbooks
        Dim strFileName As String
        Dim oSheet As Excel.Worksheet
        Dim oSheets As Excel.Sheets
        ' i through r each count exactly one loop below (q is the outer grid loop and r its inner
        ' copy loop), and no value carries from one loop to another.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer
        Dim q As Integer
        Dim r As Integer
        ' DirName receives the save path, which is built the same way as strFileName.
        Dim DirName As String


        '二行問題の修正箇所2015/02/23
        oApp = New Excel.Application
        '二行問題の修正箇所2015/02/23
        oBooks = oApp.Workbooks

        ' The file name combines the recipient name text and the month text. The save path further
        ' down repeats this pattern, so a change here must be matched there or the saved file will
        ' no longer replace the opened one.
        strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費）(" & _
                        提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly = False, so the workbook can later be saved back under
        ' its own name; if the file is missing, Open throws before any database work is done.
        oBook = oBooks.Open(strFileName, , False)
        oSheets = oBook.Worksheets
        ' Only the first worksheet is touched; both copies of the form are on it.
        oSheet = CType(oSheets.Item(1), Excel.Worksheet)
        ' マクロでExcelを操作中に画面がチラつくのを抑える()
        oApp.Visible = False

        ' マクロでExcelを操作中に画面がチラつくのを抑える()
        oApp.Visible = False


        'データベースへの接続とデータの抽出
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()
        ' Jet OLE DB binds the ? placeholders by position, not by name, so the two AddWithValue
        ' calls must stay in the order 実施年月 then 整理番号.
        da = New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", cn)
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a Double; text that does not start with digits becomes 0, which
        ' then matches only a record whose 整理番号 is 0.
        da.SelectCommand.Parameters.AddWithValue("整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ds62 = New DataTable
        ' Fill copies the matching rows into ds62. Only Rows(0) is read below, so any further
        ' matching record is ignored.
        da.Fill(ds62)
        ' Closing here is possible because the DataTable keeps its rows after the connection is
        ' gone.
        cn.Close()


        ' Inside this block, each row formula base + 62 * (counter - 1) yields the base row on the
        ' first pass and base + 62 on the second: row 59 and row 121, row 60 and row 122.
        With oSheet

            ' 受領すべき利用者負担の総額65 is spread right-aligned over six cells four columns apart, from
            ' column 47 to column 67. Each cell chooses its character by the value's length. For
            ' "12345", column 47 is blank, 51 gets "1", 55 "2", 59 "3", 63 "4" and 67 "5". For
            ' "7", only column 67 gets "7". A value longer than six characters leaves columns 47
            ' to 63 blank and puts its last character in 67.
            For i = 1 To 2
                ' Every cell in this and the next five groups runs 軽減率 through CDbl. When that
                ' rate is 0, each cell of the group is written as blank, which clears whatever the
                ' workbook held there.
                If Not IsDBNull(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) Then
                    .Cells(59 + 62 * (i - 1), 47) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 1), ""))
                    .Cells(59 + 62 * (i - 1), 51) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 5, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 1), "")))
                    .Cells(59 + 62 * (i - 1), 55) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 5, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 4, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 1), ""))))
                    .Cells(59 + 62 * (i - 1), 59) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 5, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 4, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 3, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 1), "")))))
                    .Cells(59 + 62 * (i - 1), 63) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 5, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 5, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 4, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 3, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString) = 2, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 1), ""))))))
                    ' Column 67 is the last place and takes the final character for any non-empty
                    ' length, so it is the only cell filled for a one-digit amount.
                    .Cells(59 + 62 * (i - 1), 67) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", Right(ds62.Rows(0).Item("受領すべき利用者負担の総額65").ToString, 1))
                End If
            Next


            ' 軽減額65 gets the same right-aligned split into columns 71 to 91 of rows 59 and 121.
            ' For example, "900" leaves 71, 75 and 79 blank and writes 83 "9", 87 "0" and 91 "0".
            For j = 1 To 2
                If Not IsDBNull(ds62.Rows(0).Item("軽減額65").ToString) Then
                    .Cells(59 + 62 * (j - 1), 71) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 6, Left(ds62.Rows(0).Item("軽減額65").ToString, 1), ""))
                    .Cells(59 + 62 * (j - 1), 75) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 6, Mid(ds62.Rows(0).Item("軽減額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 5, Left(ds62.Rows(0).Item("軽減額65").ToString, 1), "")))
                    .Cells(59 + 62 * (j - 1), 79) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 6, Mid(ds62.Rows(0).Item("軽減額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 5, Mid(ds62.Rows(0).Item("軽減額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 4, Left(ds62.Rows(0).Item("軽減額65").ToString, 1), ""))))
                    .Cells(59 + 62 * (j - 1), 83) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 6, Mid(ds62.Rows(0).Item("軽減額65").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 5, Mid(ds62.Rows(0).Item("軽減額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 4, Mid(ds62.Rows(0).Item("軽減額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 3, Left(ds62.Rows(0).Item("軽減額65").ToString, 1), "")))))
                    .Cells(59 + 62 * (j - 1), 87) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 6, Mid(ds62.Rows(0).Item("軽減額65").ToString, 5, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 5, Mid(ds62.Rows(0).Item("軽減額65").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 4, Mid(ds62.Rows(0).Item("軽減額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 3, Mid(ds62.Rows(0).Item("軽減額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減額65").ToString) = 2, Left(ds62.Rows(0).Item("軽減額65").ToString, 1), ""))))))
                    .Cells(59 + 62 * (j - 1), 91) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", Right(ds62.Rows(0).Item("軽減額65").ToString, 1))
                End If
            Next


            ' 軽減後利用者負担額65 follows the same rule into columns 95 to 115, with its last character
            ' always in column 115.
            For k = 1 To 2
                If Not IsDBNull(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) Then
                    .Cells(59 + 62 * (k - 1), 95) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 6, Left(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 1), ""))
                    .Cells(59 + 62 * (k - 1), 99) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 6, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 5, Left(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 1), "")))
                    .Cells(59 + 62 * (k - 1), 103) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 6, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 5, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 4, Left(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 1), ""))))
                    .Cells(59 + 62 * (k - 1), 107) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 6, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 5, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 4, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 3, Left(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 1), "")))))
                    .Cells(59 + 62 * (k - 1), 111) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 6, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 5, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 5, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 4, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 3, Mid(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額65").ToString) = 2, Left(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 1), ""))))))
                    .Cells(59 + 62 * (k - 1), 115) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", Right(ds62.Rows(0).Item("軽減後利用者負担額65").ToString, 1))
                End If
            Next


            ' 備考65 is copied whole into column 119 of rows 59 and 121, with no digit splitting and
            ' no 軽減率 check, so it is written even when the rate is 0.
            For l = 1 To 2
                .Cells(59 + 62 * (l - 1), 119) = IIf(IsDBNull(ds62.Rows(0).Item("備考65").ToString), "", ds62.Rows(0).Item("備考65").ToString)
            Next


            ' The next three groups repeat the layout used for the 65 columns, now for the 74
            ' columns on row 60 and its copy row 122, with the same 軽減率 switch.
            For m = 1 To 2
                If Not IsDBNull(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString()) Then
                    .Cells(60 + 62 * (m - 1), 47) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 1), ""))
                    .Cells(60 + 62 * (m - 1), 51) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 5, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 1), "")))
                    .Cells(60 + 62 * (m - 1), 55) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 5, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 4, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 1), ""))))
                    .Cells(60 + 62 * (m - 1), 59) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 5, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 4, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 3, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 1), "")))))
                    .Cells(60 + 62 * (m - 1), 63) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 5, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 5, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 4, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 3, Mid(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString) = 2, Left(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 1), ""))))))
                    .Cells(60 + 62 * (m - 1), 67) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", Right(ds62.Rows(0).Item("受領すべき利用者負担の総額74").ToString, 1))
                End If
            Next


            ' 軽減額74 goes into columns 71 to 91 of rows 60 and 122. For example, "1500" leaves 71
            ' and 75 blank and fills 79 "1", 83 "5", 87 "0" and 91 "0".
            For n = 1 To 2
                If Not IsDBNull(ds62.Rows(0).Item("軽減額74").ToString) Then
                    .Cells(60 + 62 * (n - 1), 71) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 6, Left(ds62.Rows(0).Item("軽減額74").ToString, 1), ""))
                    .Cells(60 + 62 * (n - 1), 75) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 6, Mid(ds62.Rows(0).Item("軽減額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 5, Left(ds62.Rows(0).Item("軽減額74").ToString, 1), "")))
                    .Cells(60 + 62 * (n - 1), 79) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 6, Mid(ds62.Rows(0).Item("軽減額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 5, Mid(ds62.Rows(0).Item("軽減額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 4, Left(ds62.Rows(0).Item("軽減額74").ToString, 1), ""))))
                    .Cells(60 + 62 * (n - 1), 83) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 6, Mid(ds62.Rows(0).Item("軽減額74").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 5, Mid(ds62.Rows(0).Item("軽減額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 4, Mid(ds62.Rows(0).Item("軽減額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 3, Left(ds62.Rows(0).Item("軽減額74").ToString, 1), "")))))
                    .Cells(60 + 62 * (n - 1), 87) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 6, Mid(ds62.Rows(0).Item("軽減額74").ToString, 5, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 5, Mid(ds62.Rows(0).Item("軽減額74").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 4, Mid(ds62.Rows(0).Item("軽減額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 3, Mid(ds62.Rows(0).Item("軽減額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減額74").ToString) = 2, Left(ds62.Rows(0).Item("軽減額74").ToString, 1), ""))))))
                    .Cells(60 + 62 * (n - 1), 91) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", Right(ds62.Rows(0).Item("軽減額74").ToString, 1))
                End If
            Next


            ' 軽減後利用者負担額74 goes into columns 95 to 115 of rows 60 and 122, right-aligned by length
            ' as above.
            For o = 1 To 2
                If Not IsDBNull(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) Then
                    .Cells(60 + 62 * (o - 1), 95) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 6, Left(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 1), ""))
                    .Cells(60 + 62 * (o - 1), 99) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 6, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 5, Left(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 1), "")))
                    .Cells(60 + 62 * (o - 1), 103) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 6, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 5, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 4, Left(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 1), ""))))
                    .Cells(60 + 62 * (o - 1), 107) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 6, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 5, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 4, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 3, Left(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 1), "")))))
                    .Cells(60 + 62 * (o - 1), 111) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 6, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 5, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 5, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 4, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 4, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 3, Mid(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(ds62.Rows(0).Item("軽減後利用者負担額74").ToString) = 2, Left(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 1), ""))))))
                    .Cells(60 + 62 * (o - 1), 115) = IIf(CDbl(ds62.Rows(0).Item("軽減率").ToString) = 0, "", Right(ds62.Rows(0).Item("軽減後利用者負担額74").ToString, 1))
                End If
            Next


            ' 備考74 is copied whole into column 119 of rows 60 and 122, regardless of 軽減率.
            For p = 1 To 2
                .Cells(60 + 62 * (p - 1), 119) = IIf(IsDBNull(ds62.Rows(0).Item("備考74").ToString), "", ds62.Rows(0).Item("備考74").ToString)
            Next

            ' Grid row q lands on sheet row 26 + q in the first copy and 88 + q in the second, so
            ' grid row 0 fills rows 26 and 88 and grid row 5 fills rows 31 and 93.
            For q = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                For r = 1 To 2
                    ' The grid's column 1 is copied as a whole value into sheet column 6.
                    .Cells(26 + q + 62 * (r - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(1).Value
                    ' Cells(2) is split left to right, one character per cell, across columns 35
                    ' to 50 three apart. This layout is for a six-character value: "123456" puts 1
                    ' through 6 in turn. Its length is not checked.
                    .Cells(26 + q + 62 * (r - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(2).Value, 1)
                    .Cells(26 + q + 62 * (r - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(2).Value, 2, 1)
                    .Cells(26 + q + 62 * (r - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(2).Value, 3, 1)
                    .Cells(26 + q + 62 * (r - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(2).Value, 4, 1)
                    .Cells(26 + q + 62 * (r - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(2).Value, 5, 1)
                    .Cells(26 + q + 62 * (r - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(2).Value, 1)
                    ' Cells(3) is right-aligned into columns 53, 56, 59 and 62. "1234" fills all
                    ' four, "123" leaves 53 blank, and "12" leaves 53 and 56 blank. For any other
                    ' length none of the four cells is written, so the workbook's existing
                    ' contents stay.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value)) = 4 Then
                        .Cells(26 + q + 62 * (r - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 1)
                        .Cells(26 + q + 62 * (r - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 2, 1)
                        .Cells(26 + q + 62 * (r - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 3, 1)
                        .Cells(26 + q + 62 * (r - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 1)
                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value)) = 3 Then
                        .Cells(26 + q + 62 * (r - 1), 53) = ""
                        .Cells(26 + q + 62 * (r - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 1)
                        .Cells(26 + q + 62 * (r - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 2, 1)
                        .Cells(26 + q + 62 * (r - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 1)
                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value)) = 2 Then
                        .Cells(26 + q + 62 * (r - 1), 53) = ""
                        .Cells(26 + q + 62 * (r - 1), 56) = ""
                        .Cells(26 + q + 62 * (r - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 1)
                        .Cells(26 + q + 62 * (r - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(3).Value, 1)
                    End If

                    ' Cells(4) fills columns 65 and 68: "12" gives 65 "1" and 68 "2". A
                    ' one-character value writes only column 68 and leaves 65 as it was, and
                    ' DBNull blanks both cells.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(4).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(4).Value)) = 2 Then

                            .Cells(26 + q + 62 * (r - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(4).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(4).Value, 1)


                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(4).Value)) = 1 Then
                            .Cells(26 + q + 62 * (r - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(4).Value, 1)
                        End If


                    Else

                        .Cells(26 + q + 62 * (r - 1), 65) = ""
                        .Cells(26 + q + 62 * (r - 1), 68) = ""

                    End If


                    ' Cells(5) is right-aligned over six cells, columns 71 to 86, for lengths 6
                    ' down to 2. For example, "4500" leaves 71 and 74 blank and writes 77 "4", 80
                    ' "5", 83 "0" and 86 "0". A one-character value writes none of the six cells.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value)) = 6 Then
                            ' With Option Strict Off, the one-character string is compared
                            ' numerically with 0, so a leading "0" in a six-character value is
                            ' shown as blank.
                            .Cells(26 + q + 62 * (r - 1), 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1))
                            .Cells(26 + q + 62 * (r - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 2, 1)
                            .Cells(26 + q + 62 * (r - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 3, 1)
                            .Cells(26 + q + 62 * (r - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 4, 1)
                            .Cells(26 + q + 62 * (r - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 5, 1)
                            .Cells(26 + q + 62 * (r - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value)) = 5 Then
                            .Cells(26 + q + 62 * (r - 1), 71) = ""
                            .Cells(26 + q + 62 * (r - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 2, 1)
                            .Cells(26 + q + 62 * (r - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 3, 1)
                            .Cells(26 + q + 62 * (r - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 4, 1)
                            .Cells(26 + q + 62 * (r - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value)) = 4 Then
                            .Cells(26 + q + 62 * (r - 1), 71) = ""
                            .Cells(26 + q + 62 * (r - 1), 74) = ""
                            .Cells(26 + q + 62 * (r - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 2, 1)
                            .Cells(26 + q + 62 * (r - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 3, 1)
                            .Cells(26 + q + 62 * (r - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value)) = 3 Then
                            .Cells(26 + q + 62 * (r - 1), 71) = ""
                            .Cells(26 + q + 62 * (r - 1), 74) = ""
                            .Cells(26 + q + 62 * (r - 1), 77) = ""
                            ' A three-character value gets the same leading-zero blanking in
                            ' column 80: "050" leaves 80 blank and writes 83 "5" and 86 "0".
                            .Cells(26 + q + 62 * (r - 1), 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1))
                            .Cells(26 + q + 62 * (r - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 2, 1)
                            .Cells(26 + q + 62 * (r - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value)) = 2 Then
                            .Cells(26 + q + 62 * (r - 1), 71) = ""
                            .Cells(26 + q + 62 * (r - 1), 74) = ""
                            .Cells(26 + q + 62 * (r - 1), 77) = ""
                            .Cells(26 + q + 62 * (r - 1), 80) = ""
                            .Cells(26 + q + 62 * (r - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(5).Value, 1)
                        End If

                    Else

                        .Cells(26 + q + 62 * (r - 1), 71) = ""
                        .Cells(26 + q + 62 * (r - 1), 74) = ""
                        .Cells(26 + q + 62 * (r - 1), 77) = ""
                        .Cells(26 + q + 62 * (r - 1), 80) = ""
                        .Cells(26 + q + 62 * (r - 1), 83) = ""
                        .Cells(26 + q + 62 * (r - 1), 86) = ""

                    End If

                    ' Cells(6) fills columns 89 and 92: "3" leaves 89 blank and puts "3" in 92,
                    ' while "12" gives 89 "1" and 92 "2". Any other non-null length writes neither
                    ' cell.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(6).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(6).Value)) = 2 Then
                            .Cells(26 + q + 62 * (r - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(6).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(6).Value)) = 1 Then
                            .Cells(26 + q + 62 * (r - 1), 89) = ""
                            .Cells(26 + q + 62 * (r - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(6).Value, 1)
                        End If
                    Else
                        .Cells(26 + q + 62 * (r - 1), 89) = ""
                        .Cells(26 + q + 62 * (r - 1), 92) = ""
                    End If

                    ' Cells(7) is right-aligned over five cells, columns 95 to 107, for lengths 5
                    ' down to 1. For example, "830" leaves 95 and 98 blank and writes 101 "8", 104
                    ' "3" and 107 "0". A value longer than five characters writes nothing.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value) Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value)) = 5 Then
                            .Cells(26 + q + 62 * (r - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 2, 1)
                            .Cells(26 + q + 62 * (r - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 3, 1)
                            .Cells(26 + q + 62 * (r - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 4, 1)
                            .Cells(26 + q + 62 * (r - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value)) = 4 Then
                            .Cells(26 + q + 62 * (r - 1), 95) = ""
                            .Cells(26 + q + 62 * (r - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 2, 1)
                            .Cells(26 + q + 62 * (r - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 3, 1)
                            .Cells(26 + q + 62 * (r - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value)) = 3 Then
                            .Cells(26 + q + 62 * (r - 1), 95) = ""
                            .Cells(26 + q + 62 * (r - 1), 98) = ""
                            .Cells(26 + q + 62 * (r - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 2, 1)
                            .Cells(26 + q + 62 * (r - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1)
                        End If


                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value)) = 2 Then
                            .Cells(26 + q + 62 * (r - 1), 95) = ""
                            .Cells(26 + q + 62 * (r - 1), 98) = ""
                            .Cells(26 + q + 62 * (r - 1), 101) = ""
                            .Cells(26 + q + 62 * (r - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1)
                            .Cells(26 + q + 62 * (r - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value)) = 1 Then
                            .Cells(26 + q + 62 * (r - 1), 95) = ""
                            .Cells(26 + q + 62 * (r - 1), 98) = ""
                            .Cells(26 + q + 62 * (r - 1), 101) = ""
                            .Cells(26 + q + 62 * (r - 1), 104) = ""
                            ' For a one-character value, "0" is written as blank, so a zero leaves
                            ' all five cells of this group empty.
                            .Cells(26 + q + 62 * (r - 1), 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(7).Value, 1))
                        End If

                    Else

                        .Cells(26 + q + 62 * (r - 1), 95) = ""
                        .Cells(26 + q + 62 * (r - 1), 98) = ""
                        .Cells(26 + q + 62 * (r - 1), 101) = ""
                        .Cells(26 + q + 62 * (r - 1), 104) = ""
                        .Cells(26 + q + 62 * (r - 1), 107) = ""

                    End If

                    ' Cells(10) is copied as it stands, and DBNull becomes blank.
                    .Cells(26 + q + 62 * (r - 1), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(q).Cells(10).Value)

                Next

            Next

            ' These cells get literal values once, outside the 62-row loops. Each copy's cells are
            ' set individually here, so editing one pair does not change the other.
            .Cells(64, 119) = 2
            .Cells(64, 132) = 1

            .Cells(128, 119) = 2
            .Cells(126, 132) = 2

        End With

        ' Excel2007以降で保存の場合
        oApp.DisplayAlerts = False

        ' Version is a string, and with Option Strict Off it is compared numerically. Only at 12
        ' or above is the workbook saved, the cursor reset and the workbook closed; otherwise
        ' control goes straight to the release and Quit steps.
        If oApp.Version >= 12 Then

            ' This path names the same folder and file as the opened workbook, because Personal
            ' and MyDocuments refer to one folder, so SaveAs replaces it. Alerts were turned off
            ' just before, so no overwrite prompt stops the run.
            DirName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第二の二複数公費）(" & _
                        提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' The workbook is reached through ActiveWorkbook, which relies on the book opened
            ' above being the active one in this Excel instance.
            CType(oApp.ActiveWorkbook, Excel._Workbook).SaveAs(DirName)

            ' フォームをデフォルト(矢印)に戻す
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' Close(True) saves on closing; it runs after SaveAs, so the file on disk already
            ' holds the filled values.
            CType(oApp.ActiveWorkbook, Excel._Workbook).Close(True)

        End If

        ' Alerts are switched back on before the references are released and Excel quits.
        oApp.DisplayAlerts = True


        ' The references are handed to MRComObject in reverse order of how they were obtained:
        ' sheet, sheets collection, workbook, then workbooks collection.
        MRComObject(oSheet, False)
        MRComObject(oSheets, False)
        MRComObject(oBook, False)
        MRComObject(oBooks, False)

        ' Quit runs after the workbook-level references have been handed off and before the
        ' application's own reference is passed to MRComObject.
        oApp.Quit()
        MRComObject(oApp, False)

    End Sub

End Module
