' Builds one filled-in claim detail sheet as an Excel workbook from a fixed template and a local
' Access database, and saves it in the user's Documents folder. Control runs in this order: delete
' any earlier output with the same name, open the template in a hidden Excel instance, fill the
' upper half from the 様式第七 rows for the month in cbo実施年月, then fill the lower half from the rows
' of a second 氏名 or hide that half's marks, and finally save, close and hand every Excel object to
' MRComObject. Inputs come from the text of controls on the 提供サービス_実績フォロー and 利用者登録 forms, so both
' forms must hold the wanted values before the call. Most numbers are split into one character per
' cell, and choices such as sex, era and support level are shown by making named oval shapes
' visible or hidden.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第七の二作成


    ''' <summary>
    ''' Takes no arguments and returns nothing; the whole result is the saved .xlsx file, whose name
    ''' is built from the 氏名 and cbo実施年月 text on 提供サービス_実績フォロー, so a second run for the same name
    ''' and month replaces the earlier file.
    ''' </summary>
    Public Sub 様式第七の二()

        ' Each Excel object in the chain (application, workbooks, workbook, sheets, sheet) is held
        ' in its own variable so that each one can be passed to MRComObject separately at the end.
        Dim MyXLApp As Microsoft.Office.Interop.Excel.Application
        Dim MyXLBook As Microsoft.Office.Interop.Excel.Workbook
        Dim MyXLBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim FILE4 As String
        Dim MyXLSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim MyXLSheet As Microsoft.Office.Interop.Excel.Worksheet
        ' The output path is held as a one-element array, and String.Concat on that array in the
        ' next check yields the same single path string; the path is built again by hand for Kill
        ' and for SaveAs, so all three must stay in step if the naming changes.
        Dim strFILE As String() = {System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第七の二）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"}
        Dim intCount As Integer

        ' Deleting the earlier file first means the later SaveAs writes a fresh workbook rather
        ' than meeting an existing file of the same name.
        If System.IO.File.Exists(String.Concat(strFILE)) Then
            Kill(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第七の二）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' A new Excel process is started on every call and is quit at the end of this method, so
        ' nothing from a previous run is reused.
        MyXLApp = New Microsoft.Office.Interop.Excel.Application
        MyXLBooks = MyXLApp.Workbooks
        ' The template path is fixed, so the method only works where this folder and file exist.
        FILE4 = "C:\介護給付費請求業務体験版\居宅サービス介護給付費明細書（様式第七の二）.xltx"
        MyXLBook = MyXLBooks.Open(FILE4)
        MyXLSheets = MyXLBook.Worksheets
        ' Excel collections are 1-based, so index 1 is the first worksheet of the template; all
        ' cell writes below go to this sheet.
        MyXLSheet = MyXLSheets(1)
        ' Excel is kept hidden while the sheet is filled.
        MyXLApp.Visible = False

        ' The Jet 4.0 OLE DB provider reads the .mdb file at a fixed path; that provider is only
        ' available to 32-bit processes.
        Dim 台帳cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        台帳cn.Open()

        With MyXLSheet
            ' OLE DB uses positional "?" markers, so the name given to AddWithValue is only a
            ' label; the single value bound is the month text from cbo実施年月.
            Dim da22 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第七 WHERE 実施年月=?", 台帳cn)
            da22.SelectCommand.Parameters.AddWithValue("実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)
            Dim Dt22 As New System.Data.DataTable
            da22.Fill(Dt22)

            ' With no rows for the month the whole upper half is skipped. Otherwise header fields
            ' are all read from the first row, and only the detail loop below walks every row.
            If Dt22.Rows.Count > 0 Then
                ' The month value is spread over four boxes using characters 2, 3, 5 and the last
                ' one; for a six-character value "123456" the boxes get 2, 3, 5 and 6, and for a
                ' five-character value the last two boxes both get the fifth character.
                .cells(4, 113) = IIf(IsDBNull(Dt22(0)("実施年月").ToString), "", Mid(Dt22(0)("実施年月").ToString, 2, 1))
                .cells(4, 117) = IIf(IsDBNull(Dt22(0)("実施年月").ToString), "", Mid(Dt22(0)("実施年月").ToString, 3, 1))
                .cells(4, 129) = IIf(IsDBNull(Dt22(0)("実施年月").ToString), "", Mid(Dt22(0)("実施年月").ToString, 5, 1))
                .cells(4, 133) = IIf(IsDBNull(Dt22(0)("実施年月").ToString), "", Microsoft.VisualBasic.Right(Dt22(0)("実施年月").ToString, 1))

                ' The eight boxes of row 5 from column 24 are filled only when the matching form
                ' field is not empty. The 公費2 and 公費3 blocks below write the same eight cells, so
                ' when several fields are filled the last non-empty one processed wins: 3 over 2
                ' over 1.
                If My.Forms.利用者登録.txt公費1負担者番号.Text <> "" Then
                    ' Characters 1 to 7 go to boxes five columns apart, and the eighth box takes
                    ' the last character, so a value longer than eight characters loses its middle
                    ' characters past the seventh.
                    .cells(5, 24) = IIf(IsDBNull(Dt22(0)("公費1負担者番号").ToString), "", Left(Dt22(0)("公費1負担者番号").ToString, 1))
                    .cells(5, 29) = IIf(IsDBNull(Dt22(0)("公費1負担者番号").ToString), "", Mid(Dt22(0)("公費1負担者番号").ToString, 2, 1))
                    .cells(5, 34) = IIf(IsDBNull(Dt22(0)("公費1負担者番号").ToString), "", Mid(Dt22(0)("公費1負担者番号").ToString, 3, 1))
                    .cells(5, 39) = IIf(IsDBNull(Dt22(0)("公費1負担者番号").ToString), "", Mid(Dt22(0)("公費1負担者番号").ToString, 4, 1))
                    .cells(5, 44) = IIf(IsDBNull(Dt22(0)("公費1負担者番号").ToString), "", Mid(Dt22(0)("公費1負担者番号").ToString, 5, 1))
                    .cells(5, 49) = IIf(IsDBNull(Dt22(0)("公費1負担者番号").ToString), "", Mid(Dt22(0)("公費1負担者番号").ToString, 6, 1))
                    .cells(5, 54) = IIf(IsDBNull(Dt22(0)("公費1負担者番号").ToString), "", Mid(Dt22(0)("公費1負担者番号").ToString, 7, 1))
                    .cells(5, 59) = IIf(IsDBNull(Dt22(0)("公費1負担者番号").ToString), "", Microsoft.VisualBasic.Right(Dt22(0)("公費1負担者番号").ToString, 1))

                    ' Val returns 0 for "0", for an empty string and for text that does not start
                    ' with a digit (for example "abc"), and in all those cases the eight boxes
                    ' just filled are blanked again.
                    If Val(Dt22(0)("公費1負担者番号").ToString) = 0 Then
                        .cells(5, 24) = ""
                        .cells(5, 29) = ""
                        .cells(5, 34) = ""
                        .cells(5, 39) = ""
                        .cells(5, 44) = ""
                        .cells(5, 49) = ""
                        .cells(5, 54) = ""
                        .cells(5, 59) = ""
                    End If
                End If

                ' Same layout and same blanking rule as the 公費1 block, read from the 公費2 column
                ' and gated by the 公費2 form field.
                If My.Forms.利用者登録.txt公費2負担者番号.Text <> "" Then
                    .cells(5, 24) = IIf(IsDBNull(Dt22(0)("公費2負担者番号").ToString), "", Left(Dt22(0)("公費2負担者番号").ToString, 1))
                    .cells(5, 29) = IIf(IsDBNull(Dt22(0)("公費2負担者番号").ToString), "", Mid(Dt22(0)("公費2負担者番号").ToString, 2, 1))
                    .cells(5, 34) = IIf(IsDBNull(Dt22(0)("公費2負担者番号").ToString), "", Mid(Dt22(0)("公費2負担者番号").ToString, 3, 1))
                    .cells(5, 39) = IIf(IsDBNull(Dt22(0)("公費2負担者番号").ToString), "", Mid(Dt22(0)("公費2負担者番号").ToString, 4, 1))
                    .cells(5, 44) = IIf(IsDBNull(Dt22(0)("公費2負担者番号").ToString), "", Mid(Dt22(0)("公費2負担者番号").ToString, 5, 1))
                    .cells(5, 49) = IIf(IsDBNull(Dt22(0)("公費2負担者番号").ToString), "", Mid(Dt22(0)("公費2負担者番号").ToString, 6, 1))
                    .cells(5, 54) = IIf(IsDBNull(Dt22(0)("公費2負担者番号").ToString), "", Mid(Dt22(0)("公費2負担者番号").ToString, 7, 1))
                    .cells(5, 59) = IIf(IsDBNull(Dt22(0)("公費2負担者番号").ToString), "", Microsoft.VisualBasic.Right(Dt22(0)("公費2負担者番号").ToString, 1))

                    If Val(Dt22(0)("公費2負担者番号").ToString) = 0 Then
                        .cells(5, 24) = ""
                        .cells(5, 29) = ""
                        .cells(5, 34) = ""
                        .cells(5, 39) = ""
                        .cells(5, 44) = ""
                        .cells(5, 49) = ""
                        .cells(5, 54) = ""
                        .cells(5, 59) = ""
                    End If
                End If

                ' Same layout and blanking rule again for 公費3; being last, it overwrites whatever
                ' the two earlier blocks put in these cells.
                If My.Forms.利用者登録.txt公費3負担者番号.Text <> "" Then
                    .cells(5, 24) = IIf(IsDBNull(Dt22(0)("公費3負担者番号").ToString), "", Left(Dt22(0)("公費3負担者番号").ToString, 1))
                    .cells(5, 29) = IIf(IsDBNull(Dt22(0)("公費3負担者番号").ToString), "", Mid(Dt22(0)("公費3負担者番号").ToString, 2, 1))
                    .cells(5, 34) = IIf(IsDBNull(Dt22(0)("公費3負担者番号").ToString), "", Mid(Dt22(0)("公費3負担者番号").ToString, 3, 1))
                    .cells(5, 39) = IIf(IsDBNull(Dt22(0)("公費3負担者番号").ToString), "", Mid(Dt22(0)("公費3負担者番号").ToString, 4, 1))
                    .cells(5, 44) = IIf(IsDBNull(Dt22(0)("公費3負担者番号").ToString), "", Mid(Dt22(0)("公費3負担者番号").ToString, 5, 1))
                    .cells(5, 49) = IIf(IsDBNull(Dt22(0)("公費3負担者番号").ToString), "", Mid(Dt22(0)("公費3負担者番号").ToString, 6, 1))
                    .cells(5, 54) = IIf(IsDBNull(Dt22(0)("公費3負担者番号").ToString), "", Mid(Dt22(0)("公費3負担者番号").ToString, 7, 1))
                    .cells(5, 59) = IIf(IsDBNull(Dt22(0)("公費3負担者番号").ToString), "", Microsoft.VisualBasic.Right(Dt22(0)("公費3負担者番号").ToString, 1))

                    If Val(Dt22(0)("公費3負担者番号").ToString) = 0 Then
                        .cells(5, 24) = ""
                        .cells(5, 29) = ""
                        .cells(5, 34) = ""
                        .cells(5, 39) = ""
                        .cells(5, 44) = ""
                        .cells(5, 49) = ""
                        .cells(5, 54) = ""
                        .cells(5, 59) = ""
                    End If
                End If

                ' Six boxes four columns apart take characters 1 to 5 and the last character, so
                ' "123456" fills them as 1, 2, 3, 4, 5, 6.
                .cells(5, 121) = IIf(IsDBNull(Dt22(0)("保険者番号").ToString), "", Left(Dt22(0)("保険者番号").ToString, 1))
                .cells(5, 125) = IIf(IsDBNull(Dt22(0)("保険者番号").ToString), "", Mid(Dt22(0)("保険者番号").ToString, 2, 1))
                .cells(5, 129) = IIf(IsDBNull(Dt22(0)("保険者番号").ToString), "", Mid(Dt22(0)("保険者番号").ToString, 3, 1))
                .cells(5, 133) = IIf(IsDBNull(Dt22(0)("保険者番号").ToString), "", Mid(Dt22(0)("保険者番号").ToString, 4, 1))
                .cells(5, 137) = IIf(IsDBNull(Dt22(0)("保険者番号").ToString), "", Mid(Dt22(0)("保険者番号").ToString, 5, 1))
                .cells(5, 141) = IIf(IsDBNull(Dt22(0)("保険者番号").ToString), "", Microsoft.VisualBasic.Right(Dt22(0)("保険者番号").ToString, 1))
                ' Ten boxes five columns apart on row 8 take characters 1 to 9 plus the last
                ' character.
                If Not IsDBNull(Dt22(0)("居宅介護支援事業者事業所番号").ToString) Then
                    .cells(8, 29) = Left(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 1)
                    .cells(8, 34) = Mid(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 2, 1)
                    .cells(8, 39) = Mid(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 3, 1)
                    .cells(8, 44) = Mid(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 4, 1)
                    .cells(8, 49) = Mid(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 5, 1)
                    .cells(8, 54) = Mid(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 6, 1)
                    .cells(8, 59) = Mid(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 7, 1)
                    .cells(8, 64) = Mid(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 8, 1)
                    .cells(8, 69) = Mid(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 9, 1)
                    .cells(8, 74) = Microsoft.VisualBasic.Right(Dt22(0)("居宅介護支援事業者事業所番号").ToString, 1)
                End If

                ' The office name goes whole into a single cell rather than being split into
                ' characters.
                If Not IsDBNull(Dt22(0)("居宅介護支援事業者事業所名称").ToString) Then .cells(10, 29) = Dt22(0)("居宅介護支援事業者事業所名称").ToString
                ' Character 4 is never written, so a value like "123-4567" puts 1, 2, 3 in the
                ' first three boxes and 4, 5, 6, 7 in the next four, skipping the separator.
                If Not IsDBNull(Dt22(0)("郵便番号").ToString) Then
                    .cells(8, 98) = Left(Dt22(0)("郵便番号").ToString, 1)
                    .cells(8, 102) = Mid(Dt22(0)("郵便番号").ToString, 2, 1)
                    .cells(8, 106) = Mid(Dt22(0)("郵便番号").ToString, 3, 1)
                    .cells(8, 115) = Mid(Dt22(0)("郵便番号").ToString, 5, 1)
                    .cells(8, 119) = Mid(Dt22(0)("郵便番号").ToString, 6, 1)
                    .cells(8, 123) = Mid(Dt22(0)("郵便番号").ToString, 7, 1)
                    .cells(8, 127) = Microsoft.VisualBasic.Right(Dt22(0)("郵便番号").ToString, 1)
                End If

                ' The address and the contact value at 143 are written whole into single cells.
                If Not IsDBNull(Dt22(0)("所在地").ToString) Then .cells(9, 94) = Dt22(0)("所在地").ToString

                If Not IsDBNull(Dt22(0)("連絡先").ToString) Then .cells(12, 108) = Dt22(0)("連絡先").ToString

                ' Reads the 地域区分 rows whose サービス種類コード is 43; only the first row returned is used
                ' below.
                Dim da111 As New System.Data.OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=43));", 台帳cn)
                Dim Dt111 As New System.Data.DataTable
                da111.Fill(Dt111)

                ' The column read from that row is chosen at run time by the text of txt級地区分 on
                ' 利用者登録, so that text must match a column name of 地域区分 exactly.
                Dim 級地 As String = Dt111(0)(My.Forms.利用者登録.txt級地区分.Text).ToString

                ' Four boxes take characters 1, 2, 4 and the last one; for "12345" they get 1, 2,
                ' 4 and 5, and character 3 is not shown.
                .cells(14, 94) = Left(Dt111(0)(My.Forms.利用者登録.txt級地区分.Text).ToString, 1)
                .cells(14, 99) = Mid(Dt111(0)(My.Forms.利用者登録.txt級地区分.Text).ToString, 2, 1)
                .cells(14, 104) = Mid(Dt111(0)(My.Forms.利用者登録.txt級地区分.Text).ToString, 4, 1)
                .cells(14, 109) = Microsoft.VisualBasic.Right(Dt111(0)(My.Forms.利用者登録.txt級地区分.Text).ToString, 1)

                ' The insured number fills ten boxes on row 17, five columns apart: characters 1
                ' to 9 and the last character.
                If Not IsDBNull(Dt22(0)("被保険者番号").ToString) Then

                    .cells(17, 21) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Left(Dt22(0)("被保険者番号").ToString, 1))
                    .cells(17, 26) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Mid(Dt22(0)("被保険者番号").ToString, 2, 1))
                    .cells(17, 31) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Mid(Dt22(0)("被保険者番号").ToString, 3, 1))
                    .cells(17, 36) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Mid(Dt22(0)("被保険者番号").ToString, 4, 1))
                    .cells(17, 41) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Mid(Dt22(0)("被保険者番号").ToString, 5, 1))
                    .cells(17, 46) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Mid(Dt22(0)("被保険者番号").ToString, 6, 1))
                    .cells(17, 51) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Mid(Dt22(0)("被保険者番号").ToString, 7, 1))
                    .cells(17, 56) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Mid(Dt22(0)("被保険者番号").ToString, 8, 1))
                    .cells(17, 61) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Mid(Dt22(0)("被保険者番号").ToString, 9, 1))
                    .cells(17, 66) = IIf(IsDBNull(Dt22(0)("被保険者番号").ToString), "", Microsoft.VisualBasic.Right(Dt22(0)("被保険者番号").ToString, 1))

                End If

                ' The recipient number is written only when the 公費1 form field is filled; a value
                ' only in 公費2 or 公費3 does not trigger it.
                If My.Forms.利用者登録.txt公費1負担者番号.Text <> "" Then


                    If Not IsDBNull(Dt22(0)("公費受給者番号").ToString) Then
                        ' Seven boxes five columns apart on row 19 take characters 1 to 6 and the
                        ' last character.
                        .cells(19, 36) = Left(Dt22(0)("公費受給者番号").ToString, 1)
                        .cells(19, 41) = Mid(Dt22(0)("公費受給者番号").ToString, 2, 1)
                        .cells(19, 46) = Mid(Dt22(0)("公費受給者番号").ToString, 3, 1)
                        .cells(19, 51) = Mid(Dt22(0)("公費受給者番号").ToString, 4, 1)
                        .cells(19, 56) = Mid(Dt22(0)("公費受給者番号").ToString, 5, 1)
                        .cells(19, 61) = Mid(Dt22(0)("公費受給者番号").ToString, 6, 1)
                        .cells(19, 66) = Microsoft.VisualBasic.Right(Dt22(0)("公費受給者番号").ToString, 1)
                    End If
                End If

                ' The first character of the birth date picks which one of ovals 3, 4 and 5 is
                ' shown. The three checks are separate, so any other first character, or an empty
                ' value, leaves the ovals as the template has them.
                If Left(Dt22(0)("生年月日").ToString, 1) = "M" Then

                    MyXLApp.ActiveSheet.Shapes("円/楕円 3").Visible = True
                    MyXLApp.ActiveSheet.Shapes("円/楕円 4").Visible = False
                    MyXLApp.ActiveSheet.Shapes("円/楕円 5").Visible = False
                End If

                If Left(Dt22(0)("生年月日").ToString, 1) = "T" Then
                    MyXLApp.ActiveSheet.Shapes("円/楕円 3").Visible = False
                    MyXLApp.ActiveSheet.Shapes("円/楕円 4").Visible = True
                    MyXLApp.ActiveSheet.Shapes("円/楕円 5").Visible = False

                End If

                If Left(Dt22(0)("生年月日").ToString, 1) = "S" Then
                    MyXLApp.ActiveSheet.Shapes("円/楕円 3").Visible = False
                    MyXLApp.ActiveSheet.Shapes("円/楕円 4").Visible = False
                    MyXLApp.ActiveSheet.Shapes("円/楕円 5").Visible = True
                End If

                ' The remaining date characters go to six boxes using positions 2, 3, 5, 6, 8 and
                ' the last; for a value shaped like "X12.03.04" they get 1, 2, 0, 3, 0, 4, so
                ' positions 4 and 7 (the separators) are never written.
                .cells(23, 26) = IIf(IsDBNull(Dt22(0)("生年月日").ToString), "", Mid(Dt22(0)("生年月日").ToString, 2, 1))
                .cells(23, 31) = IIf(IsDBNull(Dt22(0)("生年月日").ToString), "", Mid(Dt22(0)("生年月日").ToString, 3, 1))
                .cells(23, 41) = IIf(IsDBNull(Dt22(0)("生年月日").ToString), "", Mid(Dt22(0)("生年月日").ToString, 5, 1))
                .cells(23, 46) = IIf(IsDBNull(Dt22(0)("生年月日").ToString), "", Mid(Dt22(0)("生年月日").ToString, 6, 1))
                .cells(23, 56) = IIf(IsDBNull(Dt22(0)("生年月日").ToString), "", Mid(Dt22(0)("生年月日").ToString, 8, 1))
                .cells(23, 61) = IIf(IsDBNull(Dt22(0)("生年月日").ToString), "", Microsoft.VisualBasic.Right(Dt22(0)("生年月日").ToString, 1))


                ' Only the exact texts "要支援1" and "要支援2" are handled: both write the same label in
                ' row 21 and differ only in which of ovals 6 and 7 is shown. Any other value
                ' leaves the cell and both ovals untouched.
                If Not IsDBNull(Dt22(0)("要介護状態区分").ToString) Then
                    If Dt22(0)("要介護状態区分").ToString = "要支援1" Then
                        .cells(21, 80) = "要支援"
                        MyXLApp.ActiveSheet.Shapes("円/楕円 6").Visible = True
                        MyXLApp.ActiveSheet.Shapes("円/楕円 7").Visible = False
                    End If

                    If Dt22(0)("要介護状態区分").ToString = "要支援2" Then

                        .cells(21, 80) = "要支援"
                        MyXLApp.ActiveSheet.Shapes("円/楕円 6").Visible = False
                        MyXLApp.ActiveSheet.Shapes("円/楕円 7").Visible = True
                    End If
                End If

                ' Kana reading and name go whole into rows 17 and 18 at column 80.
                If Not IsDBNull(Dt22(0)("フリガナ").ToString) Then .cells(17, 80) = Dt22(0)("フリガナ").ToString
                If Not IsDBNull(Dt22(0)("氏名").ToString) Then .cells(18, 80) = Dt22(0)("氏名").ToString
                Dim 性別 As String
                ' "男" shows oval 1 and hides oval 2, "女" does the reverse, and any other text
                ' changes neither.
                If Not IsDBNull(Dt22(0)("性別").ToString) Then
                    性別 = Dt22(0)("性別").ToString
                    If 性別 = "男" Then
                        MyXLApp.ActiveSheet.Shapes("円/楕円 1").Visible = True
                        MyXLApp.ActiveSheet.Shapes("円/楕円 2").Visible = False
                    ElseIf 性別 = "女" Then
                        MyXLApp.ActiveSheet.Shapes("円/楕円 1").Visible = False
                        MyXLApp.ActiveSheet.Shapes("円/楕円 2").Visible = True
                    End If
                End If

                ' Certification start and end dates use the same character positions as the birth
                ' date (2, 3, 5, 6, 8, last) on rows 21 and 23, with the boxes three and six
                ' columns apart.
                If Not IsDBNull(Dt22(0)("認定有効期間開始").ToString) Then
                    .cells(21, 114) = Mid(Dt22(0)("認定有効期間開始").ToString, 2, 1)
                    .cells(21, 117) = Mid(Dt22(0)("認定有効期間開始").ToString, 3, 1)
                    .cells(21, 123) = Mid(Dt22(0)("認定有効期間開始").ToString, 5, 1)
                    .cells(21, 126) = Mid(Dt22(0)("認定有効期間開始").ToString, 6, 1)
                    .cells(21, 132) = Mid(Dt22(0)("認定有効期間開始").ToString, 8, 1)
                    .cells(21, 135) = Microsoft.VisualBasic.Right(Dt22(0)("認定有効期間開始").ToString, 1)

                End If
                If Not IsDBNull(Dt22(0)("認定有効期間終了").ToString) Then
                    .cells(23, 114) = Mid(Dt22(0)("認定有効期間終了").ToString, 2, 1)
                    .cells(23, 117) = Mid(Dt22(0)("認定有効期間終了").ToString, 3, 1)
                    .cells(23, 123) = Mid(Dt22(0)("認定有効期間終了").ToString, 5, 1)
                    .cells(23, 126) = Mid(Dt22(0)("認定有効期間終了").ToString, 6, 1)
                    .cells(23, 132) = Mid(Dt22(0)("認定有効期間終了").ToString, 8, 1)
                    .cells(23, 135) = Microsoft.VisualBasic.Right(Dt22(0)("認定有効期間終了").ToString, 1)

                End If

                ' The filing date uses the same positions again on row 25.
                If Not IsDBNull(Dt22(0)("居宅サービス計画届出年月日").ToString) Then
                    .cells(25, 87) = Mid(Dt22(0)("居宅サービス計画届出年月日").ToString, 2, 1)
                    .cells(25, 91) = Mid(Dt22(0)("居宅サービス計画届出年月日").ToString, 3, 1)
                    .cells(25, 100) = Mid(Dt22(0)("居宅サービス計画届出年月日").ToString, 5, 1)
                    .cells(25, 104) = Mid(Dt22(0)("居宅サービス計画届出年月日").ToString, 6, 1)
                    .cells(25, 113) = Mid(Dt22(0)("居宅サービス計画届出年月日").ToString, 8, 1)
                    .cells(25, 117) = Microsoft.VisualBasic.Right(Dt22(0)("居宅サービス計画届出年月日").ToString, 1)
                End If
                ' Each row of the month's result takes one sheet row counting from row 29, so the
                ' record at index 2 lands on row 31. Row 29 also holds the totals written after
                ' the loop in columns 121 to 141, so those cells are shared.
                For intCount = 0 To Dt22.Rows.Count - 1
                    ' The service description goes whole into column 9.
                    .cells(29 + intCount, 9) = Dt22(intCount)("サービス内容").ToString
                    If Not IsDBNull(Dt22(intCount)("サービスコード").ToString) Then
                        ' The service code fills six boxes four columns apart with characters 1 to
                        ' 5 and the last character.
                        .cells(29 + intCount, 41) = Mid(Dt22(intCount)("サービスコード").ToString, 1, 1)
                        .cells(29 + intCount, 45) = Mid(Dt22(intCount)("サービスコード").ToString, 2, 1)
                        .cells(29 + intCount, 49) = Mid(Dt22(intCount)("サービスコード").ToString, 3, 1)
                        .cells(29 + intCount, 53) = Mid(Dt22(intCount)("サービスコード").ToString, 4, 1)
                        .cells(29 + intCount, 57) = Mid(Dt22(intCount)("サービスコード").ToString, 5, 1)
                        .cells(29 + intCount, 61) = Microsoft.VisualBasic.Right(Dt22(intCount)("サービスコード").ToString, 1)
                    End If
                    If Not IsDBNull(Dt22(intCount)("単位数").ToString) Then
                        ' The unit value is right-aligned into four boxes: "1234" gives 1, 2, 3,
                        ' 4; "567" gives blank, 5, 6, 7; "89" gives blank, blank, 8, 9. A
                        ' five-character value leaves the first three boxes blank and shows only
                        ' its last digit.
                        .cells(29 + intCount, 65) = IIf(Len(Dt22(intCount)("単位数").ToString) = 4, Left(Dt22(intCount)("単位数").ToString, 1), "")
                        .cells(29 + intCount, 69) = IIf(Len(Dt22(intCount)("単位数").ToString) = 4, Mid(Dt22(intCount)("単位数").ToString, 2, 1), IIf(Len(Dt22(intCount)("単位数").ToString) = 3, Left(Dt22(intCount)("単位数").ToString, 1), ""))
                        .cells(29 + intCount, 73) = IIf(Len(Dt22(intCount)("単位数").ToString) = 4, Mid(Dt22(intCount)("単位数").ToString, 3, 1), IIf(Len(Dt22(intCount)("単位数").ToString) = 3, Mid(Dt22(intCount)("単位数").ToString, 2, 1), IIf(Len(Dt22(intCount)("単位数").ToString) = 2, Left(Dt22(intCount)("単位数").ToString, 1), "")))
                        .cells(29 + intCount, 77) = Microsoft.VisualBasic.Right(Dt22(intCount)("単位数").ToString, 1)

                    End If
                    ' The count is right-aligned into two boxes: "12" gives 1 and 2, "7" gives
                    ' blank and 7.
                    If Not IsDBNull(Dt22(intCount)("回数").ToString) Then
                        .cells(29 + intCount, 81) = IIf(Len(Dt22(intCount)("回数").ToString) = 2, Left(Dt22(intCount)("回数").ToString, 1), "")
                        .cells(29 + intCount, 85) = Microsoft.VisualBasic.Right(Dt22(intCount)("回数").ToString, 1)
                    End If
                    ' Service units are right-aligned into five boxes in the same way as 単位数:
                    ' "4321" gives blank, 4, 3, 2, 1, and anything longer than five characters
                    ' shows only its last character.
                    If Not IsDBNull(Dt22(intCount)("サービス単位数").ToString) Then
                        .cells(29 + intCount, 89) = IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 5, Left(Dt22(intCount)("サービス単位数").ToString, 1), "")
                        .cells(29 + intCount, 93) = IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 5, Mid(Dt22(intCount)("サービス単位数").ToString, 2, 1), IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 4, Left(Dt22(intCount)("サービス単位数").ToString, 1), ""))
                        .cells(29 + intCount, 97) = IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 5, Mid(Dt22(intCount)("サービス単位数").ToString, 3, 1), IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 4, Mid(Dt22(intCount)("サービス単位数").ToString, 2, 1), IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 3, Left(Dt22(intCount)("サービス単位数").ToString, 1), "")))
                        .cells(29 + intCount, 101) = IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 5, Mid(Dt22(intCount)("サービス単位数").ToString, 4, 1), IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 4, Mid(Dt22(intCount)("サービス単位数").ToString, 3, 1), IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 3, Mid(Dt22(intCount)("サービス単位数").ToString, 2, 1), IIf(Len(Dt22(intCount)("サービス単位数").ToString) = 2, Left(Dt22(intCount)("サービス単位数").ToString, 1), ""))))
                        .cells(29 + intCount, 105) = Microsoft.VisualBasic.Right(Dt22(intCount)("サービス単位数").ToString, 1)
                    End If
                    ' The remarks go whole into column 109.
                    .cells(29 + intCount, 109) = Dt22(intCount)("摘要").ToString


                Next

                ' The unit total is read from the first row only and right-aligned into six boxes;
                ' "12345" gives blank, 1, 2, 3, 4, 5 across columns 121 to 141.
                .cells(29, 121) = IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 6, Left(Dt22(0)("サービス単位数合計").ToString, 1), "")
                .cells(29, 125) = IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 6, Mid(Dt22(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 5, Left(Dt22(0)("サービス単位数合計").ToString, 1), ""))
                .cells(29, 129) = IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 6, Mid(Dt22(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 5, Mid(Dt22(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 4, Left(Dt22(0)("サービス単位数合計").ToString, 1), "")))
                .cells(29, 133) = IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 6, Mid(Dt22(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 5, Mid(Dt22(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 4, Mid(Dt22(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 3, Left(Dt22(0)("サービス単位数合計").ToString, 1), ""))))
                .cells(29, 137) = IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 6, Mid(Dt22(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 5, Mid(Dt22(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 4, Mid(Dt22(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 3, Mid(Dt22(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(Dt22(0)("サービス単位数合計").ToString) = 2, Left(Dt22(0)("サービス単位数合計").ToString, 1), "")))))
                .cells(29, 141) = Microsoft.VisualBasic.Right(Dt22(0)("サービス単位数合計").ToString, 1)

                ' The billed total uses the same six-box right alignment on row 31, again from the
                ' first row only.
                .cells(31, 121) = IIf(Len(Dt22(0)("請求額合計").ToString) = 6, Left(Dt22(0)("請求額合計").ToString, 1), "")
                .cells(31, 125) = IIf(Len(Dt22(0)("請求額合計").ToString) = 6, Mid(Dt22(0)("請求額合計").ToString, 2, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 5, Left(Dt22(0)("請求額合計").ToString, 1), ""))
                .cells(31, 129) = IIf(Len(Dt22(0)("請求額合計").ToString) = 6, Mid(Dt22(0)("請求額合計").ToString, 3, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 5, Mid(Dt22(0)("請求額合計").ToString, 2, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 4, Left(Dt22(0)("請求額合計").ToString, 1), "")))
                .cells(31, 133) = IIf(Len(Dt22(0)("請求額合計").ToString) = 6, Mid(Dt22(0)("請求額合計").ToString, 4, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 5, Mid(Dt22(0)("請求額合計").ToString, 3, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 4, Mid(Dt22(0)("請求額合計").ToString, 2, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 3, Left(Dt22(0)("請求額合計").ToString, 1), ""))))
                .cells(31, 137) = IIf(Len(Dt22(0)("請求額合計").ToString) = 6, Mid(Dt22(0)("請求額合計").ToString, 5, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 5, Mid(Dt22(0)("請求額合計").ToString, 4, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 4, Mid(Dt22(0)("請求額合計").ToString, 3, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 3, Mid(Dt22(0)("請求額合計").ToString, 2, 1), IIf(Len(Dt22(0)("請求額合計").ToString) = 2, Left(Dt22(0)("請求額合計").ToString, 1), "")))))
                .cells(31, 141) = Microsoft.VisualBasic.Right(Dt22(0)("請求額合計").ToString, 1)

            End If




            ' Lists the distinct 氏名 values in the whole 様式第七 table, with no month filter; the
            ' number of names decides how the lower half of the sheet is treated.
            Dim da1N As New System.Data.OleDb.OleDbDataAdapter("SELECT 様式第七.氏名 FROM 様式第七 GROUP BY 様式第七.氏名;", 台帳cn)
            Dim Dt1N As New System.Data.DataTable
            da1N.Fill(Dt1N)

            ' With exactly two names, the lower half is filled from the rows of the second name in
            ' the grouped result. Exactly one name hides the lower half's ovals, and zero or three
            ' or more names leave the lower half as the template has it.
            If Dt1N.Rows.Count = 2 Then
                ' This query filters only by name, not by month, so every 様式第七 row for that name
                ' is used.
                Dim da222 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第七 WHERE 氏名=?", 台帳cn)
                da222.SelectCommand.Parameters.AddWithValue("氏名", Dt1N(1)("氏名").ToString)
                Dim Dt222 As New System.Data.DataTable
                da222.Fill(Dt222)

                ' The lower half mirrors the upper half 21 rows further down (17 becomes 38, 19
                ' becomes 40, 23 becomes 44, 29 becomes 50, 31 becomes 52), with the same columns
                ' and splitting rules.
                If Not IsDBNull(Dt222(0)("被保険者番号").ToString) Then
                    .cells(38, 21) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Left(Dt222(0)("被保険者番号").ToString, 1))
                    .cells(38, 26) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Mid(Dt222(0)("被保険者番号").ToString, 2, 1))
                    .cells(38, 31) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Mid(Dt222(0)("被保険者番号").ToString, 3, 1))
                    .cells(38, 36) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Mid(Dt222(0)("被保険者番号").ToString, 4, 1))
                    .cells(38, 41) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Mid(Dt222(0)("被保険者番号").ToString, 5, 1))
                    .cells(38, 46) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Mid(Dt222(0)("被保険者番号").ToString, 6, 1))
                    .cells(38, 51) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Mid(Dt222(0)("被保険者番号").ToString, 7, 1))
                    .cells(38, 56) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Mid(Dt222(0)("被保険者番号").ToString, 8, 1))
                    .cells(38, 61) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Mid(Dt222(0)("被保険者番号").ToString, 9, 1))
                    .cells(38, 66) = IIf(IsDBNull(Dt222(0)("被保険者番号").ToString), "", Microsoft.VisualBasic.Right(Dt222(0)("被保険者番号").ToString, 1))

                End If
                ' Unlike the upper half, the recipient number here is written without checking the
                ' 公費1 form field.
                If Not IsDBNull(Dt222(0)("公費受給者番号").ToString) Then
                    .cells(40, 36) = Left(Dt222(0)("公費受給者番号").ToString, 1)
                    .cells(40, 41) = Mid(Dt222(0)("公費受給者番号").ToString, 2, 1)
                    .cells(40, 46) = Mid(Dt222(0)("公費受給者番号").ToString, 3, 1)
                    .cells(40, 51) = Mid(Dt222(0)("公費受給者番号").ToString, 4, 1)
                    .cells(40, 56) = Mid(Dt222(0)("公費受給者番号").ToString, 5, 1)
                    .cells(40, 61) = Mid(Dt222(0)("公費受給者番号").ToString, 6, 1)
                    .cells(40, 66) = Microsoft.VisualBasic.Right(Dt222(0)("公費受給者番号").ToString, 1)

                End If

                ' The era letter picks one of ovals 10, 11 and 12, the lower-half copies of ovals
                ' 3 to 5; the date digits are then written with positions 2, 3, 5, 6, 8 and the
                ' last.
                If Not IsDBNull(Dt222(0)("生年月日").ToString) Then

                    If Left(Dt222(0)("生年月日").ToString, 1) = "M" Then

                        MyXLApp.ActiveSheet.Shapes("円/楕円 10").Visible = True
                        MyXLApp.ActiveSheet.Shapes("円/楕円 11").Visible = False
                        MyXLApp.ActiveSheet.Shapes("円/楕円 12").Visible = False
                    End If

                    If Left(Dt222(0)("生年月日").ToString, 1) = "T" Then
                        MyXLApp.ActiveSheet.Shapes("円/楕円 10").Visible = False
                        MyXLApp.ActiveSheet.Shapes("円/楕円 11").Visible = True
                        MyXLApp.ActiveSheet.Shapes("円/楕円 12").Visible = False

                    End If

                    If Left(Dt222(0)("生年月日").ToString, 1) = "S" Then
                        MyXLApp.ActiveSheet.Shapes("円/楕円 10").Visible = False
                        MyXLApp.ActiveSheet.Shapes("円/楕円 11").Visible = False
                        MyXLApp.ActiveSheet.Shapes("円/楕円 12").Visible = True
                    End If


                    .cells(44, 26) = IIf(IsDBNull(Dt222(0)("生年月日").ToString), "", Mid(Dt222(0)("生年月日").ToString, 2, 1))
                    .cells(44, 31) = IIf(IsDBNull(Dt222(0)("生年月日").ToString), "", Mid(Dt222(0)("生年月日").ToString, 3, 1))
                    .cells(44, 41) = IIf(IsDBNull(Dt222(0)("生年月日").ToString), "", Mid(Dt222(0)("生年月日").ToString, 5, 1))
                    .cells(44, 46) = IIf(IsDBNull(Dt222(0)("生年月日").ToString), "", Mid(Dt222(0)("生年月日").ToString, 6, 1))
                    .cells(44, 56) = IIf(IsDBNull(Dt222(0)("生年月日").ToString), "", Mid(Dt222(0)("生年月日").ToString, 8, 1))
                    .cells(44, 61) = IIf(IsDBNull(Dt222(0)("生年月日").ToString), "", Microsoft.VisualBasic.Right(Dt222(0)("生年月日").ToString, 1))

                End If

                ' Same two-value rule as the upper half, using ovals 13 and 14 and the label cell
                ' on row 42.
                If Not IsDBNull(Dt222(0)("要介護状態区分").ToString) Then
                    If Dt222(0)("要介護状態区分").ToString = "要支援1" Then
                        .cells(42, 80) = "要支援"
                        MyXLApp.ActiveSheet.Shapes("円/楕円 13").Visible = True
                        MyXLApp.ActiveSheet.Shapes("円/楕円 14").Visible = False
                    End If

                    If Dt222(0)("要介護状態区分").ToString = "要支援2" Then
                        .cells(42, 80) = "要支援"
                        MyXLApp.ActiveSheet.Shapes("円/楕円 13").Visible = False
                        MyXLApp.ActiveSheet.Shapes("円/楕円 14").Visible = True
                    End If

                End If

                ' Kana reading and name go to rows 38 and 39.
                If Not IsDBNull(Dt222(0)("フリガナ").ToString) Then .cells(38, 80) = Dt222(0)("フリガナ").ToString
                If Not IsDBNull(Dt222(0)("氏名").ToString) Then .cells(39, 80) = Dt222(0)("氏名").ToString
                ' Sex selects oval 8 or 9 in the lower half; any other value leaves both
                ' unchanged.
                If Not IsDBNull(Dt222(0)("性別").ToString) Then
                    Dim 性別2 As String = Dt222(0)("性別").ToString
                    If 性別2 = "男" Then
                        MyXLApp.ActiveSheet.Shapes("円/楕円 8").Visible = True
                        MyXLApp.ActiveSheet.Shapes("円/楕円 9").Visible = False
                    ElseIf 性別2 = "女" Then
                        MyXLApp.ActiveSheet.Shapes("円/楕円 8").Visible = False
                        MyXLApp.ActiveSheet.Shapes("円/楕円 9").Visible = True
                    Else
                    End If


                End If
                ' Certification dates use the upper half's layout on rows 42 and 44.
                If Not IsDBNull(Dt222(0)("認定有効期間開始").ToString) Then
                    .cells(42, 114) = Mid(Dt222(0)("認定有効期間開始").ToString, 2, 1)
                    .cells(42, 117) = Mid(Dt222(0)("認定有効期間開始").ToString, 3, 1)
                    .cells(42, 123) = Mid(Dt222(0)("認定有効期間開始").ToString, 5, 1)
                    .cells(42, 126) = Mid(Dt222(0)("認定有効期間開始").ToString, 6, 1)
                    .cells(42, 132) = Mid(Dt222(0)("認定有効期間開始").ToString, 8, 1)
                    .cells(42, 135) = Microsoft.VisualBasic.Right(Dt222(0)("認定有効期間開始").ToString, 1)

                End If
                If Not IsDBNull(Dt222(0)("認定有効期間終了").ToString) Then
                    .cells(44, 114) = Mid(Dt222(0)("認定有効期間終了").ToString, 2, 1)
                    .cells(44, 117) = Mid(Dt222(0)("認定有効期間終了").ToString, 3, 1)
                    .cells(44, 123) = Mid(Dt222(0)("認定有効期間終了").ToString, 5, 1)
                    .cells(44, 126) = Mid(Dt222(0)("認定有効期間終了").ToString, 6, 1)
                    .cells(44, 132) = Mid(Dt222(0)("認定有効期間終了").ToString, 8, 1)
                    .cells(44, 135) = Microsoft.VisualBasic.Right(Dt222(0)("認定有効期間終了").ToString, 1)

                End If


                ' Detail rows start at sheet row 50, one per record. Column 9 takes サービス内容略称 here,
                ' where the upper half uses サービス内容.
                For Int As Integer = 0 To Dt222.Rows.Count - 1

                    .cells(50 + Int, 9) = Dt222(Int)("サービス内容略称").ToString

                    ' Code, units, count, service units and remarks follow exactly the same box
                    ' layout and right alignment as the upper-half loop.
                    If Not IsDBNull(Dt222(Int)("サービスコード").ToString) Then
                        .cells(50 + Int, 41) = Left(Dt222(Int)("サービスコード").ToString, 1)
                        .cells(50 + Int, 45) = Mid(Dt222(Int)("サービスコード").ToString, 2, 1)
                        .cells(50 + Int, 49) = Mid(Dt222(Int)("サービスコード").ToString, 3, 1)
                        .cells(50 + Int, 53) = Mid(Dt222(Int)("サービスコード").ToString, 4, 1)
                        .cells(50 + Int, 57) = Mid(Dt222(Int)("サービスコード").ToString, 5, 1)
                        .cells(50 + Int, 61) = Microsoft.VisualBasic.Right(Dt222(Int)("サービスコード").ToString, 1)
                    End If
                    If Not IsDBNull(Dt222(Int)("単位数").ToString) Then
                        .cells(50 + Int, 65) = IIf(Len(Dt222(Int)("単位数").ToString) = 4, Left(Dt222(Int)("単位数").ToString, 1), "")
                        .cells(50 + Int, 69) = IIf(Len(Dt222(Int)("単位数").ToString) = 4, Mid(Dt222(Int)("単位数").ToString, 2, 1), IIf(Len(Dt222(Int)("単位数").ToString) = 3, Left(Dt222(Int)("単位数").ToString, 1), ""))
                        .cells(50 + Int, 73) = IIf(Len(Dt222(Int)("単位数").ToString) = 4, Mid(Dt222(Int)("単位数").ToString, 3, 1), IIf(Len(Dt222(Int)("単位数").ToString) = 3, Mid(Dt222(Int)("単位数").ToString, 2, 1), IIf(Len(Dt222(Int)("単位数").ToString) = 2, Left(Dt222(Int)("単位数").ToString, 1), "")))
                        .cells(50 + Int, 77) = Microsoft.VisualBasic.Right(Dt222(Int)("単位数").ToString, 1)

                    End If
                    If Not IsDBNull(Dt222(Int)("回数").ToString) Then
                        .cells(50 + Int, 81) = IIf(Len(Dt222(Int)("回数").ToString) = 2, Left(Dt222(Int)("回数").ToString, 1), "")
                        .cells(50 + Int, 85) = Microsoft.VisualBasic.Right(Dt222(Int)("回数").ToString, 1)
                    End If
                    If Not IsDBNull(Dt222(Int)("サービス単位数").ToString) Then
                        .cells(50 + Int, 89) = IIf(Len(Dt222(Int)("サービス単位数").ToString) = 5, Left(Dt222(Int)("サービス単位数").ToString, 1), "")
                        .cells(50 + Int, 93) = IIf(Len(Dt222(Int)("サービス単位数").ToString) = 5, Mid(Dt222(Int)("サービス単位数").ToString, 2, 1), IIf(Len(Dt222(Int)("サービス単位数").ToString) = 4, Left(Dt222(Int)("サービス単位数").ToString, 1), ""))
                        .cells(50 + Int, 97) = IIf(Len(Dt222(Int)("サービス単位数").ToString) = 5, Mid(Dt222(Int)("サービス単位数").ToString, 3, 1), IIf(Len(Dt222(Int)("サービス単位数").ToString) = 4, Mid(Dt222(Int)("サービス単位数").ToString, 2, 1), IIf(Len(Dt222(Int)("サービス単位数").ToString) = 3, Left(Dt222(Int)("サービス単位数").ToString, 1), "")))
                        .cells(50 + Int, 101) = IIf(Len(Dt222(Int)("サービス単位数").ToString) = 5, Mid(Dt222(Int)("サービス単位数").ToString, 4, 1), IIf(Len(Dt222(Int)("サービス単位数").ToString) = 4, Mid(Dt222(Int)("サービス単位数").ToString, 3, 1), IIf(Len(Dt222(Int)("サービス単位数").ToString) = 3, Mid(Dt222(Int)("サービス単位数").ToString, 2, 1), IIf(Len(Dt222(Int)("サービス単位数").ToString) = 2, Left(Dt222(Int)("サービス単位数").ToString, 1), ""))))
                        .cells(50 + Int, 105) = Microsoft.VisualBasic.Right(Dt222(Int)("サービス単位数").ToString, 1)
                    End If
                    .cells(50 + Int, 109) = Dt222(Int)("摘要").ToString
                Next
                ' Totals are taken from the first row of this name's records and written on rows
                ' 50 and 52 with the same six-box right alignment.
                .cells(50, 121) = IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 6, Left(Dt222(0)("サービス単位数合計").ToString, 1), "")
                .cells(50, 125) = IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 6, Mid(Dt222(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 5, Left(Dt222(0)("サービス単位数合計").ToString, 1), ""))
                .cells(50, 129) = IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 6, Mid(Dt222(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 5, Mid(Dt222(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 4, Left(Dt222(0)("サービス単位数合計").ToString, 1), "")))
                .cells(50, 133) = IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 6, Mid(Dt222(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 5, Mid(Dt222(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 4, Mid(Dt222(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 3, Left(Dt222(0)("サービス単位数合計").ToString, 1), ""))))
                .cells(50, 137) = IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 6, Mid(Dt222(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 5, Mid(Dt222(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 4, Mid(Dt222(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 3, Mid(Dt222(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(Dt222(0)("サービス単位数合計").ToString) = 2, Left(Dt222(0)("サービス単位数合計").ToString, 1), "")))))
                .cells(50, 141) = Microsoft.VisualBasic.Right(Dt222(0)("サービス単位数合計").ToString, 1)

                .cells(52, 121) = IIf(Len(Dt222(0)("請求額合計").ToString) = 6, Left(Dt222(0)("請求額合計").ToString, 1), "")
                .cells(52, 125) = IIf(Len(Dt222(0)("請求額合計").ToString) = 6, Mid(Dt222(0)("請求額合計").ToString, 2, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 5, Left(Dt222(0)("請求額合計").ToString, 1), ""))
                .cells(52, 129) = IIf(Len(Dt222(0)("請求額合計").ToString) = 6, Mid(Dt222(0)("請求額合計").ToString, 3, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 5, Mid(Dt222(0)("請求額合計").ToString, 2, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 4, Left(Dt222(0)("請求額合計").ToString, 1), "")))
                .cells(52, 133) = IIf(Len(Dt222(0)("請求額合計").ToString) = 6, Mid(Dt222(0)("請求額合計").ToString, 4, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 5, Mid(Dt222(0)("請求額合計").ToString, 3, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 4, Mid(Dt222(0)("請求額合計").ToString, 2, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 3, Left(Dt222(0)("請求額合計").ToString, 1), ""))))
                .cells(52, 137) = IIf(Len(Dt222(0)("請求額合計").ToString) = 6, Mid(Dt222(0)("請求額合計").ToString, 5, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 5, Mid(Dt222(0)("請求額合計").ToString, 4, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 4, Mid(Dt222(0)("請求額合計").ToString, 3, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 3, Mid(Dt222(0)("請求額合計").ToString, 2, 1), IIf(Len(Dt222(0)("請求額合計").ToString) = 2, Left(Dt222(0)("請求額合計").ToString, 1), "")))))
                .cells(52, 141) = Microsoft.VisualBasic.Right(Dt222(0)("請求額合計").ToString, 1)

            ElseIf Dt1N.Rows.Count = 1 Then

                ' With a single name the lower half has no person, so all of its ovals, 8 to 14,
                ' are hidden to leave no marks printed there.
                MyXLApp.ActiveSheet.Shapes("円/楕円 8").Visible = False
                MyXLApp.ActiveSheet.Shapes("円/楕円 9").Visible = False
                MyXLApp.ActiveSheet.Shapes("円/楕円 10").Visible = False
                MyXLApp.ActiveSheet.Shapes("円/楕円 11").Visible = False
                MyXLApp.ActiveSheet.Shapes("円/楕円 12").Visible = False
                MyXLApp.ActiveSheet.Shapes("円/楕円 13").Visible = False
                MyXLApp.ActiveSheet.Shapes("円/楕円 14").Visible = False

            End If

        End With
        台帳cn.Close()


        ' Excel prompts are switched off while the workbook is saved and closed, and switched back
        ' on afterwards.
        MyXLApp.DisplayAlerts = False
        ' Version is returned as text and compared numerically here; only with 12 or higher is the
        ' workbook saved as .xlsx and closed.
        If MyXLApp.Version >= 12 Then
            Dim strFILE2 As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第七の二）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' Saves to the same Documents path that was deleted at the start, so the result is a
            ' new file with the person's name and month in its title.
            MyXLApp.ActiveWorkbook.SaveAs(strFILE2)

            ' The caller form's cursor is set back to the default only on this save path.
            My.Forms.提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) asks Excel to save changes; the workbook was just saved, so this closes
            ' it without changing the new file.
            MyXLApp.ActiveWorkbook.Close(True)
        End If

        MyXLApp.DisplayAlerts = True
        ' The Excel objects are passed to MRComObject from the innermost (sheet) to the outermost
        ' (workbooks), and Excel is quit before the Application object itself is passed last.
        MRComObject(Of Microsoft.Office.Interop.Excel.Worksheet)(MyXLSheet, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Sheets)(MyXLSheets, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Workbook)(MyXLBook, False)

        MRComObject(Of Microsoft.Office.Interop.Excel.Workbooks)(MyXLBooks, False)
        MyXLApp.Quit()


        MRComObject(Of Microsoft.Office.Interop.Excel.Application)(MyXLApp, False)

    End Sub

End Module
