' Fills a claim form worksheet from one database record and saves it as a workbook in the user's
' Documents folder. 介護給付費請求書 reads 整理番号 and 氏名 from the 提供サービス_実績フォロー form. It opens an Excel
' template through COM automation, copies fields of the matching 様式第一 row into fixed cells,
' advances the form's progress bar as it goes, and saves under a name built from 氏名. The Finally
' block passes each COM object it created to MRComObject, so Excel is quit and released even when
' a step fails. ComObjectRelease is a second release helper that repeats the release until the
' count reaches zero.
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Module 介護給付費請求書作成
    Const xlExcel9795 As Integer = 43
    Const xlExcel8 As Integer = 56
    ''' <summary>
    ''' Preconditions: the template and the database must exist at the fixed paths, and the form's
    ''' 整理番号 must match a 様式第一 row, because every field is read from the first row of the query
    ''' result.
    ''' </summary>
    Public Sub 介護給付費請求書()
        Dim ii As Boolean
        ' This path must stay identical to the save target built later. Removing an earlier output
        ' for this 氏名 first means SaveAs writes a new file instead of meeting an existing one.
        ii = File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" &
        "介護給付費請求書(様式第一）(" & 提供サービス_実績フォロー.氏名.Text & ")" & ".xlsx")
        If ii = True Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" &
         "介護給付費請求書(様式第一）(" & 提供サービス_実績フォロー.氏名.Text & ")" & ".xlsx")
        End If
        ' Each COM object is held in its own variable so the Finally block can release each one
        ' explicitly, instead of leaving references from chained member access behind.
        Dim ExcelApp As Excel.Application = New Excel.Application
        Dim ExcelBook As Excel.Workbook = Nothing
        Dim ExcelWorkBooks As Excel.Workbooks = ExcelApp.Workbooks
        Dim oBooks As Excel.Sheets = Nothing
        Dim oSheet As Excel.Worksheet = Nothing
        Try
        Dim strXltxPath As String
        strXltxPath = "C:\介護給付費請求業務体験版\介護給付費請求書(様式第一）.xltx"

        ' The book is opened from the fixed template path and is only written out later, through
        ' SaveAs to a new path.
        ExcelBook = ExcelWorkBooks.Open(strXltxPath)
        oBooks = ExcelBook.Worksheets
        ' Excel sheet indexes start at 1, so this is the template's first worksheet.
        oSheet = oBooks.Item(1)
        ExcelApp.Visible = False

        ' The Using block closes the connection as soon as the cells are filled, before the save
        ' step starts.
        Using OLEDB接続 As New OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        OLEDB接続.Open()
        With oSheet
            ' Val turns the text box into a number before it is joined into the SQL, so "12abc"
            ' becomes 12 and text that does not start with a number becomes 0.
            Dim adapter1 As New OleDbDataAdapter("SELECT * FROM 様式第一 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), OLEDB接続)

            ' Every cell below reads only row 0 of this table, so at least one row must match.
            ' Each field follows one pattern: read the column, convert it to a string, and write
            ' it. A null column still lands as a blank cell, because DBNull converts to an empty
            ' string.
            Dim 様式第一_DATATABLE As New DataTable
            adapter1.Fill(様式第一_DATATABLE)
            ' Characters 2, 3 and 5 and the last character of 実施年月 go to separate boxes. A
            ' six-character value "abcdef" puts b, c, e and f in the cells, and a and d are never
            ' written.
            .Cells(2, 5) = IIf(IsDBNull(様式第一_DATATABLE(0)("実施年月").ToString), "", Mid(様式第一_DATATABLE(0)("実施年月").ToString, 2, 1)) '上位桁

            .Cells(2, 6) = IIf(IsDBNull(様式第一_DATATABLE(0)("実施年月").ToString), "", Mid(様式第一_DATATABLE(0)("実施年月").ToString, 3, 1)) '上位桁と同じでもよい
            .Cells(2, 9) = IIf(IsDBNull(様式第一_DATATABLE(0)("実施年月").ToString), "", Mid(様式第一_DATATABLE(0)("実施年月").ToString, 5, 1)) '下位
            .Cells(2, 10) = IIf(IsDBNull(様式第一_DATATABLE(0)("実施年月").ToString), "", Right(様式第一_DATATABLE(0)("実施年月").ToString, 1)) '下位と

            ' 事業者番号 goes one character per box, four columns apart from 26 to 62. Boxes one to
            ' nine take characters 1 to 9, and box ten always takes the last character, so a
            ' nine-character value shows its ninth character twice.
            .Cells(6, 26) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Left(様式第一_DATATABLE(0)("事業者番号").ToString, 1))
            .Cells(6, 30) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Mid(様式第一_DATATABLE(0)("事業者番号").ToString, 2, 1))
            .Cells(6, 34) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Mid(様式第一_DATATABLE(0)("事業者番号").ToString, 3, 1))
            .Cells(6, 38) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Mid(様式第一_DATATABLE(0)("事業者番号").ToString, 4, 1))
            .Cells(6, 42) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Mid(様式第一_DATATABLE(0)("事業者番号").ToString, 5, 1))
            .Cells(6, 46) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Mid(様式第一_DATATABLE(0)("事業者番号").ToString, 6, 1))
            .Cells(6, 50) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Mid(様式第一_DATATABLE(0)("事業者番号").ToString, 7, 1))
            .Cells(6, 54) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Mid(様式第一_DATATABLE(0)("事業者番号").ToString, 8, 1))
            .Cells(6, 58) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Mid(様式第一_DATATABLE(0)("事業者番号").ToString, 9, 1))
            .Cells(6, 62) = IIf(IsDBNull(様式第一_DATATABLE(0)("事業者番号").ToString), "", Right(様式第一_DATATABLE(0)("事業者番号").ToString, 1))


            .Cells(7, 32) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所名称").ToString), "", 様式第一_DATATABLE(0)("請求事業所名称").ToString)
            ' The postal code boxes skip character 4, which fits a value written with a separator
            ' after three digits. "123-4567" puts 1, 2 and 3 in columns 35 to 41, and 4, 5, 6 and
            ' 7 in columns 47 to 56.
            .Cells(8, 35) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString), "", Left(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString, 1))
            .Cells(8, 38) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString), "", Mid(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString, 2, 1))
            .Cells(8, 41) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString), "", Mid(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString, 3, 1))
            .Cells(8, 47) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString), "", Mid(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString, 5, 1))
            .Cells(8, 50) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString), "", Mid(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString, 6, 1))
            .Cells(8, 53) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString), "", Mid(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString, 7, 1))
            .Cells(8, 56) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString), "", Right(様式第一_DATATABLE(0)("請求事業所郵便番号").ToString, 1))

            .Cells(9, 32) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所所在地").ToString), "", 様式第一_DATATABLE(0)("請求事業所所在地").ToString)
            .Cells(11, 32) = IIf(IsDBNull(様式第一_DATATABLE(0)("請求事業所連絡先").ToString), "", 様式第一_DATATABLE(0)("請求事業所連絡先").ToString)

            ' The issue date comes from the clock, not the record. Subtracting 1988 gives the
            ' Japanese era year count, so a Gregorian year of 2000 is written as 12.
            .Cells(10, 12) = Year(Now) - 1988
            .Cells(10, 15) = Month(Now)
            ' This takes the last two characters of today's date as a string. That is the day only
            ' when the current culture formats dates ending in a two-digit day, as in
            ' year/month/day.
            .Cells(10, 18) = Right(Date.Today, 2)


            .Cells(17, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅サービス施設サービス件数").ToString), "", 様式第一_DATATABLE(0)("居宅サービス施設サービス件数").ToString)
            .Cells(17, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅サービス施設サービス単位数").ToString), "", 様式第一_DATATABLE(0)("居宅サービス施設サービス単位数").ToString)
            .Cells(17, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅サービス施設サービス費用合計").ToString), "", 様式第一_DATATABLE(0)("居宅サービス施設サービス費用合計").ToString)
            .Cells(17, 17) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅サービス施設サービス保険請求額").ToString), "", 様式第一_DATATABLE(0)("居宅サービス施設サービス保険請求額").ToString)
            .Cells(17, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅サービス施設サービス公費請求額").ToString), "", 様式第一_DATATABLE(0)("居宅サービス施設サービス公費請求額").ToString)
            .Cells(17, 21) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅サービス施設サービス利用者負担").ToString), "", 様式第一_DATATABLE(0)("居宅サービス施設サービス利用者負担").ToString)

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 40
            ' This row fills columns 8 to 17 only. Columns 20 and 21 of row 19 keep whatever the
            ' template holds.
            .Cells(19, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅介護支援件数").ToString), "", 様式第一_DATATABLE(0)("居宅介護支援件数").ToString)
            .Cells(19, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅介護支援単位数").ToString), "", 様式第一_DATATABLE(0)("居宅介護支援単位数").ToString)
            .Cells(19, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅介護支援費用合計").ToString), "", 様式第一_DATATABLE(0)("居宅介護支援費用合計").ToString)
            .Cells(19, 17) = IIf(IsDBNull(様式第一_DATATABLE(0)("居宅介護支援保険請求額").ToString), "", 様式第一_DATATABLE(0)("居宅介護支援保険請求額").ToString)

            ' Row 21 adds the values read back from rows 17 and 19 of the same column, so it must
            ' run after both rows are written. For columns 20 and 21, the row-19 operand comes
            ' from the template.
            .Cells(21, 8) = .Cells(17, 8).Value + .Cells(19, 8).Value
            .Cells(21, 11) = .Cells(17, 11).Value + .Cells(19, 11).Value
            .Cells(21, 12) = .Cells(17, 12).Value + .Cells(19, 12).Value
            .Cells(21, 17) = .Cells(17, 17).Value + .Cells(19, 17).Value
            .Cells(21, 20) = .Cells(17, 20).Value + .Cells(19, 20).Value
            .Cells(21, 21) = .Cells(17, 21).Value + .Cells(19, 21).Value


            ' Each public-funding row from here on fills only columns 8, 11, 12 and 20. Unlike row
            ' 17, nothing is written to columns 17 or 21.
            .Cells(27, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("生保居宅施設サービス件数").ToString), "", 様式第一_DATATABLE(0)("生保居宅施設サービス件数").ToString)
            .Cells(27, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("生保居宅施設サービス単位数").ToString), "", 様式第一_DATATABLE(0)("生保居宅施設サービス単位数").ToString)
            .Cells(27, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("生保居宅施設サービス費用合計").ToString), "", 様式第一_DATATABLE(0)("生保居宅施設サービス費用合計").ToString)
            .Cells(27, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("生保居宅施設サービス公費請求額").ToString), "", 様式第一_DATATABLE(0)("生保居宅施設サービス公費請求額").ToString)

            .Cells(31, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("生保居宅介護支援件数").ToString), "", 様式第一_DATATABLE(0)("生保居宅介護支援件数").ToString)
            .Cells(31, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("生保居宅介護支援単位数").ToString), "", 様式第一_DATATABLE(0)("生保居宅介護支援単位数").ToString)
            .Cells(31, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("生保居宅介護支援費用合計").ToString), "", 様式第一_DATATABLE(0)("生保居宅介護支援費用合計").ToString)
            .Cells(31, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("生保居宅介護支援公費請求額").ToString), "", 様式第一_DATATABLE(0)("生保居宅介護支援公費請求額").ToString)

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50
            .Cells(33, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("感染症件数").ToString), "", 様式第一_DATATABLE(0)("感染症件数").ToString)
            .Cells(33, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("感染症単位数").ToString), "", 様式第一_DATATABLE(0)("感染症単位数").ToString)
            .Cells(33, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("感染症費用合計").ToString), "", 様式第一_DATATABLE(0)("感染症費用合計").ToString)
            .Cells(33, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("感染症公費請求額").ToString), "", 様式第一_DATATABLE(0)("感染症公費請求額").ToString)

            .Cells(34, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("障自通院医療件数").ToString), "", 様式第一_DATATABLE(0)("障自通院医療件数").ToString)
            .Cells(34, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("障自通院医療単位数").ToString), "", 様式第一_DATATABLE(0)("障自通院医療単位数").ToString)
            .Cells(34, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("障自通院医療費用合計").ToString), "", 様式第一_DATATABLE(0)("障自通院医療費用合計").ToString)
            .Cells(34, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("障自通院医療公費請求額").ToString), "", 様式第一_DATATABLE(0)("障自通院医療公費請求額").ToString)

            .Cells(35, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("障自更正医療件数").ToString), "", 様式第一_DATATABLE(0)("障自更正医療件数").ToString)
            .Cells(35, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("障自更正医療単位数").ToString), "", 様式第一_DATATABLE(0)("障自更正医療単位数").ToString)
            .Cells(35, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("障自更正医療費用合計").ToString), "", 様式第一_DATATABLE(0)("障自更正医療費用合計").ToString)
            .Cells(35, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("障自更正医療公費請求額").ToString), "", 様式第一_DATATABLE(0)("障自更正医療公費請求額").ToString)


            .Cells(36, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("原爆一般件数").ToString), "", 様式第一_DATATABLE(0)("原爆一般件数").ToString)
            .Cells(36, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("原爆一般単位数").ToString), "", 様式第一_DATATABLE(0)("原爆一般単位数").ToString)
            .Cells(36, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("原爆一般費用合計").ToString), "", 様式第一_DATATABLE(0)("原爆一般費用合計").ToString)
            .Cells(36, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("原爆一般公費請求額").ToString), "", 様式第一_DATATABLE(0)("原爆一般公費請求額").ToString)

            .Cells(38, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("特定疾患件数").ToString), "", 様式第一_DATATABLE(0)("特定疾患件数").ToString)
            .Cells(38, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("特定疾患単位数").ToString), "", 様式第一_DATATABLE(0)("特定疾患単位数").ToString)
            .Cells(38, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("特定疾患費用合計").ToString), "", 様式第一_DATATABLE(0)("特定疾患費用合計").ToString)
            .Cells(38, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("特定疾患公費請求額").ToString), "", 様式第一_DATATABLE(0)("特定疾患公費請求額").ToString)


            .Cells(40, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("被爆者助成件数").ToString), "", 様式第一_DATATABLE(0)("被爆者助成件数").ToString)
            .Cells(40, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("被爆者助成単位数").ToString), "", 様式第一_DATATABLE(0)("被爆者助成単位数").ToString)
            .Cells(40, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("被爆者助成費用合計").ToString), "", 様式第一_DATATABLE(0)("被爆者助成費用合計").ToString)
            .Cells(40, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("被爆者助成公費請求額").ToString), "", 様式第一_DATATABLE(0)("被爆者助成公費請求額").ToString)


            .Cells(42, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("被爆体験者件数").ToString), "", 様式第一_DATATABLE(0)("被爆体験者件数").ToString)
            .Cells(42, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("被爆体験者単位数").ToString), "", 様式第一_DATATABLE(0)("被爆体験者単位数").ToString)
            .Cells(42, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("被爆体験者費用合計").ToString), "", 様式第一_DATATABLE(0)("被爆体験者費用合計").ToString)
            .Cells(42, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("被爆体験者公費請求額").ToString), "", 様式第一_DATATABLE(0)("被爆体験者公費請求額").ToString)

            .Cells(44, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("有機ヒ素緊急措置件数").ToString), "", 様式第一_DATATABLE(0)("有機ヒ素緊急措置件数").ToString)
            .Cells(44, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("有機ヒ素緊急措置単位数").ToString), "", 様式第一_DATATABLE(0)("有機ヒ素緊急措置単位数").ToString)
            .Cells(44, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("有機ヒ素緊急措置費用合計").ToString), "", 様式第一_DATATABLE(0)("有機ヒ素緊急措置費用合計").ToString)
            .Cells(44, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("有機ヒ素緊急措置公費請求額").ToString), "", 様式第一_DATATABLE(0)("有機ヒ素緊急措置公費請求額").ToString)

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 60
            .Cells(45, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("水俣病総合対策メチル水銀件数").ToString), "", 様式第一_DATATABLE(0)("水俣病総合対策メチル水銀件数").ToString)
            .Cells(45, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("水俣病総合対策メチル水銀単位数").ToString), "", 様式第一_DATATABLE(0)("水俣病総合対策メチル水銀単位数").ToString)
            .Cells(45, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("水俣病総合対策メチル水銀費用合計").ToString), "", 様式第一_DATATABLE(0)("水俣病総合対策メチル水銀費用合計").ToString)
            .Cells(45, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("水俣病総合対策メチル水銀公費請求額").ToString), "", 様式第一_DATATABLE(0)("水俣病総合対策メチル水銀公費請求額").ToString)

            .Cells(46, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("石綿救済措置件数").ToString), "", 様式第一_DATATABLE(0)("石綿救済措置件数").ToString)
            .Cells(46, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("石綿救済措置単位数").ToString), "", 様式第一_DATATABLE(0)("石綿救済措置単位数").ToString)
            .Cells(46, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("石綿救済措置費用合計").ToString), "", 様式第一_DATATABLE(0)("石綿救済措置費用合計").ToString)
            .Cells(46, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("石綿救済措置公費請求額").ToString), "", 様式第一_DATATABLE(0)("石綿救済措置公費請求額").ToString)

            .Cells(48, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("障害者支援措置件数").ToString), "", 様式第一_DATATABLE(0)("障害者支援措置件数").ToString)
            .Cells(48, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("障害者支援措置単位数").ToString), "", 様式第一_DATATABLE(0)("障害者支援措置単位数").ToString)
            .Cells(48, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("障害者支援措置費用合計").ToString), "", 様式第一_DATATABLE(0)("障害者支援措置費用合計").ToString)
            .Cells(48, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("障害者支援措置公費請求額").ToString), "", 様式第一_DATATABLE(0)("障害者支援措置公費請求額").ToString)

            .Cells(50, 8) = IIf(IsDBNull(様式第一_DATATABLE(0)("中国残留邦人等件数").ToString), "", 様式第一_DATATABLE(0)("中国残留邦人等件数").ToString)
            .Cells(50, 11) = IIf(IsDBNull(様式第一_DATATABLE(0)("中国残留邦人等単位数").ToString), "", 様式第一_DATATABLE(0)("中国残留邦人等単位数").ToString)
            .Cells(50, 12) = IIf(IsDBNull(様式第一_DATATABLE(0)("中国残留邦人等費用合計").ToString), "", 様式第一_DATATABLE(0)("中国残留邦人等費用合計").ToString)
            .Cells(50, 20) = IIf(IsDBNull(様式第一_DATATABLE(0)("中国残留邦人等公費請求額").ToString), "", 様式第一_DATATABLE(0)("中国残留邦人等公費請求額").ToString)

            ' The grand total of public claims is copied straight from the record rather than
            ' summed from rows 27 to 50, so it shows whatever the database stored.
            .Cells(17, 79) = IIf(IsDBNull(様式第一_DATATABLE(0)("公費請求公費請求額合計").ToString), "", 様式第一_DATATABLE(0)("公費請求公費請求額合計").ToString)

        End With
        End Using
        提供サービス_実績フォロー.ToolStripProgressBar1.Value = 80
        ' Alerts are off during the save so Excel raises no prompts. A file with the same name was
        ' already deleted at the start.
        ExcelApp.DisplayAlerts = False
        ' On an Excel below this version nothing is saved, and control goes straight to the
        ' Finally block, which quits Excel.
        ii = ExcelApp.Version >= 12 '（Excel version 12.0 is Excel 2007)
        If ii = True Then
            Dim saveFileName As String
            saveFileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" &
        "介護給付費請求書(様式第一）(" & 提供サービス_実績フォロー.氏名.Text & ")" & ".xlsx"
            ' The book is written to Documents under the same name that was deleted at the start.
            ' The template path that was opened is not the target.
            ExcelApp.ActiveWorkbook.SaveAs(saveFileName,
                FileFormat:=Excel.XlFileFormat.xlOpenXMLWorkbook,
                AccessMode:=Excel.XlSaveAsAccessMode.xlNoChange)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves the book under its new name again before closing it.
            ExcelApp.ActiveWorkbook.Close(True)
        End If
        ExcelApp.DisplayAlerts = True
        Finally
        ' This block runs on success or failure. References are released from the innermost object
        ' outward, sheet first and application last, and Quit comes before the application
        ' reference is released. A variable still Nothing because an earlier step failed is
        ' skipped by MRComObject.
        ExcelApp.DisplayAlerts = False
        MRComObject(oSheet)
        MRComObject(oBooks)
        MRComObject(ExcelBook)  'Excel  Book 解放
        MRComObject(ExcelWorkBooks)
        ExcelApp.Quit()         'Excelの終了
        MRComObject(ExcelApp)
        End Try
    End Sub
    ''' <summary>
    ''' Releases one COM reference and sets the caller's variable to Nothing through ByRef.
    ''' Constraining the generic parameter to a class lets typed variables such as Excel.Worksheet
    ''' be passed by reference directly. With force, FinalReleaseComObject drops the wrapper's count
    ''' to zero; otherwise ReleaseComObject lowers it by one. Objects that are not COM objects are
    ''' only set to Nothing.
    ''' </summary>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim i As Integer

        If objCom Is Nothing Then
            Return
        End If
        Try
            ' The check is needed because the Marshal release methods accept only COM objects.
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force = True Then
                    i = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    i = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)

                End If
            End If
        Finally
            ' This sits in Finally, so the caller's variable is cleared even when the release
            ' throws.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Calls ReleaseComObject repeatedly until the returned count reaches zero, which reaches the
    ''' same end state as a forced release. Any exception is swallowed, and the variable is set to
    ''' Nothing either way.
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim nRefCnt As Integer

            If objCom Is Nothing OrElse _
            Not System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Exit Sub
            End If

            ' Each pass lowers the count by one. A wrapper held three times gives 2, then 1, then
            ' 0, and the loop stops.
            Do
                nRefCnt = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            Loop While (nRefCnt > 0)

        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub
End Module
