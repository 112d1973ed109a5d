' Builds one client's two-public-fund service certificate in an existing Excel workbook. The data
' comes from a single 様式第四 row in a local Access database. A hidden Excel instance opens the
' workbook named after the client and month, the row is read into a DataTable, and the connection
' is closed before any cell is touched. Each field is then split one character per box and written
' into both copies of the form on the first sheet, and ovals are drawn for the 居宅サービス計画 choice.
' The second copy's public-fund claim is computed from the rates rather than read. The workbook is
' saved back to Documents, and a Finally block shuts Excel down on every path.
Partial Module 帳票サービス提供証明書5複数公費2作成

    ''' <summary>
    ''' Fills both copies of the two-public-fund certificate on sheet 1 from one 様式第四 record for the
    ''' chosen month and 整理番号, then saves the result under Documents. It reads its inputs straight
    ''' from text boxes on 提供サービス_実績フォロー and 利用者登録, so those forms must already show the client
    ''' being printed.
    ''' </summary>
    Public Sub 様式第四2()

        ' Opened just before the query and closed right after Fill, so the database is held open
        ' only while the single row is read.
        Dim cnn As System.Data.OleDb.OleDbConnection
        ' Adapter whose SELECT mixes a bound "?" for the month with the 整理番号 number placed
        ' straight into the SQL text.
        Dim da As System.Data.OleDb.OleDbDataAdapter
        ' Holds the query result, and every later field read goes through its row 0 after the
        ' connection is closed, so the sheet writes never touch the database.
        Dim dt As System.Data.DataTable
        ' A separate Excel process that exists only for this call; the Finally block at the end
        ' quits it whether the routine finishes or throws.
        Dim app As Microsoft.Office.Interop.Excel.Application
        ' Receives the opened workbook; the save step later reaches the same workbook again
        ' through app.ActiveWorkbook, which works because this Excel instance holds no other book.
        Dim book As Microsoft.Office.Interop.Excel.Workbook
        ' Workbooks collection of the new Excel instance, used only to open the certificate file.
        Dim books As Microsoft.Office.Interop.Excel.Workbooks
        ' Worksheets of the opened book; only the sheet at position 1 is taken from it.
        Dim shts As Microsoft.Office.Interop.Excel.Sheets
        ' First worksheet of the book. Cells are written through mySheet and ovals through
        ' sht.Shapes, and both refer to this same sheet.
        Dim sht As Microsoft.Office.Interop.Excel.Worksheet
        ' Alias of sht used for every cell write; it is set to Nothing just before the save step.
        Dim mySheet As Microsoft.Office.Interop.Excel.Worksheet
        ' Holds the oval just added so its fill and line can be set; it is replaced on each of the
        ' two passes of the oval loop.
        Dim objCto As Microsoft.Office.Interop.Excel.Shape
        ' Shape collection of the form sheet, taken once and reused for both ovals.
        Dim objShapes As Microsoft.Office.Interop.Excel.Shapes
        ' Target path for SaveAs, assigned only inside the branch taken when Excel's version is 12
        ' or higher.
        Dim vFilePath As String

        ' Every integer declared from here down to the one before intSERVICETANIGOUKEI_rnum21 is
        ' the counter of one loop below that runs 1 to 2. The counter only picks the copy: 1
        ' writes the base row and 2 writes 64 rows lower.
        Dim intNENGETSU_rNum As Integer
        Dim intNENGETSU_ANTEI_rNum As Integer
        Dim intNENGETSU_FUZAI_rNum As Integer
        Dim intYEAR_Rnum As Integer
        Dim intMONTH_Rnum As Integer
        Dim intTODOKEDE_Rnum As Integer
        Dim intSEINEN_RNum As Integer
        Dim intSHOUGAISOCHI_9_RNum As Integer
        Dim intSHIKYUBANGO_rNum As Integer
        Dim intHIHOKENSHABANGO_9S_Rnum As Integer
        Dim intHIHOKENSHABANGO_Rnum As Integer
        Dim intSEIBETSU_Rnum As Integer
        Dim intBIRTHNEN_9_Rnum As Integer
        Dim intBIRTHGETSU_9_Rnum As Integer
        Dim intBIRTHBI_9_Rnum As Integer
        Dim intSEIKYUSHOJIGYOUSHA_BANGO10_rNum As Integer
        Dim intSEIKYUSHOJIGYOUSHAJIGYOUSHOMEI_9_Rnum As Integer
        Dim intSEIKYUSHOJIGYOUSHAYUBIN11_Rnum As Integer
        Dim intSEIKYUSHOJIGYOUSHAJURYOJUSHO_9_Rnum As Integer
        Dim intSEIKYUSHOJIGYOUSHARENRAKU_9_Rnum As Integer
        Dim KYOTAKUSABISUKEIKAKU_PAREA As Integer
        Dim KYOTAKUSABISUKEIKAKUJIGYOUSHO_9_Rnum As Integer
        Dim KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum As Integer
        Dim intNYUSHOYMD_Rnum As Integer
        Dim intTAISHOYMD_Rnum As Integer
        Dim intTANKISIJITSU_Rnum2 As Integer
        Dim intKEIKAKUTANNIHOKENBUN_Rnum As Integer
        ' Holds the second copy's computed public-fund claim. Assigning the Double result of the
        ' formula to an Integer rounds it to a whole number, and a result outside the Integer
        ' range throws OverflowException.
        Dim intSERVICETANIGOUKEI_rnum21 As Integer


        ' Created before Try, so if Excel cannot be started the Finally block, which uses app,
        ' never runs.
        app = New Microsoft.Office.Interop.Excel.Application
        ' There is no Catch. An error below, such as a missing workbook or an empty query result,
        ' reaches the caller only after the Finally block has turned alerts off and quit Excel.
        Try
        ' The Workbooks collection of this new instance starts empty, so the workbook opened next
        ' is the only one in it.
        books = app.Workbooks
        ' The workbook must already exist at this path in Documents, built from the client name and
        ' the month text. Open fails if it is missing. The file is opened writable and the filled
        ' workbook is saved back to it.
        Dim SaveFILE As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書5複数公費(" & VALLATO.提供サービス_実績フォロー.氏名.Text & "_" & VALLATO.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The empty second argument leaves UpdateLinks at its default. False as the third argument
        ' opens the file for editing, which the later SaveAs and Close(True) rely on.
        book = books.Open((SaveFILE), , False)
        ' Worksheets excludes chart sheets, so position 1 below counts only worksheets.
        shts = book.Worksheets
        ' Item(1) takes the first worksheet by position, so the form must stay the first worksheet
        ' in the workbook; every row and column number below assumes its layout.
        sht = shts.Item(1)
        ' Keeps Excel's window hidden while the cells are filled, so nothing is shown to the user
        ' during the run.
        app.Visible = False



        'ワークブックを新しく開く 　注意sht は デザインシート　ワークシートを開き参照設定　2013XP
        app.Visible = False

        'データベース接続
        cnn = New System.Data.OleDb.OleDbConnection _
       ("Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベースを開く
        cnn.Open()

        ' OLE DB binds "?" by position, so the parameter name is ignored and only its order
        ' counts. 実施年月 is matched against the combo box text as shown. 整理番号 goes through Val, so
        ' only a number reaches the SQL text, and empty or non-numeric input becomes 0.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 実施年月=?" _
                                                                              & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
        ' AddWithValue takes the parameter's type from the String it is given. Because OLE DB
        ' binds by position, this must stay the only parameter while the query has a single "?".
        da.SelectCommand.Parameters.AddWithValue("@実施年月", VALLATO.提供サービス_実績フォロー.cbo実施年月.Text)
        ' A new, empty table on each call. Fill creates its columns from the SELECT *, so every
        ' field below is looked up by its 様式第四 column name and a renamed column fails at its first
        ' read.
        dt = New DataTable

        ' Only the first row, dt(0), is ever read. An empty result throws on the first field
        ' access, and any further rows are ignored.
        da.Fill(dt)
        ' Closing here is safe because the DataTable already holds its own copy of the row;
        ' nothing after this line reads from the database.
        cnn.Close()
        ' From here on, cell writes go through mySheet, while the ovals use sht; both name the
        ' same first worksheet.
        mySheet = sht

        ' Every loop in this routine writes the same field into both copies of the form on one
        ' sheet. The first copy is at the base row and the second 64 rows lower; here that means
        ' rows 15 and 79.
        For intNENGETSU_rNum = 1 To 2 Step +1
            '認定有効期間開始
            mySheet.Cells(15 + (64 * (intNENGETSU_rNum - 1)), 28) =
                       IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 2, 1))
            ' A null field's ToString is an empty string, so Left, Mid and Right on it give empty
            ' cells rather than failing.
            mySheet.Cells(15 + (64 * (intNENGETSU_rNum - 1)), 32) =
                      IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 3, 1))
            ' The start date is spread over paired boxes: characters 2 and 3 in columns 28 and 32,
            ' 5 and 6 in columns 40 and 44, then character 8 and the last character. Characters 1,
            ' 4 and 7 are never written. Mid past the end of a short value returns an empty
            ' string, so missing positions leave blank boxes.
            mySheet.Cells(15 + (64 * (intNENGETSU_rNum - 1)), 40) =
                      IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 5, 1))
            ' Second box of the middle pair, 4 columns after column 40, matching the 4-column step
            ' of the first pair at 28 and 32.
            mySheet.Cells(15 + (64 * (intNENGETSU_rNum - 1)), 44) =
                      IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 6, 1))
            ' Character 8 lands in column 52, 8 columns after 44, the same jump as from 32 to 40.
            mySheet.Cells(15 + (64 * (intNENGETSU_rNum - 1)), 52) =
                      IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Mid(dt(0).Item("認定有効期間開始").ToString, 8, 1))
            ' The final box is filled with Right, so it takes the value's last character whatever
            ' its length, rather than a fixed position.
            mySheet.Cells(15 + (64 * (intNENGETSU_rNum - 1)), xlExcel8) =
                      IIf(IsDBNull(dt(0).Item("認定有効期間開始").ToString) = True, "", Right(dt(0).Item("認定有効期間開始").ToString, 1))
        Next

        ' The end date uses exactly the same character positions and columns as the start date,
        ' one row lower, on rows 16 and 80.
        For intNENGETSU_ANTEI_rNum = 1 To 2 Step +1
            '認定有効期間終了
            mySheet.Cells(16 + (64 * (intNENGETSU_ANTEI_rNum - 1)), 28) =
                       IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 2, 1))
            ' Mirrors column 32 of the start-date row: character 3 of the end date.
            mySheet.Cells(16 + (64 * (intNENGETSU_ANTEI_rNum - 1)), 32) =
                       IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 3, 1))
            ' Character 5 of the end date, in the same column 40 as the start date's character 5.
            mySheet.Cells(16 + (64 * (intNENGETSU_ANTEI_rNum - 1)), 40) =
                       IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 5, 1))
            ' Character 6, 4 columns after character 5.
            mySheet.Cells(16 + (64 * (intNENGETSU_ANTEI_rNum - 1)), 44) =
                       IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 6, 1))
            ' Character 8 in column 52, lined up under the start date's character 8.
            mySheet.Cells(16 + (64 * (intNENGETSU_ANTEI_rNum - 1)), 52) =
                       IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Mid(dt(0).Item("認定有効期間終了").ToString, 8, 1))
            ' Right again supplies the last box, so both date rows end with each value's own final
            ' character.
            mySheet.Cells(16 + (64 * (intNENGETSU_ANTEI_rNum - 1)), xlExcel8) =
                       IIf(IsDBNull(dt(0).Item("認定有効期間終了").ToString) = True, "", Right(dt(0).Item("認定有効期間終了").ToString, 1))
        Next

        ' The business number fills ten boxes 5 columns apart. Characters 1-9 and the last
        ' character are written. A value longer than ten characters loses the characters between
        ' the ninth and the last.
        For intNENGETSU_FUZAI_rNum = 1 To 2 Step +1
            '請求事業者事業所番号
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 95) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
            ' Box n of this row holds character n of the business number, in column 95 + 5 × (n −
            ' 1). Character 2 therefore lands in column 100, and character 6 in column 120.
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 100) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
            ' Character 3 goes to column 105.
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 105) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
            ' Character 4 goes to column 110.
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 110) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
            ' Character 5 goes to column 115, the middle of the ten boxes.
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 115) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
            ' Character 6 goes to column 120.
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 120) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
            ' Character 7 goes to column 125.
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 125) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
            ' Character 8 goes to column 130.
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 130) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
            ' Character 9 goes to column 135, the last box filled by a fixed position.
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 135) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
            ' The tenth box, column 140, takes the value's final character through Right instead
            ' of Mid(…, 10, 1).
            mySheet.Cells(7 + (64 * (intNENGETSU_FUZAI_rNum - 1)), 140) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Right(dt(0).Item("請求事業者事業所番号").ToString, 1))
        Next

        ' The name, address and phone number each go whole into a single cell, with no splitting
        ' or truncation here.
        For intYEAR_Rnum = 1 To 2 Step +1
            '請求事業者事業所名称
            mySheet.Cells(9 + (64 * (intYEAR_Rnum - 1)), 95) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所名称").ToString) = True, "", dt(0).Item("請求事業者事業所名称").ToString)
        Next

        ' The postal code fills seven single-character boxes with characters 1–3 and 5–8
        ' of the stored "123-4567"; the hyphen takes no box.
        For intMONTH_Rnum = 1 To 2 Step +1
            '請求事業者郵便番号
            mySheet.Cells(11 + (64 * (intMONTH_Rnum - 1)), 99) =
                       IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Left(dt(0).Item("請求事業者郵便番号").ToString, 1))
            ' The first three boxes sit 4 columns apart at 99, 103 and 107; character 2 goes to
            ' 103.
            mySheet.Cells(11 + (64 * (intMONTH_Rnum - 1)), 103) =
                       IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 2, 1))
            ' Character 3 closes the first group in column 107.
            mySheet.Cells(11 + (64 * (intMONTH_Rnum - 1)), 107) =
                       IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 3, 1))
            ' The second group starts at column 115, 8 columns after 107, leaving the gap where
            ' character 4 would have gone. Character 5 goes here.
            mySheet.Cells(11 + (64 * (intMONTH_Rnum - 1)), 115) =
                       IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 5, 1))
            ' Character 6 goes to column 119.
            mySheet.Cells(11 + (64 * (intMONTH_Rnum - 1)), 119) =
                       IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 6, 1))
            ' Character 7 goes to column 123.
            mySheet.Cells(11 + (64 * (intMONTH_Rnum - 1)), 123) =
                       IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(dt(0).Item("請求事業者郵便番号").ToString, 7, 1))
            ' The seventh box, column 127, takes the last character through Right, which for the
            ' stored eight-character form is character 8.
            mySheet.Cells(11 + (64 * (intMONTH_Rnum - 1)), 127) =
                       IIf(IsDBNull(dt(0).Item("請求事業者郵便番号").ToString) = True, "", Right(dt(0).Item("請求事業者郵便番号").ToString, 1))
        Next
        ' The whole address goes into the single cell at row 12, column 95 (row 76 on the second
        ' copy), the same starting column as the business number and the name.
        For intTODOKEDE_Rnum = 1 To 2 Step +1
            '請求事業者所在地
            mySheet.Cells(12 + (64 * (intTODOKEDE_Rnum - 1)), 95) =
                      IIf(IsDBNull(dt(0).Item("請求事業者所在地").ToString) = True, "", dt(0).Item("請求事業者所在地").ToString)
        Next

        ' The contact text goes whole into row 15, column 108. That is the same row as the
        ' certification start date, whose boxes stop further left.
        For intSEINEN_RNum = 1 To 2 Step +1
            '請求事業者連絡先
            mySheet.Cells(15 + (64 * (intSEINEN_RNum - 1)), 108) =
                       IIf(IsDBNull(dt(0).Item("請求事業者連絡先").ToString) = True, "", dt(0).Item("請求事業者連絡先").ToString)
        Next

        '居宅サービス計画
        objShapes = sht.Shapes

        ' A 居宅サービス計画 value of "1" circles the option at 59.25 points from the left. Any other
        ' value, including an empty one, circles the option at 151.5 points.
        For intSHOUGAISOCHI_9_RNum = 1 To 2 Step +1
            ' This is a text comparison on the field's string form, so only the exact text "1"
            ' selects the left option; a value such as "01" or " 1" falls to the Else branch.
            If dt(0).Item("居宅サービス計画").ToString = "1" Then
                ' The second copy's oval sits 801.75 points lower, matching the 64-row gap between
                ' the two forms. If row heights in the workbook change, this offset has to change
                ' with them or the circle lands off its option.
                objCto = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 59.25, 211.5 + (801.75 * (intSHOUGAISOCHI_9_RNum - 1)), 12, 12)
                objCto.Fill.Visible = False
                ' The oval is drawn as a 12-point outline with no fill, so the printed option
                ' stays readable underneath.
                objCto.Line.ForeColor.SchemeColor = False
                ' Line weight is in points. The Else branch sets the same 0.75, so either choice
                ' is drawn identically and differs only in position.
                objCto.Line.Weight = 0.75
            Else
                ' The top is the same as in the "1" branch: 211.5 points for copy 1 and 211.5 +
                ' 801.75 = 1013.25 for copy 2. Only the left edge moves, 151.5 − 59.25 = 92.25
                ' points to the right.
                objCto = objShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 151.5, 211.5 + (801.75 * (intSHOUGAISOCHI_9_RNum - 1)), 12, 12)
                ' Fill is hidden here as in the other branch, so whichever option is circled stays
                ' readable.
                objCto.Fill.Visible = False
                ' The line colour is set the same way as in the "1" branch, keeping both choices
                ' in one style.
                objCto.Line.ForeColor.SchemeColor = False
                ' Same 0.75-point outline as the other branch.
                objCto.Line.Weight = 0.75
            End If
        Next

        ' The same business number is written a second time, into ten boxes 4 columns apart on row
        ' 19.
        For intSHIKYUBANGO_rNum = 1 To 2 Step +1
            '請求事業者事業所番号
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 21) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
            ' On this row box n holds character n in column 21 + 4 × (n − 1). Character 2
            ' therefore goes to column 25.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 25) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
            ' Character 3 goes to column 29.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 29) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
            ' Character 4 goes to column 33.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 33) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
            ' Character 5 goes to column 37.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 37) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
            ' Character 6 goes to column 41.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 41) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
            ' Character 7 goes to column 45.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 45) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
            ' Character 8 goes to column 49.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 49) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
            ' Character 9 goes to column 53.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 53) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
            ' The tenth box, column 57, takes the last character through Right, as the first copy
            ' of this number does at column 140.
            mySheet.Cells(19 + (64 * (intSHIKYUBANGO_rNum - 1)), 57) =
                       IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString) = True, "", Right(dt(0).Item("請求事業者事業所番号").ToString, 1))
        Next

        ' The care-plan office name goes whole into row 20, column 21 (row 84 on the second copy),
        ' directly under the second business-number row that starts at column 21.
        For intHIHOKENSHABANGO_9S_Rnum = 1 To 2 Step +1
            '居宅サービス計画事業所名称
            mySheet.Cells(20 + (64 * (intHIHOKENSHABANGO_9S_Rnum - 1)), 21) =
                      IIf(IsDBNull(dt(0).Item("居宅サービス計画事業所名称").ToString) = True, "", dt(0).Item("居宅サービス計画事業所名称").ToString)
        Next

        ' Admission dates go on row 18 (82 on the second copy). They use columns 109 and 113, then
        ' 121 and 125, then 133 and the final Right character at 137, the same 4-then-8 spacing as
        ' the certification dates.
        For intHIHOKENSHABANGO_Rnum = 1 To 2 Step +1
            ' The admission and discharge dates use the same fixed positions as the certification
            ' period. Only the year, month and day digits reach the form.
            If IsDBNull(dt(0).Item("入所年月日").ToString) = False Then
                ' Character 2 goes to column 109; character 1 is not written.
                mySheet.Cells(18 + (64 * (intHIHOKENSHABANGO_Rnum - 1)), 109) =
                      Mid(dt(0).Item("入所年月日").ToString, 2, 1)
                ' Character 3 goes to column 113.
                mySheet.Cells(18 + (64 * (intHIHOKENSHABANGO_Rnum - 1)), 113) =
                      Mid(dt(0).Item("入所年月日").ToString, 3, 1)
                ' Character 5 goes to column 121, 8 columns after 113.
                mySheet.Cells(18 + (64 * (intHIHOKENSHABANGO_Rnum - 1)), 121) =
                      Mid(dt(0).Item("入所年月日").ToString, 5, 1)
                ' Character 6 goes to column 125.
                mySheet.Cells(18 + (64 * (intHIHOKENSHABANGO_Rnum - 1)), 125) =
                      Mid(dt(0).Item("入所年月日").ToString, 6, 1)
                ' Character 8 goes to column 133.
                mySheet.Cells(18 + (64 * (intHIHOKENSHABANGO_Rnum - 1)), 133) =
                      Mid(dt(0).Item("入所年月日").ToString, 8, 1)
                ' The last character goes to column 137, whatever the length of the value.
                mySheet.Cells(18 + (64 * (intHIHOKENSHABANGO_Rnum - 1)), 137) =
                      Right(dt(0).Item("入所年月日").ToString, 1)
            End If
        Next
        ' Discharge dates go one row below the admission dates, rows 19 and 83, in the same six
        ' columns.
        For intSEIBETSU_Rnum = 1 To 2 Step +1
            If IsDBNull(dt(0).Item("退所年月日").ToString) = False Then
                ' Character 2 goes to column 109, as for the admission date.
                mySheet.Cells(19 + (64 * (intSEIBETSU_Rnum - 1)), 109) =
                         Mid(dt(0).Item("退所年月日").ToString, 2, 1)
                ' Character 3 goes to column 113.
                mySheet.Cells(19 + (64 * (intSEIBETSU_Rnum - 1)), 113) =
                         Mid(dt(0).Item("退所年月日").ToString, 3, 1)
                ' Character 5 goes to column 121.
                mySheet.Cells(19 + (64 * (intSEIBETSU_Rnum - 1)), 121) =
                         Mid(dt(0).Item("退所年月日").ToString, 5, 1)
                ' Character 6 goes to column 125.
                mySheet.Cells(19 + (64 * (intSEIBETSU_Rnum - 1)), 125) =
                         Mid(dt(0).Item("退所年月日").ToString, 6, 1)
                ' Character 8 goes to column 133.
                mySheet.Cells(19 + (64 * (intSEIBETSU_Rnum - 1)), 133) =
                        Mid(dt(0).Item("退所年月日").ToString, 8, 1)
                ' Final character goes to column 137.
                mySheet.Cells(19 + (64 * (intSEIBETSU_Rnum - 1)), 137) =
                         Right(dt(0).Item("退所年月日").ToString, 1)
            End If
        Next

        '短期入所実日数 VAL
        For intBIRTHNEN_9_Rnum = 1 To 2 Step +1
            ' Short-stay days take two boxes. The tens box is filled only for exactly two
            ' characters, so "7" shows as blank, 7 and "15" as 1, 5. Three or more characters
            ' leave only the last digit.
            If IsDBNull(dt(0).Item("短期入所実日数").ToString) = False Then
                ' The tens box is column 137 on row 20 (84 on the second copy). Example: "30" has
                ' length 2, so column 137 gets "3"; "5" has length 1, so column 137 gets an empty
                ' string.
                mySheet.Cells(20 + (64 * (intBIRTHNEN_9_Rnum - 1)), 137) =
                         IIf(Len(dt(0).Item("短期入所実日数").ToString) = 2, Left(dt(0).Item("短期入所実日数").ToString, 1), "")
                ' The units box, column 141, always takes the last character. An empty value
                ' therefore leaves both boxes empty.
                mySheet.Cells(20 + (64 * (intBIRTHNEN_9_Rnum - 1)), 141) =
                         Right(dt(0).Item("短期入所実日数").ToString, 1)
            End If
        Next

        ' Amounts are right-aligned into six boxes placed 5 columns apart. Each box takes the
        ' digit that lands in it after left-padding the value to six places. Example: "4321" fills
        ' the boxes as blank, blank, 4, 3, 2, 1. A value longer than six characters matches none
        ' of the length tests, so only its last digit appears.
        For intBIRTHGETSU_9_Rnum = 1 To 2 Step +1
            '計画単位数
            If IsDBNull(dt(0).Item("計画単位数").ToString) = False Then
                ' Planned units go on row 46 (110 on the second copy), columns 25 to 50. The
                ' leftmost box is filled only for a six-character value. Example: "123456" puts
                ' "1" here, while "98765" leaves it blank.
                mySheet.Cells(46 + (64 * (intBIRTHGETSU_9_Rnum - 1)), 25) =
                          IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Left(dt(0).Item("計画単位数").ToString, 1), "")
                ' The second box takes character 2 of a six-character value or character 1 of a
                ' five-character one. With "98765" this box gets "9".
                mySheet.Cells(46 + (64 * (intBIRTHGETSU_9_Rnum - 1)), 30) =
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Left(dt(0).Item("計画単位数").ToString, 1), "")
                         )
                ' The third box takes character 3, 2 or 1 for lengths 6, 5 or 4. With "98765" it
                ' gets "8", and with "1500" it gets "1".
                mySheet.Cells(46 + (64 * (intBIRTHGETSU_9_Rnum - 1)), 35) =
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Left(dt(0).Item("計画単位数").ToString, 1), "")
                         )
                         )
                ' The fourth box covers lengths 6 down to 3. With "98765" it gets "7", and with
                ' "250" it gets "2".
                mySheet.Cells(46 + (64 * (intBIRTHGETSU_9_Rnum - 1)), 40) =
                        IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 4, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Mid(dt(0).Item("計画単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 3, Left(dt(0).Item("計画単位数").ToString, 1), "")
                         )
                         )
                         )
                ' The fifth box covers lengths 6 down to 2. Example: "42" puts "4" here and "2" in
                ' the last box, leaving the first four boxes blank.
                mySheet.Cells(46 + (64 * (intBIRTHGETSU_9_Rnum - 1)), 45) =
                       IIf(Len(dt(0).Item("計画単位数").ToString) = 6, Mid(dt(0).Item("計画単位数").ToString, 5, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 5, Mid(dt(0).Item("計画単位数").ToString, 4, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 4, Mid(dt(0).Item("計画単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 3, Mid(dt(0).Item("計画単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("計画単位数").ToString) = 2, Left(dt(0).Item("計画単位数").ToString, 1), "")
                         )
                         )
                         )
                         )
                ' The units box always takes the last character, whatever the length. A one-digit
                ' value therefore fills only this box.
                mySheet.Cells(46 + (64 * (intBIRTHGETSU_9_Rnum - 1)), 50) =
                        Right(dt(0).Item("計画単位数").ToString, 1)
            End If
        Next

        ' Units under limit management go on row 47 (111), columns 25 to 50, by the same length
        ' cases. Example: "1500" fills blank, blank, 1, 5, 0, 0.
        For intBIRTHBI_9_Rnum = 1 To 2 Step +1
            '限度額管理対象単位数
            If IsDBNull(dt(0).Item("限度額管理対象単位数").ToString) = False Then
                ' Filled only when the value has exactly six characters; otherwise it is blank.
                mySheet.Cells(47 + (64 * (intBIRTHBI_9_Rnum - 1)), 25) =
                          IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")
                ' Character 2 of a six-character value, or character 1 of a five-character one.
                mySheet.Cells(47 + (64 * (intBIRTHBI_9_Rnum - 1)), 30) =
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")
                         )
                ' Character 3, 2 or 1 for lengths 6, 5 or 4.
                mySheet.Cells(47 + (64 * (intBIRTHBI_9_Rnum - 1)), 35) =
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")
                         )
                         )
                ' Character 4, 3, 2 or 1 for lengths 6, 5, 4 or 3.
                mySheet.Cells(47 + (64 * (intBIRTHBI_9_Rnum - 1)), 40) =
                        IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 4, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 3, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")
                         )
                         )
                         )
                ' Character 5, 4, 3, 2 or 1 for lengths 6 down to 2.
                mySheet.Cells(47 + (64 * (intBIRTHBI_9_Rnum - 1)), 45) =
                       IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象単位数").ToString, 5, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象単位数").ToString, 4, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 3, Mid(dt(0).Item("限度額管理対象単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("限度額管理対象単位数").ToString) = 2, Left(dt(0).Item("限度額管理対象単位数").ToString, 1), "")
                         )
                         )
                         )
                         )
                ' The last box always shows the final character, so a stored "0" shows as a single
                ' 0 in column 50 with the five boxes before it blank.
                mySheet.Cells(47 + (64 * (intBIRTHBI_9_Rnum - 1)), 50) =
                        Right(dt(0).Item("限度額管理対象単位数").ToString, 1)
            End If
        Next

        ' Units outside limit management go on row 48 (112), with the same right alignment.
        ' Example: "0" leaves columns 25 to 45 blank and puts 0 in column 50.
        For intSEIKYUSHOJIGYOUSHA_BANGO10_rNum = 1 To 2 Step +1
            '限度額管理対象外単位数
            If IsDBNull(dt(0).Item("限度額管理対象外単位数").ToString) = False Then
                ' Leftmost box, only for six characters.
                mySheet.Cells(48 + (64 * (intSEIKYUSHOJIGYOUSHA_BANGO10_rNum - 1)), 25) =
                           IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")
                ' Second box, for lengths 6 or 5.
                mySheet.Cells(48 + (64 * (intSEIKYUSHOJIGYOUSHA_BANGO10_rNum - 1)), 30) =
                           IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")
                         )
                ' Third box, for lengths 6, 5 or 4.
                mySheet.Cells(48 + (64 * (intSEIKYUSHOJIGYOUSHA_BANGO10_rNum - 1)), 35) =
                          IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")
                         )
                         )
                ' Fourth box, for lengths 6 down to 3.
                mySheet.Cells(48 + (64 * (intSEIKYUSHOJIGYOUSHA_BANGO10_rNum - 1)), 40) =
                        IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 4, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 3, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")
                         )
                         )
                         )
                ' Fifth box, for lengths 6 down to 2.
                mySheet.Cells(48 + (64 * (intSEIKYUSHOJIGYOUSHA_BANGO10_rNum - 1)), 45) =
                      IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 6, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 5, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 5, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 4, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 4, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 3, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 3, Mid(dt(0).Item("限度額管理対象外単位数").ToString, 2, 1),
                         IIf(Len(dt(0).Item("限度額管理対象外単位数").ToString) = 2, Left(dt(0).Item("限度額管理対象外単位数").ToString, 1), "")
                         )
                         )
                         )
                         )
                ' Last box, always the final character.
                mySheet.Cells(48 + (64 * (intSEIKYUSHOJIGYOUSHA_BANGO10_rNum - 1)), 50) =
                        Right(dt(0).Item("限度額管理対象外単位数").ToString, 1)
            End If
        Next

        ' Insurance benefit units go on row 49 (113), columns 25 to 50. Example: "123456" fills
        ' all six boxes in order, 1 through 6.
        For intSEIKYUSHOJIGYOUSHAJIGYOUSHOMEI_9_Rnum = 1 To 2 Step +1
            '給付単位数保険分
            If IsDBNull(dt(0).Item("給付単位数保険分").ToString) = False Then
                ' Leftmost box, only for six characters.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAJIGYOUSHOMEI_9_Rnum - 1)), 25) =
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")
                ' Second box, for lengths 6 or 5.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAJIGYOUSHOMEI_9_Rnum - 1)), 30) =
                       IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")
                         )
                ' Third box, for lengths 6, 5 or 4.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAJIGYOUSHOMEI_9_Rnum - 1)), 35) =
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")
                         )
                         )
                ' Fourth box, for lengths 6 down to 3.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAJIGYOUSHOMEI_9_Rnum - 1)), 40) =
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 3, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")
                         )
                         )
                         )
                ' Fifth box, for lengths 6 down to 2.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAJIGYOUSHOMEI_9_Rnum - 1)), 45) =
                             IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 6, Mid(dt(0).Item("給付単位数保険分").ToString, 5, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 5, Mid(dt(0).Item("給付単位数保険分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 4, Mid(dt(0).Item("給付単位数保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 3, Mid(dt(0).Item("給付単位数保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("給付単位数保険分").ToString) = 2, Left(dt(0).Item("給付単位数保険分").ToString, 1), "")
                         )
                         )
                         )
                         )
                ' Column 50 always takes the final character.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAJIGYOUSHOMEI_9_Rnum - 1)), 50) =
                        Right(dt(0).Item("給付単位数保険分").ToString, 1)
            End If
        Next

        ' The same 給付単位数公費分 value also feeds the second copy's computed public-fund claim further
        ' down, where Val turns it into a number.
        For intSEIKYUSHOJIGYOUSHAYUBIN11_Rnum = 1 To 2 Step +1
            '給付単位数公費分
            If IsDBNull(dt(0).Item("給付単位数公費分").ToString) = False Then
                ' Public-fund units use the same six-box right alignment, in the columns 30 to the
                ' right of the insurance units on the same row.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAYUBIN11_Rnum - 1)), 55) =
                              IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")
                ' Second public-fund box, column 60, for lengths 6 or 5.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAYUBIN11_Rnum - 1)), 60) =
                       IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")
                         )
                ' Third box, column 65, for lengths 6, 5 or 4.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAYUBIN11_Rnum - 1)), 65) =
                        IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")
                         )
                         )
                ' Fourth box, column 70, for lengths 6 down to 3.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAYUBIN11_Rnum - 1)), 70) =
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 3, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")
                         )
                         )
                         )
                ' Fifth box, column 75, for lengths 6 down to 2. Example: "800" leaves columns 55
                ' to 65 blank and fills 8, 0, 0 in columns 70, 75 and 80.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAYUBIN11_Rnum - 1)), 75) =
                            IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 6, Mid(dt(0).Item("給付単位数公費分").ToString, 5, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 5, Mid(dt(0).Item("給付単位数公費分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 4, Mid(dt(0).Item("給付単位数公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 3, Mid(dt(0).Item("給付単位数公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("給付単位数公費分").ToString) = 2, Left(dt(0).Item("給付単位数公費分").ToString, 1), "")
                         )
                         )
                         )
                         )
                ' Column 80 always takes the final character.
                mySheet.Cells(49 + (64 * (intSEIKYUSHOJIGYOUSHAYUBIN11_Rnum - 1)), 80) =
                         Right(dt(0).Item("給付単位数公費分").ToString, 1)
            End If
        Next

        ' The unit price goes into four boxes. Two integer digits come first; character 3 is
        ' skipped as the decimal point; up to two decimals follow, and a missing decimal is padded
        ' with 0. Examples: "11.4" gives 1, 1, 4, 0; "10" gives 1, 0, 0, 0; "10.21" gives 1, 0, 2,
        ' 1. The layout assumes exactly two digits before the point.
        For intSEIKYUSHOJIGYOUSHAJURYOJUSHO_9_Rnum = 1 To 2 Step +1
            '単位数単価
            mySheet.Cells(50 + (64 * (intSEIKYUSHOJIGYOUSHAJURYOJUSHO_9_Rnum - 1)), 25) =
                        Left(dt(0).Item("単位数単価").ToString, 1) '単位をｴﾘｱ分ける
            ' The second integer digit goes to column 30; Mid on an empty value gives an empty
            ' cell.
            mySheet.Cells(50 + (64 * (intSEIKYUSHOJIGYOUSHAJURYOJUSHO_9_Rnum - 1)), 30) =
                      Mid(dt(0).Item("単位数単価").ToString, 2, 1) '単位をｴﾘｱ分ける
            ' A two-character price has no decimals, so the first decimal box is forced to 0
            ' rather than reading past the end.
            mySheet.Cells(50 + (64 * (intSEIKYUSHOJIGYOUSHAJURYOJUSHO_9_Rnum - 1)), 35) =
                      IIf(Len(dt(0).Item("単位数単価").ToString) = 2, 0, Mid(dt(0).Item("単位数単価").ToString, 4, 1)) '単位をｴﾘｱ分ける
            ' A four-character price has one decimal, so the second decimal box is forced to 0;
            ' Right would otherwise repeat that decimal.
            mySheet.Cells(50 + (64 * (intSEIKYUSHOJIGYOUSHAJURYOJUSHO_9_Rnum - 1)), 40) =
                      IIf(Len(dt(0).Item("単位数単価").ToString) = 4, 0, Right(dt(0).Item("単位数単価").ToString, 1)) '単位をｴﾘｱ分ける
        Next

        ' Comparing the text with the number 100 converts it to a number first, so this line and
        ' the next need numeric text in 保険給付率. IIf evaluates both of its branches before choosing
        ' one.
        For intSEIKYUSHOJIGYOUSHARENRAKU_9_Rnum = 1 To 2 Step +1
            '保険給付率
            mySheet.Cells(51 + (64 * (intSEIKYUSHOJIGYOUSHARENRAKU_9_Rnum - 1)), 25) =
                     IIf(dt(0).Item("保険給付率").ToString = 100, 1, "") '単位をｴﾘｱ分ける
            ' For a rate of 100, the "< 100" test fails and the middle box gets 0; for a two-digit
            ' rate it gets the tens digit.
            mySheet.Cells(51 + (64 * (intSEIKYUSHOJIGYOUSHARENRAKU_9_Rnum - 1)), 30) =
                     IIf(dt(0).Item("保険給付率").ToString < 100, Left(dt(0).Item("保険給付率").ToString, 1), 0) '単位をｴﾘｱ分ける
            ' The last box always takes the rate's final digit, which is 0 for both 100 and 90.
            mySheet.Cells(51 + (64 * (intSEIKYUSHOJIGYOUSHARENRAKU_9_Rnum - 1)), 35) =
                     Right(dt(0).Item("保険給付率").ToString, 1) '単位をｴﾘｱ分ける
        Next

        ' A single loop covers both copies, but each pass runs only its own If block. This lets
        ' copy 1 read 公費1 and copy 2 read 公費2.
        For KYOTAKUSABISUKEIKAKU_PAREA = 1 To 2 Step +1
            ' Copy 1 carries public fund 1's rate and copy 2 carries public fund 2's. Each is
            ' written only when the matching recipient number on 利用者登録 is non-empty. Otherwise
            ' that copy's rate boxes keep whatever the workbook already holds.
            If KYOTAKUSABISUKEIKAKU_PAREA = 1 Then
                ' The recipient number is read from the 利用者登録 form at print time, not from the
                ' 様式第四 row, so that form must show the same client.
                If VALLATO.利用者登録.txt公費1受給者番号.Text <> "" Then
                    ' Unlike most checks here, IsDBNull is applied to the field itself, so a null
                    ' 公費1給付率 skips all three boxes.
                    If IsDBNull(dt(0).Item("公費1給付率")) = False Then
                        ' 公費n給付率 is stored as a whole percentage and compared with 100 directly.
                        ' 保険給付率 is the same. A rate of 100 gives 1, 0, 0
                        ' across the three boxes, and 90 gives blank, 9, 0.
                        mySheet.Cells(51 + (64 * (KYOTAKUSABISUKEIKAKU_PAREA - 1)), 55) =
                                    IIf(dt(0).Item("公費1給付率").ToString = 100, 1, "") '単位をｴﾘｱ分ける
                        ' Middle box: the tens digit for a rate below 100, or 0 for a rate of 100.
                        mySheet.Cells(51 + (64 * (KYOTAKUSABISUKEIKAKU_PAREA - 1)), 60) =
                                IIf(dt(0).Item("公費1給付率").ToString < 100, Left(dt(0).Item("公費1給付率").ToString, 1), 0) '単位をｴﾘｱ分ける
                        ' Last box: the rate's final digit, in column 65 on row 51.
                        mySheet.Cells(51 + (64 * (KYOTAKUSABISUKEIKAKU_PAREA - 1)), 65) =
                                    Right(dt(0).Item("公費1給付率").ToString, 1) '単位をｴﾘｱ分ける
                    End If

                End If
            End If
            ' The second pass writes row 115, the second copy's rate row, in the same columns 55,
            ' 60 and 65.
            If KYOTAKUSABISUKEIKAKU_PAREA = 2 Then
                ' An empty public-fund 2 recipient number skips this copy's rate boxes entirely.
                If VALLATO.利用者登録.txt公費2受給者番号.Text <> "" Then
                    ' A null 公費2給付率 also skips the boxes, leaving whatever the workbook already
                    ' holds.
                    If IsDBNull(dt(0).Item("公費2給付率")) = False Then
                        ' A rate of exactly 100 puts 1 in column 55; any other rate leaves it
                        ' blank.
                        mySheet.Cells(51 + (64 * (KYOTAKUSABISUKEIKAKU_PAREA - 1)), 55) =
                                    IIf(dt(0).Item("公費2給付率").ToString = 100, 1, "") '単位をｴﾘｱ分ける
                        ' For a rate below 100, the tens digit goes here; otherwise 0.
                        mySheet.Cells(51 + (64 * (KYOTAKUSABISUKEIKAKU_PAREA - 1)), 60) =
                                IIf(dt(0).Item("公費2給付率").ToString < 100, Left(dt(0).Item("公費2給付率").ToString, 1), 0) '単位をｴﾘｱ分ける
                        ' Final digit of the public-fund 2 rate.
                        mySheet.Cells(51 + (64 * (KYOTAKUSABISUKEIKAKU_PAREA - 1)), 65) =
                                    Right(dt(0).Item("公費2給付率").ToString, 1) '単位をｴﾘｱ分ける
                    End If
                End If
            End If
        Next

        ' The insurance claim goes on row 52 (116), columns 25 to 50, right-aligned like the unit
        ' counts. Example: "9189" fills blank, blank, 9, 1, 8, 9.
        For KYOTAKUSABISUKEIKAKUJIGYOUSHO_9_Rnum = 1 To 2 Step +1
            '保険請求額保険分
            If IsDBNull(dt(0).Item("保険請求額保険分").ToString) = False Then
                ' Leftmost box, only for six characters.
                mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_9_Rnum - 1)), 25) =
                     IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")
                ' Second box, for lengths 6 or 5.
                mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_9_Rnum - 1)), 30) =
                      IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")
                         )
                ' Third box, for lengths 6, 5 or 4.
                mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_9_Rnum - 1)), 35) =
                        IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")
                         )
                         ) '3番目
                ' Fourth box, for lengths 6 down to 3.
                mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_9_Rnum - 1)), 40) =
                          IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 3, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")
                         )
                         )
                         )
                ' Fifth box, for lengths 6 down to 2.
                mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_9_Rnum - 1)), 45) =
                   IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 6, Mid(dt(0).Item("保険請求額保険分").ToString, 5, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 5, Mid(dt(0).Item("保険請求額保険分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 4, Mid(dt(0).Item("保険請求額保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 3, Mid(dt(0).Item("保険請求額保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("保険請求額保険分").ToString) = 2, Left(dt(0).Item("保険請求額保険分").ToString, 1), "")
                         )
                         )
                         )
                         )
                ' Column 50 always takes the final character.
                mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_9_Rnum - 1)), 50) =
                        Right(dt(0).Item("保険請求額保険分").ToString, 1)
            End If
        Next
        ' Both passes write row 52 + 64 × (n − 1) in columns 55 to 80, so copy 1 uses row 52 and
        ' copy 2 uses row 116.
        For KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum = 1 To 2 Step +1
            ' Only the first copy takes 保険請求額公費分 from the record. The second copy gets the figure
            ' derived below from 公費2給付率, so the two copies can show different public-fund claims.
            If KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum = 1 Then
                ' For copy 1, this block is the only writer of the public-fund claim boxes.
                If IsDBNull(dt(0).Item("保険請求額公費分").ToString) = False Then
                    ' The first copy's public-fund claim uses the same six-box right alignment as
                    ' the insurance claim, 30 columns further right.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 55) =
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Left(dt(0).Item("保険請求額公費分").ToString, 1), "")
                    ' Second box, column 60, for lengths 6 or 5.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 60) =
                          IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Mid(dt(0).Item("保険請求額公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 5, Left(dt(0).Item("保険請求額公費分").ToString, 1), "")
                         )
                    ' Third box, column 65, for lengths 6, 5 or 4.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 65) =
                        IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Mid(dt(0).Item("保険請求額公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 5, Mid(dt(0).Item("保険請求額公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 4, Left(dt(0).Item("保険請求額公費分").ToString, 1), "")
                         )
                         )
                    ' Fourth box, column 70, for lengths 6 down to 3.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 70) =
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Mid(dt(0).Item("保険請求額公費分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 5, Mid(dt(0).Item("保険請求額公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 4, Mid(dt(0).Item("保険請求額公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 3, Left(dt(0).Item("保険請求額公費分").ToString, 1), "")
                         )
                         )
                         )
                    ' Fifth box, column 75, for lengths 6 down to 2.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 75) =
                            IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 6, Mid(dt(0).Item("保険請求額公費分").ToString, 5, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 5, Mid(dt(0).Item("保険請求額公費分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 4, Mid(dt(0).Item("保険請求額公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 3, Mid(dt(0).Item("保険請求額公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("保険請求額公費分").ToString) = 2, Left(dt(0).Item("保険請求額公費分").ToString, 1), "")
                         )
                         )
                         )
                         )
                    ' Column 80 always takes the final character.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 80) =
                        Right(dt(0).Item("保険請求額公費分").ToString, 1)
                End If
            End If
            ' For the second copy, the amount is recomputed on each call from the five stored
            ' fields used below, even when 保険請求額公費分 holds a value.
            If KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum = 2 Then
                ' The second copy's public-fund claim is not read from the record. It is
                ' public-fund units × unit price × (公費2給付率 minus 保険給付率) / 100, cut to
                ' a whole number by Int, minus 利用者負担額公費分. Example: 1000 units, price 10.21, 公費2給付率
                ' 100, 保険給付率 90 gives Int(1000 × 10.21 × 10 / 100) = 1021, and a burden of 0
                ' leaves 1021. Both rates are stored as percentages.
                intSERVICETANIGOUKEI_rnum21 = Int(Val(dt(0).Item("給付単位数公費分").ToString) * Val(dt(0).Item("単位数単価").ToString) * (Val(dt(0).Item("公費2給付率").ToString) - Val(dt(0).Item("保険給付率").ToString)) / 100) - Val(dt(0).Item("利用者負担額公費分").ToString)
                If IsDBNull(intSERVICETANIGOUKEI_rnum21) = False Then
                    ' The derived amount is split the same way as the stored amounts:
                    ' right-aligned over six boxes, with only the last digit kept when it is
                    ' longer.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 55) =
                        IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 6, Left(intSERVICETANIGOUKEI_rnum21, 1), "")
                    ' The Integer is turned into text by CStr for the length test and passed
                    ' straight to Left and Mid, which convert it to its decimal digits. With the
                    ' 1021 example, this second box stays blank.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 60) =
                        IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 6, Mid(intSERVICETANIGOUKEI_rnum21, 2, 1),
                        IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 5, Left(intSERVICETANIGOUKEI_rnum21, 1), "")
                         )
                    ' For 1021, length 4 puts "1" in column 65.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 65) =
                        IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 6, Mid(intSERVICETANIGOUKEI_rnum21, 3, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 5, Mid(intSERVICETANIGOUKEI_rnum21, 2, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 4, Left(intSERVICETANIGOUKEI_rnum21, 1), "")
                         )
                         )
                    ' For 1021, length 4 puts character 2, "0", in column 70.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 70) =
                                IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 6, Mid(intSERVICETANIGOUKEI_rnum21, 4, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 5, Mid(intSERVICETANIGOUKEI_rnum21, 3, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 4, Mid(intSERVICETANIGOUKEI_rnum21, 2, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 3, Left(intSERVICETANIGOUKEI_rnum21, 1), "")
                         )
                         )
                         )
                    ' For 1021, length 4 puts character 3, "2", in column 75.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 75) =
                                    IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 6, Mid(intSERVICETANIGOUKEI_rnum21, 5, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 5, Mid(intSERVICETANIGOUKEI_rnum21, 4, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 4, Mid(intSERVICETANIGOUKEI_rnum21, 3, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 3, Mid(intSERVICETANIGOUKEI_rnum21, 2, 1),
                         IIf(Len(CStr(intSERVICETANIGOUKEI_rnum21)) = 2, Left(intSERVICETANIGOUKEI_rnum21, 1), "")
                         )
                         )
                         )
                         )
                    ' The last box takes the final digit, "1" for 1021, so the second copy reads
                    ' blank, blank, 1, 0, 2, 1 across columns 55 to 80.
                    mySheet.Cells(52 + (64 * (KYOTAKUSABISUKEIKAKUJIGYOUSHO_10_RNum - 1)), 80) =
                          Right(intSERVICETANIGOUKEI_rnum21, 1)

                End If
            End If
        Next
        ' The user's insurance burden goes on row 53 (117). Example: "1021" fills blank, blank, 1,
        ' 0, 2, 1 in columns 25 to 50.
        For intNYUSHOYMD_Rnum = 1 To 2 Step +1
            '利用者負担額保険分
            If IsDBNull(dt(0).Item("利用者負担額保険分").ToString) = False Then
                ' The user's insurance burden follows the six-box rule on row 53. The public-fund
                ' burden sits in the boxes 30 columns to its right.
                mySheet.Cells(53 + (64 * (intNYUSHOYMD_Rnum - 1)), 25) =
                              IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Left(dt(0).Item("利用者負担額保険分").ToString, 1), "")
                ' Second box, for lengths 6 or 5.
                mySheet.Cells(53 + (64 * (intNYUSHOYMD_Rnum - 1)), 30) =
                       IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Mid(dt(0).Item("利用者負担額保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 5, Left(dt(0).Item("利用者負担額保険分").ToString, 1), "")
                         )
                ' Third box, for lengths 6, 5 or 4.
                mySheet.Cells(53 + (64 * (intNYUSHOYMD_Rnum - 1)), 35) =
                        IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Mid(dt(0).Item("利用者負担額保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 5, Mid(dt(0).Item("利用者負担額保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 4, Left(dt(0).Item("利用者負担額保険分").ToString, 1), "")
                         )
                         )
                ' Fourth box, for lengths 6 down to 3.
                mySheet.Cells(53 + (64 * (intNYUSHOYMD_Rnum - 1)), 40) =
                             IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Mid(dt(0).Item("利用者負担額保険分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 5, Mid(dt(0).Item("利用者負担額保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 4, Mid(dt(0).Item("利用者負担額保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 3, Left(dt(0).Item("利用者負担額保険分").ToString, 1), "")
                         )
                         )
                         )
                ' Fifth box, for lengths 6 down to 2.
                mySheet.Cells(53 + (64 * (intNYUSHOYMD_Rnum - 1)), 45) =
                          IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 6, Mid(dt(0).Item("利用者負担額保険分").ToString, 5, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 5, Mid(dt(0).Item("利用者負担額保険分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 4, Mid(dt(0).Item("利用者負担額保険分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 3, Mid(dt(0).Item("利用者負担額保険分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("利用者負担額保険分").ToString) = 2, Left(dt(0).Item("利用者負担額保険分").ToString, 1), "")
                         )
                         )
                         )
                         )
                ' Column 50 always takes the final character.
                mySheet.Cells(53 + (64 * (intNYUSHOYMD_Rnum - 1)), 50) =
                            Right(dt(0).Item("利用者負担額保険分").ToString, 1)
            End If
        Next

        ' 利用者負担額公費分 is printed here on both copies and is also subtracted in the second copy's
        ' computed claim above. A change to this field affects both places.
        For intTAISHOYMD_Rnum = 1 To 2 Step +1
            '利用者負担額公費分
            If IsDBNull(dt(0).Item("利用者負担額公費分").ToString) = False Then
                ' Leftmost box, column 55, only for six characters.
                mySheet.Cells(53 + (64 * (intTAISHOYMD_Rnum - 1)), 55) =
                          IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Left(dt(0).Item("利用者負担額公費分").ToString, 1), "")
                ' Second box, column 60, for lengths 6 or 5.
                mySheet.Cells(53 + (64 * (intTAISHOYMD_Rnum - 1)), 60) =
                       IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Mid(dt(0).Item("利用者負担額公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 5, Left(dt(0).Item("利用者負担額公費分").ToString, 1), "")
                         )
                ' Third box, column 65, for lengths 6, 5 or 4.
                mySheet.Cells(53 + (64 * (intTAISHOYMD_Rnum - 1)), 65) =
                       IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Mid(dt(0).Item("利用者負担額公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 5, Mid(dt(0).Item("利用者負担額公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 4, Left(dt(0).Item("利用者負担額公費分").ToString, 1), "")
                         )
                         )
                ' Fourth box, column 70, for lengths 6 down to 3.
                mySheet.Cells(53 + (64 * (intTAISHOYMD_Rnum - 1)), 70) =
                        IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Mid(dt(0).Item("利用者負担額公費分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 5, Mid(dt(0).Item("利用者負担額公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 4, Mid(dt(0).Item("利用者負担額公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 3, Left(dt(0).Item("利用者負担額公費分").ToString, 1), "")
                         )
                         )
                         )
                ' Fifth box, column 75, for lengths 6 down to 2.
                mySheet.Cells(53 + (64 * (intTAISHOYMD_Rnum - 1)), 75) =
                        IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 6, Mid(dt(0).Item("利用者負担額公費分").ToString, 5, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 5, Mid(dt(0).Item("利用者負担額公費分").ToString, 4, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 4, Mid(dt(0).Item("利用者負担額公費分").ToString, 3, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 3, Mid(dt(0).Item("利用者負担額公費分").ToString, 2, 1),
                         IIf(Len(dt(0).Item("利用者負担額公費分").ToString) = 2, Left(dt(0).Item("利用者負担額公費分").ToString, 1), "")
                         )
                         )
                         )
                         )
                ' Column 80 always takes the final character, so a burden of "0" shows as a single
                ' 0.
                mySheet.Cells(53 + (64 * (intTAISHOYMD_Rnum - 1)), 80) =
                           Right(dt(0).Item("利用者負担額公費分").ToString, 1)
            End If
        Next

        ' The service unit total uses six boxes 3 columns apart on row 31. The rule matches the
        ' six-box amounts below: right-aligned, with only the last digit shown when the value is
        ' too long.
        For intTANKISIJITSU_Rnum2 = 1 To 2 Step +1
            '合計
            mySheet.Cells(31 + (64 * (intTANKISIJITSU_Rnum2 - 1)), 71) =
                       IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")
            ' This loop has no null check; a null total gives empty text and blanks every box.
            ' Example: "2500" fills blank, blank, 2, 5, 0, 0 across columns 71 to 86.
            mySheet.Cells(31 + (64 * (intTANKISIJITSU_Rnum2 - 1)), 74) =
                       IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")
                         )
            ' Third box, column 77, for lengths 6, 5 or 4.
            mySheet.Cells(31 + (64 * (intTANKISIJITSU_Rnum2 - 1)), 77) =
                       IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")
                         )
                         )
            ' Fourth box, column 80, for lengths 6 down to 3.
            mySheet.Cells(31 + (64 * (intTANKISIJITSU_Rnum2 - 1)), 80) =
                        IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 4, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 3, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")
                         )
                         )
                         )
            ' Fifth box, column 83, for lengths 6 down to 2.
            mySheet.Cells(31 + (64 * (intTANKISIJITSU_Rnum2 - 1)), 83) =
                       IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 5, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 4, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 3, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1),
                         IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 2, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")
                         )
                         )
                         )
                         )
            ' Column 86 always takes the final character.
            mySheet.Cells(31 + (64 * (intTANKISIJITSU_Rnum2 - 1)), 86) =
                        Right(dt(0).Item("サービス単位数合計").ToString, 1)
        Next

        ' The public-fund unit total has only five boxes, 3 columns apart. A six-digit value would
        ' show only its last digit.
        For intKEIKAKUTANNIHOKENBUN_Rnum = 1 To 2 Step +1
            '公費対象単位数合計
            mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 95) =
                       IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Left(dt(0).Item("公費対象単位数合計").ToString, 1), "")
            ' The second box, column 98, takes character 2 of a five-character value or character
            ' 1 of a four-character one. Example: "4000" fills blank, 4, 0, 0, 0 across columns 95
            ' to 107.
            mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 98) =
                       IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1),
                         IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Left(dt(0).Item("公費対象単位数合計").ToString, 1), "")
                         )
            ' Third box, column 101, for lengths 5, 4 or 3.
            mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 101) =
                       IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 3, 1),
                         IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1),
                         IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 3, Left(dt(0).Item("公費対象単位数合計").ToString, 1), "")
                         )
                         )
            ' Fourth box, column 104, for lengths 5 down to 2.
            mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 104) =
                        IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 4, 1),
                         IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Mid(dt(0).Item("公費対象単位数合計").ToString, 3, 1),
                         IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 3, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1),
                         IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 2, Left(dt(0).Item("公費対象単位数合計").ToString, 1), "")
                         )
                         )
                         )
            ' Column 107 always takes the final character.
            mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 107) =
                        Right(dt(0).Item("公費対象単位数合計").ToString, 1)
            ' A zero total is blanked after it is written, so the form shows empty boxes instead
            ' of a lone 0. CDbl needs numeric text here.
            If CDbl(dt(0).Item("公費対象単位数合計").ToString) = 0 Then
                ' For "0", the length cases had already left columns 95 to 104 blank and put "0"
                ' only in column 107. These writes restate the blanks so that all five cells end
                ' empty together.
                mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 95) = ""
                mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 98) = ""
                mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 101) = ""
                mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 104) = ""
                mySheet.Cells(31 + (64 * (intKEIKAKUTANNIHOKENBUN_Rnum - 1)), 107) = ""
            End If
        Next
        ' Cell writing is finished; the save below goes through app.ActiveWorkbook, not through
        ' this variable.
        mySheet = Nothing
        ' Alerts are off so that SaveAs overwrites an existing file of the same name in Documents
        ' without a prompt. They are turned back on once the save is done.
        app.DisplayAlerts = False
        ' Excel reports its version as text, which is compared numerically here. Below 12 nothing
        ' is saved or closed.
        If app.Version >= 12 Then
            ' Environment.SpecialFolder.Personal and MyDocuments name the same folder, so this
            ' path equals SaveFILE unless the name or month text changed during the run. SaveAs
            ' therefore writes back over the workbook that was opened.
            vFilePath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書5複数公費(" & VALLATO.提供サービス_実績フォロー.氏名.Text & "_" & VALLATO.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The new Excel instance opened only this one workbook, so ActiveWorkbook is that
            ' workbook. The saved file name repeats the client name and month used to open it.
            app.ActiveWorkbook.SaveAs(vFilePath)
            '画面を砂時計からデフォルトに戻す
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' After SaveAs the workbook's path is the Documents file, so Close(True) saves to
            ' Documents again.
            app.ActiveWorkbook.Close(True)
        End If
        ' Reached only when no exception was thrown; the Finally block immediately turns alerts
        ' off again before quitting.
        app.DisplayAlerts = True
        Finally
            ' Alerts are off before Quit so Excel closes without a save prompt. When the version
            ' branch was skipped or an exception occurred, unsaved changes are dropped.
            app.DisplayAlerts = False
            ' Ends the Excel process started at the top of this routine, on both the normal and
            ' the error path.
            app.Quit()
            ' Runs after Quit on every path, including when an exception is on its way to the
            ' caller.
            MRComObject(app)
        End Try

    End Sub
End Module
