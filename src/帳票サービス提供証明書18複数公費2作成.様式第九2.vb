' Fills both copies of a service-provision certificate form in an existing Excel workbook from one
' database record, then saves the workbook back to the same Documents path. 様式第九2 opens the
' workbook named from the form's name and month fields and reads the 様式第九 rows matching that month
' and the entered 整理番号 from an Access database through Jet OLE DB. It then writes the first
' record's fields into fixed cells of the first worksheet. Amounts, unit counts and day counts are
' split one digit per cell, right-aligned against a fixed last column. Each block is written
' twice, at its base row and 61 rows lower. The Excel objects are quit and released in a Finally
' block even when an exception is thrown.
Imports Microsoft.Office.Interop.Excel
Imports System.Data.OleDb
Partial Module 帳票サービス提供証明書18複数公費2作成
    ''' <summary>
    ''' Takes no arguments and relies on controls already filled elsewhere: 氏名, cbo実施年月 and txt整理番号
    ''' on the 提供サービス_実績フォロー form, and txt公費1負担者番号 on the 利用者登録 form. Its result is the saved
    ''' workbook, not a return value.
    ''' </summary>
    Public Sub 様式第九2()
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        ' Holds the 様式第九 rows matching the month and number; every cell below is taken from ds(0),
        ' the first of them.
        Dim ds As DataTable
        Dim objExcel As Microsoft.Office.Interop.Excel.Application
        Dim objBook As Microsoft.Office.Interop.Excel.Workbook
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim strBookName As String
        Dim objSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim objSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim strFilePath As String
        ' Loop counters for the six blocks; each runs from 1 to 2 to pick the upper or lower copy
        ' of the form.
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer

        ' Excel is started before the Try, so if creating it fails the Finally block is never
        ' entered.
        objExcel = New Microsoft.Office.Interop.Excel.Application
        Try
        objBooks = objExcel.Workbooks
        ' The template path is built from the name and month fields, so a file with exactly that
        ' name must already exist in Documents before this runs.
        strBookName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書18複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' Opened with ReadOnly set to False, since the same file is written back by SaveAs at the
        ' end.
        objBook = objBooks.Open(strBookName, , False)
        objSheets = objBook.Worksheets
        ' Only the first worksheet is filled; both copies of the form are on it.
        objSheet = objSheets(1)
        ' The instance stays hidden while the cells are written.
        objExcel.Visible = False
        objExcel.Visible = False
        ' The connection is open only long enough to fill the DataTable and is closed before any
        ' cell is written.
        cn = New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()
        ' 整理番号 is passed through Val before being concatenated, so the SQL always receives a
        ' number, 0 for empty or non-numeric text. The month goes through the ? placeholder
        ' instead.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OLE DB binds ? placeholders by position, so this first added parameter fills the single
        ' ? for 実施年月; the name given is only a label.
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ds = New DataTable
        da.Fill(ds) '該当するデータをテーブルに入れる
        da.Dispose()
        cn.Close()

        ' Each value below is used as its ToString text; tests such as ToString = 0 rely on VB
        ' converting that text to a number before comparing.
        With objSheet
            ' Row 52 + 61 * (k - 1) gives row 52 for the first copy and row 113 for the second, so
            ' this and every later loop writes the same data into both copies.
            For k = 1 To 2 Step 1
                If Not IsDBNull(ds(0)("保険分特定治療利用者負担額")) = True Then
                    ' The amount is spread one digit per cell across columns 85 to 110. Each
                    ' column tests the text length and picks the digit that falls there, so 3500
                    ' (length 4) leaves 85 and 90 blank, puts 3 in 95, 5 in 100 and 0 in 105 and
                    ' 110. Text of 7 or more characters matches no length test, so only its last
                    ' digit appears.
                    .Cells(52 + 61 * (k - 1), 85) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(52 + 61 * (k - 1), 90) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(52 + 61 * (k - 1), 95) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(52 + 61 * (k - 1), 100) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 3, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(52 + 61 * (k - 1), 105) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 2, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                    ' The units column takes the last character unless the value equals 0. A value
                    ' of 0 has length 1 and matches no earlier test, so every cell of the field
                    ' ends up blank.
                    .Cells(52 + 61 * (k - 1), 110) = IIf(ds(0)("保険分特定治療利用者負担額").ToString = 0, "", Right(ds(0)("保険分特定治療利用者負担額").ToString, 1))
                End If
            Next
            ' Same six-column right-aligned split as the insurance amount, shifted to columns 115
            ' to 140 of the same row.
            For l = 1 To 2 Step 1
                If Not IsDBNull(ds(0)("公費分特定治療利用者負担額").ToString) = True Then
                    .Cells(52 + 61 * (l - 1), 115) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(52 + 61 * (l - 1), 120) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(52 + 61 * (l - 1), 125) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(52 + 61 * (l - 1), 130) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 3, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(52 + 61 * (l - 1), 135) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 2, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(52 + 61 * (l - 1), 140) = IIf(ds(0)("公費分特定治療利用者負担額").ToString = 0, "", Right(ds(0)("公費分特定治療利用者負担額").ToString, 1))
                End If
            Next
            ' Rows 29 to 39 of each copy hold the emergency-treatment block: three disease names
            ' with their start dates, management units and day, the treatment item totals, and
            ' home-visit and outpatient details.
            For m = 1 To 2 Step 1
                .Cells(29 + 61 * (m - 1), 23) = IIf(IsDBNull(ds(0)("緊急時傷病名1").ToString), "", ds(0)("緊急時傷病名1").ToString)
                .Cells(30 + 61 * (m - 1), 23) = IIf(IsDBNull(ds(0)("緊急時傷病名2").ToString), "", ds(0)("緊急時傷病名2").ToString)
                .Cells(31 + 61 * (m - 1), 23) = IIf(IsDBNull(ds(0)("緊急時傷病名3").ToString), "", ds(0)("緊急時傷病名3").ToString)
                If Not IsDBNull(ds(0)("緊急治療開始年月日1").ToString) = True Then
                    ' Only characters 2, 3, 5, 6 and 8 and the last character of the date text are
                    ' written, to columns 100, 105, 115, 120, 130 and 135. For 9-character text,
                    ' characters 1, 4 and 7 never reach the sheet. The same layout repeats for
                    ' dates 2 and 3 on rows 30 and 31.
                    .Cells(29 + 61 * (m - 1), 100) = Mid(ds(0)("緊急治療開始年月日1").ToString, 2, 1)
                    .Cells(29 + 61 * (m - 1), 105) = Mid(ds(0)("緊急治療開始年月日1").ToString, 3, 1)
                    .Cells(29 + 61 * (m - 1), 115) = Mid(ds(0)("緊急治療開始年月日1").ToString, 5, 1)
                    .Cells(29 + 61 * (m - 1), 120) = Mid(ds(0)("緊急治療開始年月日1").ToString, 6, 1)
                    .Cells(29 + 61 * (m - 1), 130) = Mid(ds(0)("緊急治療開始年月日1").ToString, 8, 1)
                    .Cells(29 + 61 * (m - 1), 135) = Right(ds(0)("緊急治療開始年月日1").ToString, 1)
                End If
                If Not IsDBNull(ds(0)("緊急治療開始年月日2").ToString) = True Then
                    .Cells(30 + 61 * (m - 1), 100) = Mid(ds(0)("緊急治療開始年月日2").ToString, 2, 1)
                    .Cells(30 + 61 * (m - 1), 105) = Mid(ds(0)("緊急治療開始年月日2").ToString, 3, 1)
                    .Cells(30 + 61 * (m - 1), 115) = Mid(ds(0)("緊急治療開始年月日2").ToString, 5, 1)
                    .Cells(30 + 61 * (m - 1), 120) = Mid(ds(0)("緊急治療開始年月日2").ToString, 6, 1)
                    .Cells(30 + 61 * (m - 1), 130) = Mid(ds(0)("緊急治療開始年月日2").ToString, 8, 1)
                    .Cells(30 + 61 * (m - 1), 135) = Right(ds(0)("緊急治療開始年月日2").ToString, 1)
                End If
                If Not IsDBNull(ds(0)("緊急治療開始年月日3").ToString) = True Then
                    .Cells(31 + 61 * (m - 1), 100) = Mid(ds(0)("緊急治療開始年月日3").ToString, 2, 1)
                    .Cells(31 + 61 * (m - 1), 105) = Mid(ds(0)("緊急治療開始年月日3").ToString, 3, 1)
                    .Cells(31 + 61 * (m - 1), 115) = Mid(ds(0)("緊急治療開始年月日3").ToString, 5, 1)
                    .Cells(31 + 61 * (m - 1), 120) = Mid(ds(0)("緊急治療開始年月日3").ToString, 6, 1)
                    .Cells(31 + 61 * (m - 1), 130) = Mid(ds(0)("緊急治療開始年月日3").ToString, 8, 1)
                    .Cells(31 + 61 * (m - 1), 135) = Right(ds(0)("緊急治療開始年月日3").ToString, 1)
                End If
                ' The unit total is written whole into column 36, with no digit split and no zero
                ' test.
                If Not IsDBNull(ds(0)("緊急時治療管理単位数計").ToString) = True Then .Cells(32 + 61 * (m - 1), 36) = ds(0)("緊急時治療管理単位数計").ToString
                ' A management unit count of 0 is shown as a blank cell rather than as 0.
                If Not IsDBNull(ds(0)("緊急時治療管理単位数").ToString) = True Then .Cells(32 + 61 * (m - 1), 54) = IIf(ds(0)("緊急時治療管理単位数").ToString = 0, "", ds(0)("緊急時治療管理単位数").ToString)
                If Not IsDBNull(ds(0)("緊急時治療管理日").ToString) = True Then
                    ' The day is split into a tens digit at column 72, filled only for
                    ' two-character text, and a units digit at column 76, blanked when the day is
                    ' 0. For 7, column 72 is blank and 76 gets 7.
                    .Cells(32 + 61 * (m - 1), 72) = IIf(Len(ds(0)("緊急時治療管理日").ToString) = 2, Left(ds(0)("緊急時治療管理日").ToString, 1), "")
                    .Cells(32 + 61 * (m - 1), 76) = IIf(ds(0)("緊急時治療管理日").ToString = 0, "", Right(ds(0)("緊急時治療管理日").ToString, 1))
                End If
                ' Rows 33 to 37 take the five treatment items as whole text in column 36; row 38
                ' below takes their total.
                If Not IsDBNull(ds(0)("リハビリテーション").ToString) = True Then .Cells(33 + 61 * (m - 1), 36) = ds(0)("リハビリテーション").ToString
                If Not IsDBNull(ds(0)("処置").ToString) = True Then .Cells(34 + 61 * (m - 1), 36) = ds(0)("処置").ToString
                If Not IsDBNull(ds(0)("手術").ToString) = True Then .Cells(35 + 61 * (m - 1), 36) = ds(0)("手術").ToString
                If Not IsDBNull(ds(0)("麻酔").ToString) = True Then .Cells(36 + 61 * (m - 1), 36) = ds(0)("麻酔").ToString
                If Not IsDBNull(ds(0)("放射線治療").ToString) = True Then .Cells(37 + 61 * (m - 1), 36) = ds(0)("放射線治療").ToString
                ' The total is recomputed from the five item fields with Val, which counts empty
                ' or non-numeric text as 0; the stored 合計 value itself is never written. For items
                ' 120, 30, empty, 0 and 45 the cell gets 195.
                If Not IsDBNull(ds(0)("合計").ToString) = True Then .Cells(38 + 61 * (m - 1), 36) = IIf(IsDBNull(ds(0)("リハビリテーション").ToString), 0, Val(ds(0)("リハビリテーション").ToString)) + IIf(IsDBNull(ds(0)("処置").ToString), 0, Val(ds(0)("処置").ToString)) + IIf(IsDBNull(ds(0)("手術").ToString), 0, Val(ds(0)("手術").ToString)) + IIf(IsDBNull(ds(0)("麻酔").ToString), 0, Val(ds(0)("麻酔").ToString)) + IIf(IsDBNull(ds(0)("放射線治療").ToString), 0, Val(ds(0)("放射線治療").ToString))
                If Not IsDBNull(ds(0)("往診日数").ToString) = True Then
                    ' Day counts use a tens cell and a units cell; the units digit is written even
                    ' for 0, unlike the amount fields.
                    .Cells(39 + 61 * (m - 1), 19) = IIf(Len(ds(0)("往診日数").ToString) = 2, Left(ds(0)("往診日数").ToString, 1), "")
                    .Cells(39 + 61 * (m - 1), 23) = Right(ds(0)("往診日数").ToString, 1)
                End If
                ' Institution names are written whole, to column 44 here and column 116 for the
                ' outpatient one.
                If Not IsDBNull(ds(0)("往診医療機関名").ToString) = True Then .Cells(39 + 61 * (m - 1), 44) = ds(0)("往診医療機関名").ToString
                If Not IsDBNull(ds(0)("通院日数").ToString) = True Then
                    ' Outpatient days use the same tens and units split, at columns 91 and 95 of
                    ' row 39.
                    .Cells(39 + 61 * (m - 1), 91) = IIf(Len(ds(0)("通院日数").ToString) = 2, Left(ds(0)("通院日数").ToString, 1), "")
                    .Cells(39 + 61 * (m - 1), 95) = Right(ds(0)("通院日数").ToString, 1)
                End If
                If Not IsDBNull(ds(0)("通院医療機関名").ToString) = True Then .Cells(39 + 61 * (m - 1), 116) = ds(0)("通院医療機関名").ToString
                ' The remarks text goes to column 54 of row 34, the row that holds 処置 in column
                ' 36.
                If Not IsDBNull(ds(0)("摘要").ToString) = True Then .Cells(34 + 61 * (m - 1), 54) = ds(0)("摘要").ToString


            Next

            ' Rows 43 and 44 of each copy (104 and 105 in the second) are two detail lines; fields
            ' suffixed 1 go to the first line and fields suffixed 2 to the second.
            For n = 1 To 2 Step 1
                .Cells(43 + 61 * (n - 1), 16) = IIf(IsDBNull(ds(0)("傷病名").ToString), "", ds(0)("傷病名").ToString)
                ' Only the first and last characters of 識別番号1 are written, to columns 6 and 11; a
                ' value whose Val is 0, empty text included, leaves both blank.
                .Cells(43 + 61 * (n - 1), 6) = IIf(Val(ds(0)("識別番号1").ToString) = 0, "", Left(ds(0)("識別番号1").ToString, 1))
                .Cells(43 + 61 * (n - 1), 11) = IIf(Val(ds(0)("識別番号1").ToString) = 0, "", Right(ds(0)("識別番号1").ToString, 1))
                ' For 識別番号2 the first and last characters go to columns 6 and 11 of row 44 without
                ' the Val test used for the first line.
                .Cells(44 + 61 * (n - 1), 6) = IIf(IsDBNull(ds(0)("識別番号2").ToString), "", Left(ds(0)("識別番号2").ToString, 1))
                .Cells(44 + 61 * (n - 1), 11) = IIf(IsDBNull(ds(0)("識別番号2").ToString), "", Right(ds(0)("識別番号2").ToString, 1))
                .Cells(43 + 61 * (n - 1), 16) = IIf(IsDBNull(ds(0)("内容1").ToString), "", ds(0)("内容1").ToString)
                .Cells(44 + 61 * (n - 1), 16) = IIf(IsDBNull(ds(0)("内容2").ToString), "", ds(0)("内容2").ToString)
                ' 特別療養費単位数 uses four right-aligned digit cells at columns 44, 48, 52 and 56; for
                ' 250 column 44 is blank, then 2, 5 and 0.
                .Cells(43 + 61 * (n - 1), 44) = IIf(Len(ds(0)("特別療養費単位数1").ToString) = 4, Left(ds(0)("特別療養費単位数1").ToString, 1), "")
                .Cells(43 + 61 * (n - 1), 48) = IIf(Len(ds(0)("特別療養費単位数1").ToString) = 4, Mid(ds(0)("特別療養費単位数1").ToString, 2, 1), IIf(Len(ds(0)("特別療養費単位数1").ToString) = 3, Left(ds(0)("特別療養費単位数1").ToString, 1), ""))
                .Cells(43 + 61 * (n - 1), 52) = IIf(Len(ds(0)("特別療養費単位数1").ToString) = 4, Mid(ds(0)("特別療養費単位数1").ToString, 3, 1), IIf(Len(ds(0)("特別療養費単位数1").ToString) = 3, Mid(ds(0)("特別療養費単位数1").ToString, 2, 1), IIf(Len(ds(0)("特別療養費単位数1").ToString) = 2, Left(ds(0)("特別療養費単位数1").ToString, 1), "")))
                .Cells(43 + 61 * (n - 1), 56) = IIf(IsDBNull(ds(0)("特別療養費単位数1").ToString), "", Right(ds(0)("特別療養費単位数1").ToString, 1))
                .Cells(44 + 61 * (n - 1), 44) = IIf(Len(ds(0)("特別療養費単位数2").ToString) = 4, Left(ds(0)("特別療養費単位数2").ToString, 1), "")
                .Cells(44 + 61 * (n - 1), 48) = IIf(Len(ds(0)("特別療養費単位数2").ToString) = 4, Mid(ds(0)("特別療養費単位数2").ToString, 2, 1), IIf(Len(ds(0)("特別療養費単位数2").ToString) = 3, Left(ds(0)("特別療養費単位数2").ToString, 1), ""))
                .Cells(44 + 61 * (n - 1), 52) = IIf(Len(ds(0)("特別療養費単位数2").ToString) = 4, Mid(ds(0)("特別療養費単位数2").ToString, 3, 1), IIf(Len(ds(0)("特別療養費単位数2").ToString) = 3, Mid(ds(0)("特別療養費単位数2").ToString, 2, 1), IIf(Len(ds(0)("特別療養費単位数2").ToString) = 2, Left(ds(0)("特別療養費単位数2").ToString, 1), "")))
                .Cells(44 + 61 * (n - 1), 56) = IIf(IsDBNull(ds(0)("特別療養費単位数2").ToString), "", Right(ds(0)("特別療養費単位数2").ToString, 1))
                ' The blanking steps come after the digit writes because they overwrite them;
                ' without them a zero value would leave 0 in column 56. Val also counts empty text
                ' as zero here.
                If Val(ds(0)("特別療養費単位数1").ToString) = 0 Then
                    .Cells(43 + 61 * (n - 1), 44) = ""
                    .Cells(43 + 61 * (n - 1), 48) = ""
                    .Cells(43 + 61 * (n - 1), 52) = ""
                    .Cells(43 + 61 * (n - 1), 56) = ""
                End If
                ' The second line's unit count is compared to 0 directly rather than through Val.
                If ds(0)("特別療養費単位数2").ToString = 0 Then
                    .Cells(44 + 61 * (n - 1), 44) = ""
                    .Cells(44 + 61 * (n - 1), 48) = ""
                    .Cells(44 + 61 * (n - 1), 52) = ""
                    .Cells(44 + 61 * (n - 1), 56) = ""
                End If
                ' Counts use a tens cell at column 60, filled only for two-character text, and a
                ' units cell at column 64, left blank for 0.
                .Cells(43 + 61 * (n - 1), 60) = IIf(Len(ds(0)("特別療養費回数1").ToString) = 2, Left(ds(0)("特別療養費回数1").ToString, 1), "")
                .Cells(43 + 61 * (n - 1), 64) = IIf(ds(0)("特別療養費回数1").ToString = 0, "", Right(ds(0)("特別療養費回数1").ToString, 1))
                .Cells(44 + 61 * (n - 1), 60) = IIf(Len(ds(0)("特別療養費回数2").ToString) = 2, Left(ds(0)("特別療養費回数2").ToString, 1), "")
                .Cells(44 + 61 * (n - 1), 64) = IIf(ds(0)("特別療養費回数2").ToString = 0, "", Right(ds(0)("特別療養費回数2").ToString, 1))

                ' 保険分単位数 is spread over five cells, columns 68 to 84 in steps of 4, right-aligned
                ' the same way; for 1200 column 68 is blank, then 1, 2, 0 and 0.
                .Cells(43 + 61 * (n - 1), 68) = IIf(Len(ds(0)("保険分単位数1").ToString) = 5, Left(ds(0)("保険分単位数1").ToString, 1), "")
                .Cells(43 + 61 * (n - 1), 72) = IIf(Len(ds(0)("保険分単位数1").ToString) = 5, Mid(ds(0)("保険分単位数1").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数1").ToString) = 4, Left(ds(0)("保険分単位数1").ToString, 1), ""))
                .Cells(43 + 61 * (n - 1), 76) = IIf(Len(ds(0)("保険分単位数1").ToString) = 5, Mid(ds(0)("保険分単位数1").ToString, 3, 1), IIf(Len(ds(0)("保険分単位数1").ToString) = 4, Mid(ds(0)("保険分単位数1").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数1").ToString) = 3, Left(ds(0)("保険分単位数1").ToString, 1), "")))
                .Cells(43 + 61 * (n - 1), 80) = IIf(Len(ds(0)("保険分単位数1").ToString) = 5, Mid(ds(0)("保険分単位数1").ToString, 4, 1), IIf(Len(ds(0)("保険分単位数1").ToString) = 4, Mid(ds(0)("保険分単位数1").ToString, 3, 1), IIf(Len(ds(0)("保険分単位数1").ToString) = 3, Mid(ds(0)("保険分単位数1").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数1").ToString) = 2, Left(ds(0)("保険分単位数1").ToString, 1), ""))))
                .Cells(43 + 61 * (n - 1), 84) = IIf(IsDBNull(ds(0)("保険分単位数1").ToString), "", Right(ds(0)("保険分単位数1").ToString, 1))
                .Cells(44 + 61 * (n - 1), 68) = IIf(Len(ds(0)("保険分単位数2").ToString) = 5, Left(ds(0)("保険分単位数2").ToString, 1), "")
                .Cells(44 + 61 * (n - 1), 72) = IIf(Len(ds(0)("保険分単位数2").ToString) = 5, Mid(ds(0)("保険分単位数2").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数2").ToString) = 4, Left(ds(0)("保険分単位数2").ToString, 1), ""))
                .Cells(44 + 61 * (n - 1), 76) = IIf(Len(ds(0)("保険分単位数2").ToString) = 5, Mid(ds(0)("保険分単位数2").ToString, 3, 1), IIf(Len(ds(0)("保険分単位数2").ToString) = 4, Mid(ds(0)("保険分単位数2").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数2").ToString) = 3, Left(ds(0)("保険分単位数2").ToString, 1), "")))
                .Cells(44 + 61 * (n - 1), 80) = IIf(Len(ds(0)("保険分単位数2").ToString) = 5, Mid(ds(0)("保険分単位数2").ToString, 4, 1), IIf(Len(ds(0)("保険分単位数2").ToString) = 4, Mid(ds(0)("保険分単位数2").ToString, 3, 1), IIf(Len(ds(0)("保険分単位数2").ToString) = 3, Mid(ds(0)("保険分単位数2").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数2").ToString) = 2, Left(ds(0)("保険分単位数2").ToString, 1), ""))))
                .Cells(44 + 61 * (n - 1), 84) = IIf(IsDBNull(ds(0)("保険分単位数2").ToString), "", Right(ds(0)("保険分単位数2").ToString, 1))
                ' Zero insurance units clear all five cells, overriding the 0 written to column 84
                ' just above.
                If ds(0)("保険分単位数1").ToString = 0 Then
                    .Cells(43 + 61 * (n - 1), 68) = ""
                    .Cells(43 + 61 * (n - 1), 72) = ""
                    .Cells(43 + 61 * (n - 1), 76) = ""
                    .Cells(43 + 61 * (n - 1), 80) = ""
                    .Cells(43 + 61 * (n - 1), 84) = ""
                End If
                If ds(0)("保険分単位数2").ToString = 0 Then
                    .Cells(44 + 61 * (n - 1), 68) = ""
                    .Cells(44 + 61 * (n - 1), 72) = ""
                    .Cells(44 + 61 * (n - 1), 76) = ""
                    .Cells(44 + 61 * (n - 1), 80) = ""
                    .Cells(44 + 61 * (n - 1), 84) = ""
                End If
                ' Columns 88 to 112 of the detail lines are filled only when the 利用者登録 form holds
                ' a public-expense payer number; otherwise they keep what the workbook already
                ' had. The progress bar is set to 50 inside this branch, so it moves only when the
                ' branch runs.
                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                    .Cells(43 + 61 * (n - 1), 88) = IIf(Len(ds(0)("公費回数1").ToString) = 2, Left(ds(0)("公費回数1").ToString, 1), "")
                    .Cells(43 + 61 * (n - 1), 92) = IIf(IsDBNull(ds(0)("公費回数1").ToString), "", Right(ds(0)("公費回数1").ToString, 1))
                    .Cells(44 + 61 * (n - 1), 88) = IIf(Len(ds(0)("公費回数2").ToString) = 2, Left(ds(0)("公費回数2").ToString, 1), "")
                    .Cells(44 + 61 * (n - 1), 92) = IIf(IsDBNull(ds(0)("公費回数2").ToString), "", Right(ds(0)("公費回数2").ToString, 1))
                    ' Zero public-expense counts clear both cells after they were written.
                    If ds(0)("公費回数1").ToString = 0 Then
                        .Cells(43 + 61 * (n - 1), 88) = ""
                        .Cells(43 + 61 * (n - 1), 92) = ""
                    End If
                    If ds(0)("公費回数2").ToString = 0 Then
                        .Cells(44 + 61 * (n - 1), 88) = ""
                        .Cells(44 + 61 * (n - 1), 92) = ""
                    End If
                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50


                    ' 公費分単位数 uses the same five-cell right-aligned split as 保険分単位数, at columns 96
                    ' to 112.
                    .Cells(43 + 61 * (n - 1), 96) = IIf(Len(ds(0)("公費分単位数1").ToString) = 5, Left(ds(0)("公費分単位数1").ToString, 1), "")
                    .Cells(43 + 61 * (n - 1), 100) = IIf(Len(ds(0)("公費分単位数1").ToString) = 5, Mid(ds(0)("公費分単位数1").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数1").ToString) = 4, Left(ds(0)("公費分単位数1").ToString, 1), ""))
                    .Cells(43 + 61 * (n - 1), 104) = IIf(Len(ds(0)("公費分単位数1").ToString) = 5, Mid(ds(0)("公費分単位数1").ToString, 3, 1), IIf(Len(ds(0)("公費分単位数1").ToString) = 4, Mid(ds(0)("公費分単位数1").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数1").ToString) = 3, Left(ds(0)("公費分単位数1").ToString, 1), "")))
                    .Cells(43 + 61 * (n - 1), 108) = IIf(Len(ds(0)("公費分単位数1").ToString) = 5, Mid(ds(0)("公費分単位数1").ToString, 4, 1), IIf(Len(ds(0)("公費分単位数1").ToString) = 4, Mid(ds(0)("公費分単位数1").ToString, 3, 1), IIf(Len(ds(0)("公費分単位数1").ToString) = 3, Mid(ds(0)("公費分単位数1").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数1").ToString) = 2, Left(ds(0)("公費分単位数1").ToString, 1), ""))))
                    .Cells(43 + 61 * (n - 1), 112) = IIf(IsDBNull(ds(0)("公費分単位数1").ToString), "", Right(ds(0)("公費分単位数1").ToString, 1))
                    .Cells(44 + 61 * (n - 1), 96) = IIf(Len(ds(0)("公費分単位数2").ToString) = 5, Left(ds(0)("公費分単位数2").ToString, 1), "")
                    .Cells(44 + 61 * (n - 1), 100) = IIf(Len(ds(0)("公費分単位数2").ToString) = 5, Mid(ds(0)("公費分単位数2").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数2").ToString) = 4, Left(ds(0)("公費分単位数2").ToString, 1), ""))
                    .Cells(44 + 61 * (n - 1), 104) = IIf(Len(ds(0)("公費分単位数2").ToString) = 5, Mid(ds(0)("公費分単位数2").ToString, 3, 1), IIf(Len(ds(0)("公費分単位数2").ToString) = 4, Mid(ds(0)("公費分単位数2").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数2").ToString) = 3, Left(ds(0)("公費分単位数2").ToString, 1), "")))
                    .Cells(44 + 61 * (n - 1), 108) = IIf(Len(ds(0)("公費分単位数2").ToString) = 5, Mid(ds(0)("公費分単位数2").ToString, 4, 1), IIf(Len(ds(0)("公費分単位数2").ToString) = 4, Mid(ds(0)("公費分単位数2").ToString, 3, 1), IIf(Len(ds(0)("公費分単位数2").ToString) = 3, Mid(ds(0)("公費分単位数2").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数2").ToString) = 2, Left(ds(0)("公費分単位数2").ToString, 1), ""))))
                    .Cells(44 + 61 * (n - 1), 112) = IIf(IsDBNull(ds(0)("公費分単位数2").ToString), "", Right(ds(0)("公費分単位数2").ToString, 1))
                    ' As with the insurance units, clearing must follow the digit writes to remove
                    ' the 0 left in column 112.
                    If ds(0)("公費分単位数1").ToString = 0 Then
                        .Cells(43 + 61 * (n - 1), 96) = ""
                        .Cells(43 + 61 * (n - 1), 100) = ""
                        .Cells(43 + 61 * (n - 1), 104) = ""
                        .Cells(43 + 61 * (n - 1), 108) = ""
                        .Cells(43 + 61 * (n - 1), 112) = ""
                    End If
                    If ds(0)("公費分単位数2").ToString = 0 Then
                        .Cells(44 + 61 * (n - 1), 96) = ""
                        .Cells(44 + 61 * (n - 1), 100) = ""
                        .Cells(44 + 61 * (n - 1), 104) = ""
                        .Cells(44 + 61 * (n - 1), 108) = ""
                        .Cells(44 + 61 * (n - 1), 112) = ""
                    End If
                End If

                ' Remarks 1 and 2 go to column 116 whether or not the public-expense branch ran.
                .Cells(43 + 61 * (n - 1), 116) = IIf(IsDBNull(ds(0)("摘要1").ToString), "", ds(0)("摘要1").ToString)
                .Cells(44 + 61 * (n - 1), 116) = IIf(IsDBNull(ds(0)("摘要2").ToString), "", ds(0)("摘要2").ToString)
            Next

            ' Row 45 of each copy (106 in the second) is the totals line; the insurance total uses
            ' the detail lines' five cells, columns 68 to 84, with the units cell blank for 0.
            For o = 1 To 2 Step 1
                If Not IsDBNull(ds(0)("保険分単位数合計").ToString) = True Then
                    .Cells(45 + 61 * (o - 1), 68) = IIf(Len(ds(0)("保険分単位数合計").ToString) = 5, Left(ds(0)("保険分単位数合計").ToString, 1), "")
                    .Cells(45 + 61 * (o - 1), 72) = IIf(Len(ds(0)("保険分単位数合計").ToString) = 5, Mid(ds(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数合計").ToString) = 4, Left(ds(0)("保険分単位数合計").ToString, 1), ""))
                    .Cells(45 + 61 * (o - 1), 76) = IIf(Len(ds(0)("保険分単位数合計").ToString) = 5, Mid(ds(0)("保険分単位数合計").ToString, 3, 1), IIf(Len(ds(0)("保険分単位数合計").ToString) = 4, Mid(ds(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数合計").ToString) = 3, Left(ds(0)("保険分単位数合計").ToString, 1), "")))
                    .Cells(45 + 61 * (o - 1), 80) = IIf(Len(ds(0)("保険分単位数合計").ToString) = 5, Mid(ds(0)("保険分単位数合計").ToString, 4, 1), IIf(Len(ds(0)("保険分単位数合計").ToString) = 4, Mid(ds(0)("保険分単位数合計").ToString, 3, 1), IIf(Len(ds(0)("保険分単位数合計").ToString) = 3, Mid(ds(0)("保険分単位数合計").ToString, 2, 1), IIf(Len(ds(0)("保険分単位数合計").ToString) = 2, Left(ds(0)("保険分単位数合計").ToString, 1), ""))))
                    .Cells(45 + 61 * (o - 1), 84) = IIf(ds(0)("保険分単位数合計").ToString = 0, "", Right(ds(0)("保険分単位数合計").ToString, 1))
                End If
            Next
            ' The public-expense total does not depend on the payer-number check used for the
            ' detail lines. A non-zero total fills columns 96 to 112, and a zero total clears them
            ' all through the Else branch instead of per-cell tests.
            For p = 1 To 2 Step 1
                If ds(0)("公費分単位数合計").ToString <> 0 Then
                    .Cells(45 + 61 * (p - 1), 96) = IIf(Len(ds(0)("公費分単位数合計").ToString) = 5, Left(ds(0)("公費分単位数合計").ToString, 1), "")
                    .Cells(45 + 61 * (p - 1), 100) = IIf(Len(ds(0)("公費分単位数合計").ToString) = 5, Mid(ds(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数合計").ToString) = 4, Left(ds(0)("公費分単位数合計").ToString, 1), ""))
                    .Cells(45 + 61 * (p - 1), 104) = IIf(Len(ds(0)("公費分単位数合計").ToString) = 5, Mid(ds(0)("公費分単位数合計").ToString, 3, 1), IIf(Len(ds(0)("公費分単位数合計").ToString) = 4, Mid(ds(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数合計").ToString) = 3, Left(ds(0)("公費分単位数合計").ToString, 1), "")))
                    .Cells(45 + 61 * (p - 1), 108) = IIf(Len(ds(0)("公費分単位数合計").ToString) = 5, Mid(ds(0)("公費分単位数合計").ToString, 4, 1), IIf(Len(ds(0)("公費分単位数合計").ToString) = 4, Mid(ds(0)("公費分単位数合計").ToString, 3, 1), IIf(Len(ds(0)("公費分単位数合計").ToString) = 3, Mid(ds(0)("公費分単位数合計").ToString, 2, 1), IIf(Len(ds(0)("公費分単位数合計").ToString) = 2, Left(ds(0)("公費分単位数合計").ToString, 1), ""))))
                    .Cells(45 + 61 * (p - 1), 112) = Right(ds(0)("公費分単位数合計").ToString, 1)
                Else
                    .Cells(45 + 61 * (p - 1), 96) = ""
                    .Cells(45 + 61 * (p - 1), 100) = ""
                    .Cells(45 + 61 * (p - 1), 104) = ""
                    .Cells(45 + 61 * (p - 1), 108) = ""
                    .Cells(45 + 61 * (p - 1), 112) = ""

                End If
            Next


        End With


        objExcel.DisplayAlerts = False   '上書き確認メッセージを出さない
        ' The workbook is saved and closed only when Excel reports version 12 or later. With an
        ' older version nothing is saved, and the workbook is discarded when Excel quits.
        If objExcel.Version >= 12 Then
            ' Environment.SpecialFolder.MyDocuments and Personal name the same folder, so this is
            ' the path the workbook was opened from and SaveAs writes back over that file.
            strFilePath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & _
                          "\" & "サービス提供証明書18複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the workbook opened above, the only one this code opens in the new
            ' instance; xlNoChange keeps its access mode.
            objExcel.ActiveWorkbook.SaveAs(strFilePath, AccessMode:=XlSaveAsAccessMode.xlNoChange)

            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' Close(True) asks to save changes, but SaveAs has already written the file.
            objExcel.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored once the save and close have finished.
        objExcel.DisplayAlerts = True
        Finally
            ' Alerts are turned off again before Quit, so a workbook left open and unsaved is
            ' dropped without a prompt on the hidden instance. That happens when the version test
            ' fails or an exception stops the writing.
            objExcel.DisplayAlerts = False
            objExcel.Quit()
            ' COM references are passed to MRComObject from the worksheet outward to the
            ' application, the reverse of the order they were obtained.
            MRComObject(objSheet)
            MRComObject(objSheets)
            MRComObject(objBook)
            MRComObject(objBooks)
            MRComObject(objExcel)
        End Try

    End Sub
End Module
