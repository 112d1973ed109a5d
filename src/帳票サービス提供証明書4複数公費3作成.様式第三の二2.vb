' Builds a service provision certificate workbook for one client and month. It opens an .xlsx in
' the user's Documents folder, whose name comes from the client name and month shown on the
' follow-up form. It then reads the matching record from a Jet database and writes it into the
' first worksheet. That sheet holds three copies of the form 62 rows apart, so each field is
' written in a loop that adds 62 rows per copy, and choices are marked with unfilled ovals whose
' top moves 821.25 points per copy. Input comes from two forms: the follow-up form gives the name,
' month and number, and the user registration form gates the public rates. The query must finish
' before any cell is written, and the Finally block quits the hidden Excel instance whether or not
' saving happened.
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書4複数公費3作成


    '*****************************************************************************************

    '   機能：サービス提供証明書の作成（xlsx                            Date：2013/10/01
    '
    '*****************************************************************************************
    Public Sub 様式第三の二2()
        ' Fills three stacked copies of the service provision certificate from one billing record
        ' and saves the result to Documents.
        Dim objCon As System.Data.OleDb.OleDbConnection
        ' objDa carries the parameterised SELECT and fills objDs, a plain DataTable; every field
        ' below is read from its first row after the connection has already been closed.
        Dim objDa As System.Data.OleDb.OleDbDataAdapter
        Dim objDs As System.Data.DataTable
        '
        Dim xlApp As Excel.Application
        ' These interop references are taken in order: the instance's workbook collection, then
        ' the opened workbook, then its worksheet collection, then the first worksheet.
        Dim xlBooks As Excel.Workbooks
        Dim xlSheets As Excel.Sheets
        Dim xlBook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        ' Both paths point into the user's Documents folder: Front_File is opened as the template
        ' and New_File is the name passed to SaveAs.
        Dim Front_File As String
        Dim New_File As String
        ' Each field section below loops with its own counter, from k through AH. The counter only
        ' selects which copy of the form is being written and is not read after its loop ends.
        Dim k As Integer
        Dim L As Integer
        Dim m As Integer
        Dim N As Integer
        ' ctlXs is the worksheet's shape collection and ctlX holds the oval just added, so each
        ' AddShape call is followed by the lines that style that oval.
        Dim ctlX As Excel.Shape
        Dim ctlXs As Excel.Shapes
        Dim O As Integer
        Dim P As Integer
        Dim Q As Integer
        Dim R As Integer
        Dim S As Integer
        Dim T As Integer
        Dim U As Integer
        Dim V As Integer
        Dim W As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim Z As Integer
        Dim AA As Integer
        Dim AB As Integer
        Dim AC As Integer
        Dim AD As Integer
        Dim AE As Integer
        Dim AF As Integer
        Dim AH As Integer

        ' Excel is started before Try, so the Finally block runs only once xlApp is set and can
        ' always call Quit on it; if Excel fails to start, the error reaches the caller with
        ' nothing to clean up.
        xlApp = New Excel.Application
        Try
        xlBooks = xlApp.Workbooks
        ' The template name is built from the client name and month shown on the follow-up form,
        ' so both must be valid in a file name. The save path below uses the same pattern.
        Front_File = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書4複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly = False, so the template opens writable in this hidden
        ' Excel instance.
        xlBook = xlBooks.Open(Front_File, , False)
        xlSheets = xlBook.Worksheets
        ' All values go to the first worksheet, which holds the three copies stacked vertically.
        xlSheet = xlSheets(1)
        ' The instance stays hidden for the whole run, so the user does not see the workbook while
        ' cells and shapes are being added.
        xlApp.Visible = False
        xlApp.Visible = False

        '**************************************************
        'データ読込
        '**************************************************
        objCon = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The database path is fixed in the connection string, and the connection stays open only
        ' for the single query below.
        objCon.Open()
        ' OLE DB binds the ? markers by position, not by name, so the two AddWithValue calls must
        ' stay in the same order as the markers in the SQL.
        objDa = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", objCon)
        ' The month goes in exactly as the combo box text, with no conversion to a date or number.
        objDa.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads only the leading numeric part of the text, and text with no digits gives 0.
        objDa.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        objDs = New DataTable
        ' Fill adds every matching row, but only the first is read later. With no match, the first
        ' row access throws, and the Finally block quits Excel without the template being saved.
        objDa.Fill(objDs)
        ' Closing straight after Fill is enough because the DataTable holds the rows itself;
        ' nothing later goes back to the database.
        objCon.Close()
        '******************************************************************************************************************************
        With xlSheet
            ' Every oval in this method is added to this one collection, so each mark lands on the
            ' first worksheet, placed in points from its top-left corner.
            ctlXs = xlSheet.Shapes
            '（様式第三）要介護状態区分（・）
            For k = 1 To 2
                ' Every field below is read from the first returned row only, so at least one row
                ' must match the month and number.
                If objDs(0)("要介護状態区分").ToString = "要支援1" Then
                    ' Row 14 + 62 * (k - 1) gives the same row in each copy: 14 in the first and
                    ' 76 in the second. Every section below uses the same 62-row step.
                    .Cells(14 + (62) * (k - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    ' Each copy of the form is 1095 * 0.75 = 821.25 points tall, so k = 2 puts the
                    ' oval at 202.25 + 821.25 = 1023.5. Only the first two copies get a care-level
                    ' oval.
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, (202.25) + (1095) * 0.75 * (k - 1), 12, 12)
                    ' The oval has no fill, so the printed digit underneath stays visible.
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ' Every oval in this method gets the same outline, scheme color 0 and a
                    ' 0.75-point line, on a 12 by 12 point shape.
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                End If
                ' Only the oval's left edge differs from the case above: 156 marks the second
                ' option against 135.75 for the first. Both support levels write the same text to
                ' the cell.
                If objDs(0)("要介護状態区分").ToString = "要支援2" Then
                    .Cells(14 + (62) * (k - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62) * (k - 1), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, (202.25) + (1095) * 0.75 * (k - 1), 12, 12)
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                End If
                ' Care levels put their ovals at the same left edges as support levels: 135.75 and
                ' 156 for levels 1 and 2, then 177.75, 198.75 and 219.75 for levels 3 to 5,
                ' roughly 21 points apart.
                If objDs(0)("要介護状態区分").ToString = "要介護1" Then
                    .Cells(14 + (62) * (k - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, (202.25) + (1095) * 0.75 * (k - 1), 12, 12)
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                End If
                If objDs(0)("要介護状態区分").ToString = "要介護2" Then
                    .Cells(14 + (62) * (k - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62) * (k - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    .Cells(14 + (62) * (k - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, (202.25) + (1095) * 0.75 * (k - 1), 12, 12)
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                End If
                If objDs(0)("要介護状態区分").ToString = "要介護3" Then
                    .Cells(14 + (62) * (k - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, (202.25) + (1095) * 0.75 * (k - 1), 12, 12)
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                End If
                If objDs(0)("要介護状態区分").ToString = "要介護4" Then
                    .Cells(14 + (62) * (k - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, (202.25) + (1095) * 0.75 * (k - 1), 12, 12)
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                End If
                ' These checks are separate Ifs rather than ElseIf, but the seven values differ,
                ' so at most one matches per pass. A value that matches none, including an empty
                ' one, leaves the cell as the template has it and draws no oval.
                If objDs(0)("要介護状態区分").ToString = "要介護5" Then
                    .Cells(14 + (62) * (k - 1), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219.75, (202.25) + (1095) * 0.75 * (k - 1), 12, 12)
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                End If
            Next k

            '（様式第三の二）認定の有効期間（上段開始）
            For L = 1 To 3
                ' The date string is cut into single characters at positions 2-3, 5-6, 8 and the
                ' last one, one per box. For a nine-character value like "a12b34c56", the boxes
                ' get 1, 2, 3, 4, 5, 6.
                .Cells(15 + (62) * (L - 1), 28) = IIf(IsDBNull(objDs(0)("認定有効期間開始").ToString), "", Mid(objDs(0)("認定有効期間開始").ToString, 2, 1))
                ' A null date reaches Mid and Right as an empty string through ToString, so every
                ' box for a missing date is set to an empty string.
                .Cells(15 + (62) * (L - 1), 32) = IIf(IsDBNull(objDs(0)("認定有効期間開始").ToString), "", Mid(objDs(0)("認定有効期間開始").ToString, 3, 1))
                .Cells(15 + (62) * (L - 1), 40) = IIf(IsDBNull(objDs(0)("認定有効期間開始").ToString), "", Mid(objDs(0)("認定有効期間開始").ToString, 5, 1))
                .Cells(15 + (62) * (L - 1), 44) = IIf(IsDBNull(objDs(0)("認定有効期間開始").ToString), "", Mid(objDs(0)("認定有効期間開始").ToString, 6, 1))
                .Cells(15 + (62) * (L - 1), 52) = IIf(IsDBNull(objDs(0)("認定有効期間開始").ToString), "", Mid(objDs(0)("認定有効期間開始").ToString, 8, 1))
                .Cells(15 + (62) * (L - 1), 56) = IIf(IsDBNull(objDs(0)("認定有効期間開始").ToString), "", Right(objDs(0)("認定有効期間開始").ToString, 1))
            Next L

            '（様式第三の二）認定の有効期間（下段開始）
            For M = 1 To 3
                ' The end date uses the same six columns as the start date one row lower, so the
                ' two dates line up box for box in each copy.
                .Cells(16 + (62) * (M - 1), 28) = IIf(IsDBNull(objDs(0)("認定有効期間終了").ToString), "", Mid(objDs(0)("認定有効期間終了").ToString, 2, 1))
                .Cells(16 + (62) * (M - 1), 32) = IIf(IsDBNull(objDs(0)("認定有効期間終了").ToString), "", Mid(objDs(0)("認定有効期間終了").ToString, 3, 1))
                .Cells(16 + (62) * (M - 1), 40) = IIf(IsDBNull(objDs(0)("認定有効期間終了").ToString), "", Mid(objDs(0)("認定有効期間終了").ToString, 5, 1))
                .Cells(16 + (62) * (M - 1), 44) = IIf(IsDBNull(objDs(0)("認定有効期間終了").ToString), "", Mid(objDs(0)("認定有効期間終了").ToString, 6, 1))
                .Cells(16 + (62) * (M - 1), 52) = IIf(IsDBNull(objDs(0)("認定有効期間終了").ToString), "", Mid(objDs(0)("認定有効期間終了").ToString, 8, 1))
                .Cells(16 + (62) * (M - 1), 56) = IIf(IsDBNull(objDs(0)("認定有効期間終了").ToString), "", Right(objDs(0)("認定有効期間終了").ToString, 1))
            Next M

            '（様式第三）事業者事業所番号（上段）
            For N = 1 To 3
                ' Ten characters go one per box, five columns apart. For a shorter value, the
                ' boxes past its end stay blank, but the last box still repeats the final
                ' character. For "12345", boxes 1 to 5 get 1 to 5, boxes 6 to 9 stay blank, and
                ' box 10 gets 5.
                .Cells(7 + (62) * (N - 1), 95) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Left(objDs(0)("請求事業者事業所番号").ToString, 1))
                .Cells(7 + (62) * (N - 1), 100) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(7 + (62) * (N - 1), 105) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(7 + (62) * (N - 1), 110) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(7 + (62) * (N - 1), 115) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(7 + (62) * (N - 1), 120) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(7 + (62) * (N - 1), 125) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(7 + (62) * (N - 1), 130) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(7 + (62) * (N - 1), 135) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(7 + (62) * (N - 1), 140) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Right(objDs(0)("請求事業者事業所番号").ToString, 1))
            Next N

            '（様式第三）事業者事業所名称（下段）
            For O = 1 To 3
                ' The office name goes whole into a single cell; it is neither split nor shortened
                ' here.
                .Cells(9 + (62) * (O - 1), 95) = IIf(IsDBNull(objDs(0)("請求事業者事業所名称").ToString), "", objDs(0)("請求事業者事業所名称").ToString)
            Next O

            '（様式第三）事業者郵便番号（上段）
            For P = 1 To 3
                ' Column 111 is skipped between the third and fourth digits. Of the stored
                ' "123-4567", characters 1–3 and 5–8 fill the boxes; the hyphen takes no box.
                .Cells(11 + (62) * (P - 1), 99) = IIf(IsDBNull(objDs(0)("請求事業者郵便番号").ToString), "", Left(objDs(0)("請求事業者郵便番号").ToString, 1))
                ' Character positions are fixed, so the hyphen is expected at position 4; the code
                ' does not search for it.
                .Cells(11 + (62) * (P - 1), 103) = IIf(IsDBNull(objDs(0)("請求事業者郵便番号").ToString), "", Mid(objDs(0)("請求事業者郵便番号").ToString, 2, 1))
                .Cells(11 + (62) * (P - 1), 107) = IIf(IsDBNull(objDs(0)("請求事業者郵便番号").ToString), "", Mid(objDs(0)("請求事業者郵便番号").ToString, 3, 1))
                .Cells(11 + (62) * (P - 1), 115) = IIf(IsDBNull(objDs(0)("請求事業者郵便番号").ToString), "", Mid(objDs(0)("請求事業者郵便番号").ToString, 5, 1))
                .Cells(11 + (62) * (P - 1), 119) = IIf(IsDBNull(objDs(0)("請求事業者郵便番号").ToString), "", Mid(objDs(0)("請求事業者郵便番号").ToString, 6, 1))
                .Cells(11 + (62) * (P - 1), 123) = IIf(IsDBNull(objDs(0)("請求事業者郵便番号").ToString), "", Mid(objDs(0)("請求事業者郵便番号").ToString, 7, 1))
                .Cells(11 + (62) * (P - 1), 127) = IIf(IsDBNull(objDs(0)("請求事業者郵便番号").ToString), "", Right(objDs(0)("請求事業者郵便番号").ToString, 1))
            Next P

            '（様式第三）事業者所在地（下段）
            For Q = 1 To 3
                ' The address, like the name above it, is written whole into one cell.
                .Cells(12 + (62) * (Q - 1), 95) = IIf(IsDBNull(objDs(0)("請求事業者所在地").ToString), "", objDs(0)("請求事業者所在地").ToString)
            Next Q

            '（様式第三）事業者連絡先
            For R = 1 To 3
                ' The contact value is written as one string to column 108 of each copy's row 15,
                ' the same row that holds the start date boxes on the left.
                .Cells(15 + (62) * (R - 1), 108) = IIf(IsDBNull(objDs(0)("請求事業者連絡先").ToString), "", objDs(0)("請求事業者連絡先").ToString)
            Next R

            ' Unlike the care-level ovals, this mark is drawn on all three copies, with tops at
            ' 258.5, 1079.75 and 1901 points.
            For S = 1 To 3
                ' Either of the two support-provider values circles the left option at 58.5
                ' points. Any other value, including an empty one, circles the option at 150.75.
                If objDs(0)("居宅サービス計画").ToString = "居宅介護支援事業者作成" Or objDs(0)("居宅サービス計画").ToString = "介護予防支援事業者作成" Then
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 58.5, (258.5) + (1095) * 0.75 * (S - 1), 12, 12)
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                Else
                    ctlX = ctlXs.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 150.75, (258.5) + (1095) * 0.75 * (S - 1), 12, 12)
                    ctlX.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    ctlX.Line.ForeColor.SchemeColor = 0
                    ctlX.Line.Weight = 0.75
                End If
            Next S

            '（様式第三の二）事業者事業所番号
            For T = 1 To 3
                ' The same office number fills a second row of ten boxes, here four columns apart
                ' from 21 to 57, and short values are handled as in the upper row.
                .Cells(19 + (62) * (T - 1), 21) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Left(objDs(0)("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (62) * (T - 1), 25) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (62) * (T - 1), 29) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (62) * (T - 1), 33) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (62) * (T - 1), 37) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (62) * (T - 1), 41) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (62) * (T - 1), 45) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (62) * (T - 1), 49) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (62) * (T - 1), 53) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Mid(objDs(0)("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (62) * (T - 1), 57) = IIf(IsDBNull(objDs(0)("請求事業者事業所番号").ToString), "", Right(objDs(0)("請求事業者事業所番号").ToString, 1))
            Next T

            '（様式第三の二）事業者事業所名称
            For U = 1 To 3
                ' This cell takes the plan office name column, not the billing office name written
                ' near the top of each copy.
                .Cells(20 + (62) * (U - 1), 21) = IIf(IsDBNull(objDs(0)("居宅サービス計画事業所名称").ToString), "", objDs(0)("居宅サービス計画事業所名称").ToString)
            Next U

            '（様式第三の二）施設等における区分　入所年月日
            For V = 1 To 3
                ' A null admission date becomes an empty string through ToString, so this test
                ' passes and each box is set to an empty string, clearing whatever the template
                ' holds there.
                If IsDBNull(objDs(0)("入所年月日").ToString) = False Then
                    ' The date is cut at the same positions as the validity dates (2, 3, 5, 6, 8
                    ' and the last) and placed in pairs at columns 109/113, 121/125 and 133/137,
                    ' so columns 117 and 129 are not touched.
                    .Cells(18 + (62) * (V - 1), 109) = Mid(objDs(0)("入所年月日").ToString, 2, 1)
                    .Cells(18 + (62) * (V - 1), 113) = Mid(objDs(0)("入所年月日").ToString, 3, 1)
                    .Cells(18 + (62) * (V - 1), 121) = Mid(objDs(0)("入所年月日").ToString, 5, 1)
                    .Cells(18 + (62) * (V - 1), 125) = Mid(objDs(0)("入所年月日").ToString, 6, 1)
                    .Cells(18 + (62) * (V - 1), 133) = Mid(objDs(0)("入所年月日").ToString, 8, 1)
                    .Cells(18 + (62) * (V - 1), 137) = Right(objDs(0)("入所年月日").ToString, 1)
                End If
            Next V

            '（様式第三の二）施設等における区分　退所年月日
            For W = 1 To 3
                If IsDBNull(objDs(0)("退所年月日").ToString) = False Then
                    ' The discharge date uses the admission date's columns one row lower, on row
                    ' 19 of each copy.
                    .Cells(19 + (62) * (W - 1), 109) = Mid(objDs(0)("退所年月日").ToString, 2, 1)
                    .Cells(19 + (62) * (W - 1), 113) = Mid(objDs(0)("退所年月日").ToString, 3, 1)
                    .Cells(19 + (62) * (W - 1), 121) = Mid(objDs(0)("退所年月日").ToString, 5, 1)
                    .Cells(19 + (62) * (W - 1), 125) = Mid(objDs(0)("退所年月日").ToString, 6, 1)
                    .Cells(19 + (62) * (W - 1), 133) = Mid(objDs(0)("退所年月日").ToString, 8, 1)
                    .Cells(19 + (62) * (W - 1), 137) = Right(objDs(0)("退所年月日").ToString, 1)
                End If
            Next W

            '（様式第三の二）短期入所実日数
            For X = 1 To 3
                ' The tens box is written only for a two-character count. For "7", the boxes get
                ' blank and 7; for "15", they get 1 and 5.
                .Cells(20 + (62) * (X - 1), 137) = IIf(Len(objDs(0)("短期入所実日数").ToString) = 2, Left(objDs(0)("短期入所実日数").ToString, 1), "")
                ' An empty count leaves both boxes blank.
                .Cells(20 + (62) * (X - 1), 141) = Right(objDs(0)("短期入所実日数").ToString, 1)
            Next X

            '（様式第三の二）計画単位数
            For Y = 1 To 3
                If IsDBNull(objDs(0)("計画単位数").ToString) = False Then
                    ' The amount is right-aligned across six boxes five columns apart (25 to 50).
                    ' For "1234", columns 25 and 30 stay blank and columns 35 to 50 get 1, 2, 3,
                    ' 4. A value longer than six characters fills only the last box.
                    .Cells(35 + (62) * (Y - 1), 25) = IIf(Len(objDs(0)("計画単位数").ToString) = 6, Left(objDs(0)("計画単位数").ToString, 1), "")
                    ' IIf always evaluates every argument, whatever the condition. This is safe
                    ' here only because Mid and Left return an empty string rather than failing
                    ' when the position is past the end.
                    .Cells(35 + (62) * (Y - 1), 30) = IIf(Len(objDs(0)("計画単位数").ToString) = 6, Mid(objDs(0)("計画単位数").ToString, 2, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 5, Left(objDs(0)("計画単位数").ToString, 1), ""))
                    .Cells(35 + (62) * (Y - 1), 35) = IIf(Len(objDs(0)("計画単位数").ToString) = 6, Mid(objDs(0)("計画単位数").ToString, 3, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 5, Mid(objDs(0)("計画単位数").ToString, 2, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 4, Left(objDs(0)("計画単位数").ToString, 1), "")))
                    .Cells(35 + (62) * (Y - 1), 40) = IIf(Len(objDs(0)("計画単位数").ToString) = 6, Mid(objDs(0)("計画単位数").ToString, 4, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 5, Mid(objDs(0)("計画単位数").ToString, 3, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 4, Mid(objDs(0)("計画単位数").ToString, 2, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 3, Left(objDs(0)("計画単位数").ToString, 1), ""))))
                    .Cells(35 + (62) * (Y - 1), 45) = IIf(Len(objDs(0)("計画単位数").ToString) = 6, Mid(objDs(0)("計画単位数").ToString, 5, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 5, Mid(objDs(0)("計画単位数").ToString, 4, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 4, Mid(objDs(0)("計画単位数").ToString, 3, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 3, Mid(objDs(0)("計画単位数").ToString, 2, 1), IIf(Len(objDs(0)("計画単位数").ToString) = 2, Left(objDs(0)("計画単位数").ToString, 1), "")))))
                    ' The last box always takes the final character, whatever the length.
                    .Cells(35 + (62) * (Y - 1), 50) = Right(objDs(0)("計画単位数").ToString, 1)
                End If
            Next Y

            '（様式第三の二）限度額管理対象単位数
            For Z = 1 To 3
                ' The same right-aligned six-box split as the plan units is used here, one row
                ' down (row 36 in the first copy).
                If IsDBNull(objDs(0)("限度額管理対象単位数").ToString) = False Then
                    ' With a five-character value such as 12345, column 25 stays blank and columns
                    ' 30 to 50 get 1 to 5; a six-character value fills all six boxes in order.
                    .Cells(36 + (62) * (Z - 1), 25) = IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 6, Left(objDs(0)("限度額管理対象単位数").ToString, 1), "")
                    .Cells(36 + (62) * (Z - 1), 30) = IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 6, Mid(objDs(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 5, Left(objDs(0)("限度額管理対象単位数").ToString, 1), ""))
                    .Cells(36 + (62) * (Z - 1), 35) = IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 6, Mid(objDs(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 5, Mid(objDs(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 4, Left(objDs(0)("限度額管理対象単位数").ToString, 1), "")))
                    .Cells(36 + (62) * (Z - 1), 40) = IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 6, Mid(objDs(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 5, Mid(objDs(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 4, Mid(objDs(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 3, Left(objDs(0)("限度額管理対象単位数").ToString, 1), ""))))
                    .Cells(36 + (62) * (Z - 1), 45) = IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 6, Mid(objDs(0)("限度額管理対象単位数").ToString, 5, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 5, Mid(objDs(0)("限度額管理対象単位数").ToString, 4, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 4, Mid(objDs(0)("限度額管理対象単位数").ToString, 3, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 3, Mid(objDs(0)("限度額管理対象単位数").ToString, 2, 1), IIf(Len(objDs(0)("限度額管理対象単位数").ToString) = 2, Left(objDs(0)("限度額管理対象単位数").ToString, 1), "")))))
                    .Cells(36 + (62) * (Z - 1), 50) = Right(objDs(0)("限度額管理対象単位数").ToString, 1)
                End If
            Next Z

            '（様式第三の二）限度額管理対象外単位数
            For AA = 1 To 3
                ' A minus sign counts as a character, so -120 puts the sign in column 35 and 1, 2,
                ' 0 in columns 40 to 50.
                If IsDBNull(objDs(0)("限度額管理対象外単位数").ToString) = False Then
                    .Cells(37 + (62) * (AA - 1), 25) = IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 6, Left(objDs(0)("限度額管理対象外単位数").ToString, 1), "")
                    .Cells(37 + (62) * (AA - 1), 30) = IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 6, Mid(objDs(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 5, Left(objDs(0)("限度額管理対象外単位数").ToString, 1), ""))
                    .Cells(37 + (62) * (AA - 1), 35) = IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 6, Mid(objDs(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 5, Mid(objDs(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 4, Left(objDs(0)("限度額管理対象外単位数").ToString, 1), "")))
                    .Cells(37 + (62) * (AA - 1), 40) = IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 6, Mid(objDs(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 5, Mid(objDs(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 4, Mid(objDs(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 3, Left(objDs(0)("限度額管理対象外単位数").ToString, 1), ""))))
                    .Cells(37 + (62) * (AA - 1), 45) = IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 6, Mid(objDs(0)("限度額管理対象外単位数").ToString, 5, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 5, Mid(objDs(0)("限度額管理対象外単位数").ToString, 4, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 4, Mid(objDs(0)("限度額管理対象外単位数").ToString, 3, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 3, Mid(objDs(0)("限度額管理対象外単位数").ToString, 2, 1), IIf(Len(objDs(0)("限度額管理対象外単位数").ToString) = 2, Left(objDs(0)("限度額管理対象外単位数").ToString, 1), "")))))
                    .Cells(37 + (62) * (AA - 1), 50) = Right(objDs(0)("限度額管理対象外単位数").ToString, 1)
                End If
            Next AA

            '（様式第三の二）給付単位数保険分
            For AB = 1 To 3
                ' The insurance share fills row 38 at columns 25 to 50; the public share for the
                ' same copy fills the right half of that row.
                If IsDBNull(objDs(0)("給付単位数保険分").ToString) = False Then
                    .Cells(38 + (62) * (AB - 1), 25) = IIf(Len(objDs(0)("給付単位数保険分").ToString) = 6, Left(objDs(0)("給付単位数保険分").ToString, 1), "")
                    .Cells(38 + (62) * (AB - 1), 30) = IIf(Len(objDs(0)("給付単位数保険分").ToString) = 6, Mid(objDs(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 5, Left(objDs(0)("給付単位数保険分").ToString, 1), ""))
                    .Cells(38 + (62) * (AB - 1), 35) = IIf(Len(objDs(0)("給付単位数保険分").ToString) = 6, Mid(objDs(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 5, Mid(objDs(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 4, Left(objDs(0)("給付単位数保険分").ToString, 1), "")))
                    .Cells(38 + (62) * (AB - 1), 40) = IIf(Len(objDs(0)("給付単位数保険分").ToString) = 6, Mid(objDs(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 5, Mid(objDs(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 4, Mid(objDs(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 3, Left(objDs(0)("給付単位数保険分").ToString, 1), ""))))
                    .Cells(38 + (62) * (AB - 1), 45) = IIf(Len(objDs(0)("給付単位数保険分").ToString) = 6, Mid(objDs(0)("給付単位数保険分").ToString, 5, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 5, Mid(objDs(0)("給付単位数保険分").ToString, 4, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 4, Mid(objDs(0)("給付単位数保険分").ToString, 3, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 3, Mid(objDs(0)("給付単位数保険分").ToString, 2, 1), IIf(Len(objDs(0)("給付単位数保険分").ToString) = 2, Left(objDs(0)("給付単位数保険分").ToString, 1), "")))))
                    .Cells(38 + (62) * (AB - 1), 50) = Right(objDs(0)("給付単位数保険分").ToString, 1)
                End If
            Next AB

            '（様式第三の二）給付単位数公費分
            For AC = 1 To 3
                If IsDBNull(objDs(0)("給付単位数公費分").ToString) = False Then
                    ' Same six-box layout as the insurance share on the same row, shifted to
                    ' columns 55 to 80.
                    .Cells(38 + (62) * (AC - 1), 55) = IIf(Len(objDs(0)("給付単位数公費分").ToString) = 6, Left(objDs(0)("給付単位数公費分").ToString, 1), "")
                    .Cells(38 + (62) * (AC - 1), 60) = IIf(Len(objDs(0)("給付単位数公費分").ToString) = 6, Mid(objDs(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 5, Left(objDs(0)("給付単位数公費分").ToString, 1), ""))
                    .Cells(38 + (62) * (AC - 1), 65) = IIf(Len(objDs(0)("給付単位数公費分").ToString) = 6, Mid(objDs(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 5, Mid(objDs(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 4, Left(objDs(0)("給付単位数公費分").ToString, 1), "")))
                    .Cells(38 + (62) * (AC - 1), 70) = IIf(Len(objDs(0)("給付単位数公費分").ToString) = 6, Mid(objDs(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 5, Mid(objDs(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 4, Mid(objDs(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 3, Left(objDs(0)("給付単位数公費分").ToString, 1), ""))))
                    .Cells(38 + (62) * (AC - 1), 75) = IIf(Len(objDs(0)("給付単位数公費分").ToString) = 6, Mid(objDs(0)("給付単位数公費分").ToString, 5, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 5, Mid(objDs(0)("給付単位数公費分").ToString, 4, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 4, Mid(objDs(0)("給付単位数公費分").ToString, 3, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 3, Mid(objDs(0)("給付単位数公費分").ToString, 2, 1), IIf(Len(objDs(0)("給付単位数公費分").ToString) = 2, Left(objDs(0)("給付単位数公費分").ToString, 1), "")))))
                    .Cells(38 + (62) * (AC - 1), 80) = Right(objDs(0)("給付単位数公費分").ToString, 1)
                End If
            Next AC

            '（様式第三の二）単位数単価
            For AD = 1 To 3
                ' The price is expected with its decimal point at position 3, which is skipped.
                ' For "11.4", the boxes get 1, 1, 4, 0. For "10.72" they get 1, 0, 7, 2. For "10"
                ' they get 1, 0, 0, 0.
                .Cells(39 + (62) * (AD - 1), 25) = Left(objDs(0)("単位数単価").ToString, 1)
                .Cells(39 + (62) * (AD - 1), 30) = Mid(objDs(0)("単位数単価").ToString, 2, 1)
                ' For a two-character price such as 10, Mid at position 4 is empty, so the number
                ' 0 is written instead; the fourth box then gets the final 0 from Right.
                .Cells(39 + (62) * (AD - 1), 35) = IIf(Len(objDs(0)("単位数単価").ToString) = 2, 0, Mid(objDs(0)("単位数単価").ToString, 4, 1))
                ' For a four-character price such as 11.4, Right would repeat the 4 already in the
                ' third box, so 0 is written instead.
                .Cells(39 + (62) * (AD - 1), 40) = IIf(Len(objDs(0)("単位数単価").ToString) = 4, 0, Right(objDs(0)("単位数単価").ToString, 1))
            Next AD

            '（様式第三の二）保険給付率
            For AE = 1 To 3
                ' This rate is stored as a percentage and split as it is. 90 gives
                ' blank, 9, 0. 100 gives 1, 0, 0. The layout assumes a result
                ' of two or three digits.
                .Cells(40 + (62) * (AE - 1), 25) = IIf(objDs(0)("保険給付率").ToString = 100, 1, "")
                ' Each comparison converts the text to a number, so the rate column must hold a
                ' numeric value. An empty or non-numeric value throws here, and the Finally block
                ' then quits Excel without saving.
                .Cells(40 + (62) * (AE - 1), 30) = IIf(objDs(0)("保険給付率").ToString < 100, Left(objDs(0)("保険給付率").ToString, 1), 0)
                .Cells(40 + (62) * (AE - 1), 35) = Right(objDs(0)("保険給付率").ToString, 1)
            Next AE

            '（様式第三の二）公費給付率
            For AF = 1 To 3
                ' Copy 1 shows the rate for public expense 1 and copy 2 the rate for public
                ' expense 2. Copy 3 gets no public rate.
                If AF = 1 Then
                    ' The check reads the recipient number from the user registration form rather
                    ' than from the record, so the rate is written only while that form's text box
                    ' is filled.
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' The test here gets the field itself rather than its text, so a null rate
                        ' skips the three boxes and leaves them as the template has them.
                        If IsDBNull(objDs(0)("公費1給付率")) = False Then
                            ' Like the insurance rate, this rate is compared with 100 without
                            ' scaling, so it is expected as a whole percentage. For example, 90
                            ' gives blank, 9, 0.
                            .Cells(40 + (62) * (AF - 1), 55) = IIf(objDs(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(40 + (62) * (AF - 1), 60) = IIf(objDs(0)("公費1給付率").ToString < 100, Left(objDs(0)("公費1給付率").ToString, 1), 0)
                            .Cells(40 + (62) * (AF - 1), 65) = Right(objDs(0)("公費1給付率").ToString, 1)
                        End If
                        If IsDBNull(objDs(0)("公費1給付率")) = False Then
                            .Cells(40 + (62) * (AF - 1), 55) = IIf(objDs(0)("公費1給付率").ToString = 100, 1, "")
                            .Cells(40 + (62) * (AF - 1), 60) = IIf(objDs(0)("公費1給付率").ToString < 100, Left(objDs(0)("公費1給付率").ToString, 1), 0)
                            .Cells(40 + (62) * (AF - 1), 65) = Right(objDs(0)("公費1給付率").ToString, 1)
                        End If
                    End If
                End If
                ' On the second pass the row is 40 + 62 = 102, the rate row of the second copy,
                ' and the rate comes from the public expense 2 column.
                If AF = 2 Then
                    ' As with the first rate, the gate is the user registration form's text box,
                    ' so what is written depends on that form's state when this runs.
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If IsDBNull(objDs(0)("公費2給付率")) = False Then
                            .Cells(40 + (62) * (AF - 1), 55) = IIf(objDs(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(40 + (62) * (AF - 1), 60) = IIf(objDs(0)("公費2給付率").ToString < 100, Left(objDs(0)("公費2給付率").ToString, 1), 0)
                            .Cells(40 + (62) * (AF - 1), 65) = Right(objDs(0)("公費2給付率").ToString, 1)
                        End If
                        If IsDBNull(objDs(0)("公費2給付率")) = False Then
                            .Cells(40 + (62) * (AF - 1), 55) = IIf(objDs(0)("公費2給付率").ToString = 100, 1, "")
                            .Cells(40 + (62) * (AF - 1), 60) = IIf(objDs(0)("公費2給付率").ToString < 100, Left(objDs(0)("公費2給付率").ToString, 1), 0)
                            .Cells(40 + (62) * (AF - 1), 65) = Right(objDs(0)("公費2給付率").ToString, 1)
                        End If
                    End If
                End If
            Next AF

            '（様式第三の二）請求額　保険分
            For AH = 1 To 3
                ' The billed insurance amount uses the same right-aligned six-box split as the
                ' unit counts, on row 41 of each copy.
                If IsDBNull(objDs(0)("保険請求額保険分").ToString) = False Then
                    .Cells(41 + (62) * (AH - 1), 25) = IIf(Len(objDs(0)("保険請求額保険分").ToString) = 6, Left(objDs(0)("保険請求額保険分").ToString, 1), "")
                    .Cells(41 + (62) * (AH - 1), 30) = IIf(Len(objDs(0)("保険請求額保険分").ToString) = 6, Mid(objDs(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 5, Left(objDs(0)("保険請求額保険分").ToString, 1), ""))
                    .Cells(41 + (62) * (AH - 1), 35) = IIf(Len(objDs(0)("保険請求額保険分").ToString) = 6, Mid(objDs(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 5, Mid(objDs(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 4, Left(objDs(0)("保険請求額保険分").ToString, 1), "")))
                    .Cells(41 + (62) * (AH - 1), 40) = IIf(Len(objDs(0)("保険請求額保険分").ToString) = 6, Mid(objDs(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 5, Mid(objDs(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 4, Mid(objDs(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 3, Left(objDs(0)("保険請求額保険分").ToString, 1), ""))))
                    .Cells(41 + (62) * (AH - 1), 45) = IIf(Len(objDs(0)("保険請求額保険分").ToString) = 6, Mid(objDs(0)("保険請求額保険分").ToString, 5, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 5, Mid(objDs(0)("保険請求額保険分").ToString, 4, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 4, Mid(objDs(0)("保険請求額保険分").ToString, 3, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 3, Mid(objDs(0)("保険請求額保険分").ToString, 2, 1), IIf(Len(objDs(0)("保険請求額保険分").ToString) = 2, Left(objDs(0)("保険請求額保険分").ToString, 1), "")))))
                    .Cells(41 + (62) * (AH - 1), 50) = Right(objDs(0)("保険請求額保険分").ToString, 1)
                End If
            Next AH


        End With
        ' With alerts off, SaveAs replaces a file of the same name in Documents without asking.
        xlApp.DisplayAlerts = False
        ' Saving and closing run only for Excel 12 or later, the first version that writes .xlsx.
        If xlApp.Version >= 12 Then
            '******************************************************************************************************************************
            New_File = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書4複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The workbook opened above is the only one in this instance, so it is the active
            ' workbook. SaveAs writes it back to its Documents path.
            xlApp.ActiveWorkbook.SaveAs(New_File)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' Close(True) saves any remaining changes to the new Documents file.
            xlApp.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on for this Excel instance.
        xlApp.DisplayAlerts = True
        Finally
            ' Alerts are turned off again before Quit, so a workbook still open after an error or
            ' a skipped save is dropped without a save prompt.
            xlApp.DisplayAlerts = False
            ' Quit ends the hidden instance started at the beginning. It runs whether the save
            ' ran, the version check skipped it, or an exception is leaving the method.
            xlApp.Quit()
            ' ReleaseComObject drops this method's reference to the Excel application after Quit,
            ' so the runtime no longer holds that instance through xlApp.
            If System.Runtime.InteropServices.Marshal.IsComObject(xlApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        End Try


    End Sub

End Module
