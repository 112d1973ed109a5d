' Fills the total and claim-amount boxes of an existing 様式第十 benefit-statement workbook from one
' row of the 様式第十 table in an Access database. The 氏名, 実施年月 and 整理番号 come from the 提供サービス_実績フォロー
' form. They are used to open the matching workbook in a hidden Excel instance and to query the
' row. Stale digits are then cleared, each amount is written one digit per box, and the workbook
' is saved back to the same Documents path. Each number is right-aligned into a run of cells three
' columns apart, so its last digit lands in the run's last cell.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Module 帳票様式第十作成

    ''' <summary>
    ''' Needs the 提供サービス_実績フォロー form's 氏名, cbo実施年月 and txt整理番号 controls to hold the values already
    ''' used to create the workbook. The workbook itself must exist before this runs.
    ''' </summary>
    Public Sub 様式第十3()
        Dim Excel_APP As Excel.Application
        Dim wbc As Excel.Workbooks
        Dim wb As Excel.Workbook
        Dim Workpath As String
        Dim xlSheet1 As Excel.Worksheet
        Dim sheets As Excel.Sheets
        Dim xlExcel8 As Integer
        ' Loop counters for the clearing passes: zz walks rows, zzz walks box columns, and zzzz
        ' walks the columns of a single row.
        Dim zz As Integer
        Dim zzz As Integer
        Dim zzzz As Integer
        Dim savePath As String

        Dim con As System.Data.OleDb.OleDbConnection
        Dim ad As System.Data.OleDb.OleDbDataAdapter
        Dim dt As DataTable

        'EXCELサーバーに接続
        Excel_APP = New Excel.Application

        ' All workbooks are opened through this collection of the new, private Excel instance. wb
        ' is therefore the only workbook it holds.
        wbc = Excel_APP.Workbooks

        ' The workbook must already exist in Documents, named with the 氏名 and 実施年月 text
        ' exactly as the form shows it. The save path below reuses the same two values, so the
        ' output keeps the input's file name.
        Workpath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第十）(" + CStr(提供サービス_実績フォロー.氏名.Text) + "_" + CStr(提供サービス_実績フォロー.cbo実施年月.Text) + ").xlsx"

        ' The third argument is ReadOnly = False, so the workbook can later be saved over its own
        ' path.
        wb = wbc.Open(Workpath, , False)

        sheets = wb.Worksheets

        ' Every write below targets the first worksheet only. The workbook is assumed to hold the
        ' form on that sheet.
        xlSheet1 = sheets(1)

        Excel_APP.Visible = False

        Excel_APP.Visible = False

        ' Fixed Jet 4.0 connection to a single .mdb file. The Provider string would need changing
        ' for an .accdb database.
        con = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        con.Open()

        'インスタンス化の際に接続オブジェクトと
        'データ取得のSQL文を設定
        ad = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =" & CStr(Val(提供サービス_実績フォロー.txt整理番号.Text)), con)
        ' OleDb binds ? placeholders by position, not by name. This parameter fills the single ?
        ' in the SQL, and the name "@実施年月" is not what matches it.
        ad.SelectCommand.Parameters.AddWithValue("@実施年月", CStr(提供サービス_実績フォロー.cbo実施年月.Text))
        dt = New DataTable
        ' Only the first returned row, dt(0), is read below. When the query finds no row for this
        ' month and 整理番号, the workbook is closed unsaved and nothing is written.
        ad.Fill(dt)
        ' The connection is released right after Fill, because everything below reads the
        ' in-memory DataTable.
        con.Close()
        If dt.Rows.Count = 0 Then
            wb.Close(False)
            ' Quit ends the hidden Excel instance started above. Without it the early exit would
            ' leave an invisible Excel process running.
            Excel_APP.Quit()
            Exit Sub
        End If

        With xlSheet1
            ' Blanks the 公費分 boxes (columns 112–127) in rows 50 to 55 before refilling. The
            ' per-field blocks below rewrite boxes only when their field is not DBNull. Without
            ' this pass, a digit left by an earlier run would survive under a field that is now
            ' null. Columns 106–109 and 130–142 are not cleared here.
            For zz = 0 To 5
                For zzz = 0 To 5
                    If CStr(.Cells(50 + zz, 112 + 3 * zzz).Value) <> "" Then
                        .Cells(50 + zz, 112 + 3 * zzz) = ""
                    End If
                Next zzz
            Next zz

            ' Row 54, columns 70–85, is the 費用額合計 run. It is cleared for the same reason as the
            ' loop above.
            For zzzz = 0 To 5
                If CStr(.Cells(54, (70 + (3 * zzzz))).Value) <> "" Then .Cells(54, (70 + (3 * zzzz))) = ""
            Next zzzz

            ' Row 55, columns 88–103, is the 保険分請求額 run. It is also cleared before refilling.
            For zzzz = 0 To 5
                If CStr(.Cells(55, (88 + (3 * zzzz))).Value) <> "" Then .Cells(55, (88 + (3 * zzzz))) = ""
            Next zzzz

            ' 公費日数11 goes into two boxes: column 106 for tens and 109 for units. "15" writes 1 and
            ' 5, "8" writes blank and 8, and "0" leaves both blank. Rows 50–53 hold fields 11–14
            ' in the same way.
            If Not IsDBNull(dt(0)("公費日数11")) Then
                .Cells(50, 106) = IIf(Len(dt(0)("公費日数11").ToString()) = 2, Left(dt(0)("公費日数11").ToString(), 1), "")
                ' The string is compared with the number 0, so VB converts it to a number first. A
                ' zero value leaves the units box blank rather than showing 0.
                .Cells(50, 109) = IIf(dt(0)("公費日数11").ToString() = 0, "", Right(dt(0)("公費日数11").ToString(), 1))

            End If

            If Not IsDBNull(dt(0)("公費日数12")) Then
                .Cells(51, 106) = IIf(Len(dt(0)("公費日数12").ToString()) = 2, Left(dt(0)("公費日数12").ToString(), 1), "")
                .Cells(51, 109) = IIf(dt(0)("公費日数12").ToString() = 0, "", Right(dt(0)("公費日数12").ToString(), 1))

            End If

            If Not IsDBNull(dt(0)("公費日数13")) Then
                .Cells(52, 106) = IIf(Len(dt(0)("公費日数13").ToString()) = 2, Left(dt(0)("公費日数13").ToString(), 1), "")
                .Cells(52, 109) = IIf(dt(0)("公費日数13").ToString() = 0, "", Right(dt(0)("公費日数13").ToString(), 1))

            End If

            If Not IsDBNull(dt(0)("公費日数14")) Then
                .Cells(53, 106) = IIf(Len(dt(0)("公費日数14").ToString()) = 2, Left(dt(0)("公費日数14").ToString(), 1), "")
                .Cells(53, 109) = IIf(dt(0)("公費日数14").ToString() = 0, "", Right(dt(0)("公費日数14").ToString(), 1))

            End If

            ' 公費分11 goes into six boxes at columns 112, 115, 118, 121, 124 and 127. The string's
            ' length picks which box receives its first digit. For "12345" (length 5), 112 stays
            ' blank, 115 gets 1, 118 gets 2, 121 gets 3, 124 gets 4 and 127 gets 5.
            If Not IsDBNull(dt(0)("公費分11")) Then
                .Cells(50, 112) = IIf(Len(dt(0)("公費分11").ToString()) = 6, Left(dt(0)("公費分11").ToString(), 1), "")
                ' IIf evaluates every branch before choosing one, but Mid past the end of a string
                ' just returns "". Short values therefore raise no error here.
                .Cells(50, 115) = IIf(Len(dt(0)("公費分11").ToString()) = 6, Mid(dt(0)("公費分11").ToString(), 2, 1), IIf(Len(dt(0)("公費分11").ToString()) = 5, Left(dt(0)("公費分11").ToString(), 1), ""))
                .Cells(50, 118) = IIf(Len(dt(0)("公費分11").ToString()) = 6, Mid(dt(0)("公費分11").ToString(), 3, 1), IIf(Len(dt(0)("公費分11").ToString()) = 5, Mid(dt(0)("公費分11").ToString(), 2, 1), IIf(Len(dt(0)("公費分11").ToString()) = 4, Left(dt(0)("公費分11").ToString(), 1), "")))
                .Cells(50, 121) = IIf(Len(dt(0)("公費分11").ToString()) = 6, Mid(dt(0)("公費分11").ToString(), 4, 1), IIf(Len(dt(0)("公費分11").ToString()) = 5, Mid(dt(0)("公費分11").ToString(), 3, 1), IIf(Len(dt(0)("公費分11").ToString()) = 4, Mid(dt(0)("公費分11").ToString(), 2, 1), IIf(Len(dt(0)("公費分11").ToString()) = 3, Left(dt(0)("公費分11").ToString(), 1), ""))))
                .Cells(50, 124) = IIf(Len(dt(0)("公費分11").ToString()) = 6, Mid(dt(0)("公費分11").ToString(), 5, 1), IIf(Len(dt(0)("公費分11").ToString()) = 5, Mid(dt(0)("公費分11").ToString(), 4, 1), IIf(Len(dt(0)("公費分11").ToString()) = 4, Mid(dt(0)("公費分11").ToString(), 3, 1), IIf(Len(dt(0)("公費分11").ToString()) = 3, Mid(dt(0)("公費分11").ToString(), 2, 1), IIf(Len(dt(0)("公費分11").ToString()) = 2, Left(dt(0)("公費分11").ToString(), 1), "")))))
                ' A value longer than six characters matches none of the length tests above, so
                ' those five boxes stay blank and only its last digit appears here.
                .Cells(50, 127) = IIf(dt(0)("公費分11").ToString() = 0, "", Right(dt(0)("公費分11").ToString(), 1))

            End If

            ' Same six-box layout as 公費分11, one row lower. Fields 12, 13 and 14 fill rows 51, 52
            ' and 53.
            If Not IsDBNull(dt(0)("公費分12")) Then
                .Cells(51, 112) = IIf(Len(dt(0)("公費分12").ToString()) = 6, Left(dt(0)("公費分12").ToString(), 1), "")
                .Cells(51, 115) = IIf(Len(dt(0)("公費分12").ToString()) = 6, Mid(dt(0)("公費分12").ToString(), 2, 1), IIf(Len(dt(0)("公費分12").ToString()) = 5, Left(dt(0)("公費分12").ToString(), 1), ""))
                .Cells(51, 118) = IIf(Len(dt(0)("公費分12").ToString()) = 6, Mid(dt(0)("公費分12").ToString(), 3, 1), IIf(Len(dt(0)("公費分12").ToString()) = 5, Mid(dt(0)("公費分12").ToString(), 2, 1), IIf(Len(dt(0)("公費分12").ToString()) = 4, Left(dt(0)("公費分12").ToString(), 1), "")))
                .Cells(51, 121) = IIf(Len(dt(0)("公費分12").ToString()) = 6, Mid(dt(0)("公費分12").ToString(), 4, 1), IIf(Len(dt(0)("公費分12").ToString()) = 5, Mid(dt(0)("公費分12").ToString(), 3, 1), IIf(Len(dt(0)("公費分12").ToString()) = 4, Mid(dt(0)("公費分12").ToString(), 2, 1), IIf(Len(dt(0)("公費分12").ToString()) = 3, Left(dt(0)("公費分12").ToString(), 1), ""))))
                .Cells(51, 124) = IIf(Len(dt(0)("公費分12").ToString()) = 6, Mid(dt(0)("公費分12").ToString(), 5, 1), IIf(Len(dt(0)("公費分12").ToString()) = 5, Mid(dt(0)("公費分12").ToString(), 4, 1), IIf(Len(dt(0)("公費分12").ToString()) = 4, Mid(dt(0)("公費分12").ToString(), 3, 1), IIf(Len(dt(0)("公費分12").ToString()) = 3, Mid(dt(0)("公費分12").ToString(), 2, 1), IIf(Len(dt(0)("公費分12").ToString()) = 2, Left(dt(0)("公費分12").ToString(), 1), "")))))
                .Cells(51, 127) = IIf(dt(0)("公費分12").ToString() = 0, "", Right(dt(0)("公費分12").ToString(), 1))

            End If

            If Not IsDBNull(dt(0)("公費分13")) Then
                .Cells(52, 112) = IIf(Len(dt(0)("公費分13").ToString()) = 6, Left(dt(0)("公費分13").ToString(), 1), "")
                .Cells(52, 115) = IIf(Len(dt(0)("公費分13").ToString()) = 6, Mid(dt(0)("公費分13").ToString(), 2, 1), IIf(Len(dt(0)("公費分13").ToString()) = 5, Left(dt(0)("公費分13").ToString(), 1), ""))
                .Cells(52, 118) = IIf(Len(dt(0)("公費分13").ToString()) = 6, Mid(dt(0)("公費分13").ToString(), 3, 1), IIf(Len(dt(0)("公費分13").ToString()) = 5, Mid(dt(0)("公費分13").ToString(), 2, 1), IIf(Len(dt(0)("公費分13").ToString()) = 4, Left(dt(0)("公費分13").ToString(), 1), "")))
                .Cells(52, 121) = IIf(Len(dt(0)("公費分13").ToString()) = 6, Mid(dt(0)("公費分13").ToString(), 4, 1), IIf(Len(dt(0)("公費分13").ToString()) = 5, Mid(dt(0)("公費分13").ToString(), 3, 1), IIf(Len(dt(0)("公費分13").ToString()) = 4, Mid(dt(0)("公費分13").ToString(), 2, 1), IIf(Len(dt(0)("公費分13").ToString()) = 3, Left(dt(0)("公費分13").ToString(), 1), ""))))
                .Cells(52, 124) = IIf(Len(dt(0)("公費分13").ToString()) = 6, Mid(dt(0)("公費分13").ToString(), 5, 1), IIf(Len(dt(0)("公費分13").ToString()) = 5, Mid(dt(0)("公費分13").ToString(), 4, 1), IIf(Len(dt(0)("公費分13").ToString()) = 4, Mid(dt(0)("公費分13").ToString(), 3, 1), IIf(Len(dt(0)("公費分13").ToString()) = 3, Mid(dt(0)("公費分13").ToString(), 2, 1), IIf(Len(dt(0)("公費分13").ToString()) = 2, Left(dt(0)("公費分13").ToString(), 1), "")))))
                .Cells(52, 127) = IIf(dt(0)("公費分13").ToString() = 0, "", Right(dt(0)("公費分13").ToString(), 1))

            End If

            If Not IsDBNull(dt(0)("公費分14")) Then
                .Cells(53, 112) = IIf(Len(dt(0)("公費分14").ToString()) = 6, Left(dt(0)("公費分14").ToString(), 1), "")
                .Cells(53, 115) = IIf(Len(dt(0)("公費分14").ToString()) = 6, Mid(dt(0)("公費分14").ToString(), 2, 1), IIf(Len(dt(0)("公費分14").ToString()) = 5, Left(dt(0)("公費分14").ToString(), 1), ""))
                .Cells(53, 118) = IIf(Len(dt(0)("公費分14").ToString()) = 6, Mid(dt(0)("公費分14").ToString(), 3, 1), IIf(Len(dt(0)("公費分14").ToString()) = 5, Mid(dt(0)("公費分14").ToString(), 2, 1), IIf(Len(dt(0)("公費分14").ToString()) = 4, Left(dt(0)("公費分14").ToString(), 1), "")))
                .Cells(53, 121) = IIf(Len(dt(0)("公費分14").ToString()) = 6, Mid(dt(0)("公費分14").ToString(), 4, 1), IIf(Len(dt(0)("公費分14").ToString()) = 5, Mid(dt(0)("公費分14").ToString(), 3, 1), IIf(Len(dt(0)("公費分14").ToString()) = 4, Mid(dt(0)("公費分14").ToString(), 2, 1), IIf(Len(dt(0)("公費分14").ToString()) = 3, Left(dt(0)("公費分14").ToString(), 1), ""))))
                .Cells(53, 124) = IIf(Len(dt(0)("公費分14").ToString()) = 6, Mid(dt(0)("公費分14").ToString(), 5, 1), IIf(Len(dt(0)("公費分14").ToString()) = 5, Mid(dt(0)("公費分14").ToString(), 4, 1), IIf(Len(dt(0)("公費分14").ToString()) = 4, Mid(dt(0)("公費分14").ToString(), 3, 1), IIf(Len(dt(0)("公費分14").ToString()) = 3, Mid(dt(0)("公費分14").ToString(), 2, 1), IIf(Len(dt(0)("公費分14").ToString()) = 2, Left(dt(0)("公費分14").ToString(), 1), "")))))
                .Cells(53, 127) = IIf(dt(0)("公費分14").ToString() = 0, "", Right(dt(0)("公費分14").ToString(), 1))

            End If

            ' 利用者負担額 uses five boxes at columns 130–142. For "3200" (length 4), 130 stays blank,
            ' 133 gets 3, 136 gets 2, 139 gets 0 and 142 gets 0. Fields 1–4 fill rows 50–53.
            If Not IsDBNull(dt(0)("利用者負担額1")) Then
                .Cells(50, 130) = IIf(Len(dt(0)("利用者負担額1").ToString()) = 5, Left(dt(0)("利用者負担額1").ToString(), 1), "")
                .Cells(50, 133) = IIf(Len(dt(0)("利用者負担額1").ToString()) = 5, Mid(dt(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 4, Left(dt(0)("利用者負担額1").ToString(), 1), ""))
                .Cells(50, 136) = IIf(Len(dt(0)("利用者負担額1").ToString()) = 5, Mid(dt(0)("利用者負担額1").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 4, Mid(dt(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 3, Left(dt(0)("利用者負担額1").ToString(), 1), "")))
                .Cells(50, 139) = IIf(Len(dt(0)("利用者負担額1").ToString()) = 5, Mid(dt(0)("利用者負担額1").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 4, Mid(dt(0)("利用者負担額1").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 3, Mid(dt(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 2, Left(dt(0)("利用者負担額1").ToString(), 1), ""))))
                .Cells(50, 142) = IIf(dt(0)("利用者負担額1").ToString() = 0, "", Right(dt(0)("利用者負担額1").ToString(), 1))

            End If

            If Not IsDBNull(dt(0)("利用者負担額2")) Then
                .Cells(51, 130) = IIf(Len(dt(0)("利用者負担額2").ToString()) = 5, Left(dt(0)("利用者負担額2").ToString(), 1), "")
                .Cells(51, 133) = IIf(Len(dt(0)("利用者負担額2").ToString()) = 5, Mid(dt(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 4, Left(dt(0)("利用者負担額2").ToString(), 1), ""))
                .Cells(51, 136) = IIf(Len(dt(0)("利用者負担額2").ToString()) = 5, Mid(dt(0)("利用者負担額2").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 4, Mid(dt(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 3, Left(dt(0)("利用者負担額2").ToString(), 1), "")))
                .Cells(51, 139) = IIf(Len(dt(0)("利用者負担額2").ToString()) = 5, Mid(dt(0)("利用者負担額2").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 4, Mid(dt(0)("利用者負担額2").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 3, Mid(dt(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 2, Left(dt(0)("利用者負担額2").ToString(), 1), ""))))
                .Cells(51, 142) = IIf(dt(0)("利用者負担額2").ToString() = 0, "", Right(dt(0)("利用者負担額2").ToString(), 1))

            End If

            If Not IsDBNull(dt(0)("利用者負担額3")) Then
                .Cells(52, 130) = IIf(Len(dt(0)("利用者負担額3").ToString()) = 5, Left(dt(0)("利用者負担額3").ToString(), 1), "")
                .Cells(52, 133) = IIf(Len(dt(0)("利用者負担額3").ToString()) = 5, Mid(dt(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 4, Left(dt(0)("利用者負担額3").ToString(), 1), ""))
                .Cells(52, 136) = IIf(Len(dt(0)("利用者負担額3").ToString()) = 5, Mid(dt(0)("利用者負担額3").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 4, Mid(dt(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 3, Left(dt(0)("利用者負担額3").ToString(), 1), "")))
                .Cells(52, 139) = IIf(Len(dt(0)("利用者負担額3").ToString()) = 5, Mid(dt(0)("利用者負担額3").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 4, Mid(dt(0)("利用者負担額3").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 3, Mid(dt(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 2, Left(dt(0)("利用者負担額3").ToString(), 1), ""))))
                .Cells(52, 142) = IIf(dt(0)("利用者負担額3").ToString() = 0, "", Right(dt(0)("利用者負担額3").ToString(), 1))

            End If

            If Not IsDBNull(dt(0)("利用者負担額4")) Then
                .Cells(53, 130) = IIf(Len(dt(0)("利用者負担額4").ToString()) = 5, Left(dt(0)("利用者負担額4").ToString(), 1), "")
                .Cells(53, 133) = IIf(Len(dt(0)("利用者負担額4").ToString()) = 5, Mid(dt(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 4, Left(dt(0)("利用者負担額4").ToString(), 1), ""))
                .Cells(53, 136) = IIf(Len(dt(0)("利用者負担額4").ToString()) = 5, Mid(dt(0)("利用者負担額4").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 4, Mid(dt(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 3, Left(dt(0)("利用者負担額4").ToString(), 1), "")))
                .Cells(53, 139) = IIf(Len(dt(0)("利用者負担額4").ToString()) = 5, Mid(dt(0)("利用者負担額4").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 4, Mid(dt(0)("利用者負担額4").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 3, Mid(dt(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 2, Left(dt(0)("利用者負担額4").ToString(), 1), ""))))
                .Cells(53, 142) = IIf(dt(0)("利用者負担額4").ToString() = 0, "", Right(dt(0)("利用者負担額4").ToString(), 1))

            End If

            ' 費用額合計 uses a six-box run in row 54 at columns 70–85. The loop above blanks this run
            ' first.
            If Not IsDBNull(dt(0)("費用額合計")) Then
                .Cells(54, 70) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Left(dt(0)("費用額合計").ToString(), 1), "")
                .Cells(54, 73) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Mid(dt(0)("費用額合計").ToString(), 2, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 5, Left(dt(0)("費用額合計").ToString(), 1), ""))
                .Cells(54, 76) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Mid(dt(0)("費用額合計").ToString(), 3, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 5, Mid(dt(0)("費用額合計").ToString(), 2, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 4, Left(dt(0)("費用額合計").ToString(), 1), "")))
                .Cells(54, 79) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Mid(dt(0)("費用額合計").ToString(), 4, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 5, Mid(dt(0)("費用額合計").ToString(), 3, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 4, Mid(dt(0)("費用額合計").ToString(), 2, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 3, Left(dt(0)("費用額合計").ToString(), 1), ""))))
                .Cells(54, 82) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Mid(dt(0)("費用額合計").ToString(), 5, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 5, Mid(dt(0)("費用額合計").ToString(), 4, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 4, Mid(dt(0)("費用額合計").ToString(), 3, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 3, Mid(dt(0)("費用額合計").ToString(), 2, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 2, Left(dt(0)("費用額合計").ToString(), 1), "")))))
                .Cells(54, 85) = IIf(dt(0)("費用額合計").ToString() = 0, "", Right(dt(0)("費用額合計").ToString(), 1))

            End If

            ' 公費分合計 shares row 54 with the other totals. It sits in the same columns 112–127 used
            ' by each 公費分 row above it.
            If Not IsDBNull(dt(0)("公費分合計")) Then
                .Cells(54, 112) = IIf(Len(dt(0)("公費分合計").ToString()) = 6, Left(dt(0)("公費分合計").ToString(), 1), "")
                .Cells(54, 115) = IIf(Len(dt(0)("公費分合計").ToString()) = 6, Mid(dt(0)("公費分合計").ToString(), 2, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 5, Left(dt(0)("公費分合計").ToString(), 1), ""))
                .Cells(54, 118) = IIf(Len(dt(0)("公費分合計").ToString()) = 6, Mid(dt(0)("公費分合計").ToString(), 3, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 5, Mid(dt(0)("公費分合計").ToString(), 2, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 4, Left(dt(0)("公費分合計").ToString(), 1), "")))
                .Cells(54, 121) = IIf(Len(dt(0)("公費分合計").ToString()) = 6, Mid(dt(0)("公費分合計").ToString(), 4, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 5, Mid(dt(0)("公費分合計").ToString(), 3, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 4, Mid(dt(0)("公費分合計").ToString(), 2, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 3, Left(dt(0)("公費分合計").ToString(), 1), ""))))
                .Cells(54, 124) = IIf(Len(dt(0)("公費分合計").ToString()) = 6, Mid(dt(0)("公費分合計").ToString(), 5, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 5, Mid(dt(0)("公費分合計").ToString(), 4, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 4, Mid(dt(0)("公費分合計").ToString(), 3, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 3, Mid(dt(0)("公費分合計").ToString(), 2, 1), IIf(Len(dt(0)("公費分合計").ToString()) = 2, Left(dt(0)("公費分合計").ToString(), 1), "")))))
                .Cells(54, 127) = IIf(dt(0)("公費分合計").ToString() = 0, "", Right(dt(0)("公費分合計").ToString(), 1))

            End If

            ' 利用者負担額合計 is the five-box total in row 54 at columns 130–142. These columns are not
            ' in any clearing loop, so a DBNull here keeps whatever the workbook already held.
            If Not IsDBNull(dt(0)("利用者負担額合計")) Then
                .Cells(54, 130) = IIf(Len(dt(0)("利用者負担額合計").ToString()) = 5, Left(dt(0)("利用者負担額合計").ToString(), 1), "")
                .Cells(54, 133) = IIf(Len(dt(0)("利用者負担額合計").ToString()) = 5, Mid(dt(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 4, Left(dt(0)("利用者負担額合計").ToString(), 1), ""))
                .Cells(54, 136) = IIf(Len(dt(0)("利用者負担額合計").ToString()) = 5, Mid(dt(0)("利用者負担額合計").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 4, Mid(dt(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 3, Left(dt(0)("利用者負担額合計").ToString(), 1), "")))
                .Cells(54, 139) = IIf(Len(dt(0)("利用者負担額合計").ToString()) = 5, Mid(dt(0)("利用者負担額合計").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 4, Mid(dt(0)("利用者負担額合計").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 3, Mid(dt(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 2, Left(dt(0)("利用者負担額合計").ToString(), 1), ""))))
                .Cells(54, 142) = IIf(dt(0)("利用者負担額合計").ToString() = 0, "", Right(dt(0)("利用者負担額合計").ToString(), 1))

            End If

            ' 保険分請求額 uses a six-box run in row 55 at columns 88–103.
            If Not IsDBNull(dt(0)("保険分請求額")) Then
                .Cells(55, 88) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Left(dt(0)("保険分請求額").ToString(), 1), "")
                .Cells(55, 91) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Mid(dt(0)("保険分請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 5, Left(dt(0)("保険分請求額").ToString(), 1), ""))
                .Cells(55, 94) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Mid(dt(0)("保険分請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 5, Mid(dt(0)("保険分請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 4, Left(dt(0)("保険分請求額").ToString(), 1), "")))
                .Cells(55, 97) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Mid(dt(0)("保険分請求額").ToString(), 4, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 5, Mid(dt(0)("保険分請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 4, Mid(dt(0)("保険分請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 3, Left(dt(0)("保険分請求額").ToString(), 1), ""))))
                .Cells(55, 100) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Mid(dt(0)("保険分請求額").ToString(), 5, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 5, Mid(dt(0)("保険分請求額").ToString(), 4, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 4, Mid(dt(0)("保険分請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 3, Mid(dt(0)("保険分請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 2, Left(dt(0)("保険分請求額").ToString(), 1), "")))))
                .Cells(55, 103) = IIf(dt(0)("保険分請求額").ToString() = 0, "", Right(dt(0)("保険分請求額").ToString(), 1))

            End If

            ' 公費分請求額 also sits in row 55, in columns 112–127. The first clearing loop reaches this
            ' row as well.
            If Not IsDBNull(dt(0)("公費分請求額")) Then
                .Cells(55, 112) = IIf(Len(dt(0)("公費分請求額").ToString()) = 6, Left(dt(0)("公費分請求額").ToString(), 1), "")
                .Cells(55, 115) = IIf(Len(dt(0)("公費分請求額").ToString()) = 6, Mid(dt(0)("公費分請求額").ToString(), 2, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 5, Left(dt(0)("公費分請求額").ToString(), 1), ""))
                .Cells(55, 118) = IIf(Len(dt(0)("公費分請求額").ToString()) = 6, Mid(dt(0)("公費分請求額").ToString(), 3, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 5, Mid(dt(0)("公費分請求額").ToString(), 2, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 4, Left(dt(0)("公費分請求額").ToString(), 1), "")))
                .Cells(55, 121) = IIf(Len(dt(0)("公費分請求額").ToString()) = 6, Mid(dt(0)("公費分請求額").ToString(), 4, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 5, Mid(dt(0)("公費分請求額").ToString(), 3, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 4, Mid(dt(0)("公費分請求額").ToString(), 2, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 3, Left(dt(0)("公費分請求額").ToString(), 1), ""))))
                .Cells(55, 124) = IIf(Len(dt(0)("公費分請求額").ToString()) = 6, Mid(dt(0)("公費分請求額").ToString(), 5, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 5, Mid(dt(0)("公費分請求額").ToString(), 4, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 4, Mid(dt(0)("公費分請求額").ToString(), 3, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 3, Mid(dt(0)("公費分請求額").ToString(), 2, 1), IIf(Len(dt(0)("公費分請求額").ToString()) = 2, Left(dt(0)("公費分請求額").ToString(), 1), "")))))
                .Cells(55, 127) = IIf(dt(0)("公費分請求額").ToString() = 0, "", Right(dt(0)("公費分請求額").ToString(), 1))

            End If

            ' This block runs only when cell (40, 86) already holds text in the opened sheet.
            ' Unlike the blocks above, it does not test 公費分本人負担月額 for DBNull. Its five boxes
            ' follow the 利用者負担額 layout in the row held by xlExcel8.
            If .Cells(40, 86).Value <> "" Then
                .Cells(xlExcel8, 130) = IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 5, Left(dt(0)("公費分本人負担月額").ToString(), 1), "")
                .Cells(xlExcel8, 133) = IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 5, Mid(dt(0)("公費分本人負担月額").ToString(), 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 4, Left(dt(0)("公費分本人負担月額").ToString(), 1), ""))
                .Cells(xlExcel8, 136) = IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 5, Mid(dt(0)("公費分本人負担月額").ToString(), 3, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 4, Mid(dt(0)("公費分本人負担月額").ToString(), 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 3, Left(dt(0)("公費分本人負担月額").ToString(), 1), "")))
                .Cells(xlExcel8, 139) = IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 5, Mid(dt(0)("公費分本人負担月額").ToString(), 4, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 4, Mid(dt(0)("公費分本人負担月額").ToString(), 3, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 3, Mid(dt(0)("公費分本人負担月額").ToString(), 2, 1), IIf(Len(dt(0)("公費分本人負担月額").ToString()) = 2, Left(dt(0)("公費分本人負担月額").ToString(), 1), ""))))
                .Cells(xlExcel8, 142) = IIf(dt(0)("公費分本人負担月額").ToString() = 0, "", Right(dt(0)("公費分本人負担月額").ToString(), 1))

            End If

        End With

        ' Turns off Excel's prompts so that SaveAs can overwrite the file opened above without
        ' asking.
        Excel_APP.DisplayAlerts = False

        ' Version is a string, converted here for the numeric comparison. The save and close
        ' happen only on Excel 12 or later, which is the first version that reads and writes
        ' .xlsx.
        If Excel_APP.Version >= 12 Then
            '名前を付けて保存
            savePath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第十）(" + CStr(提供サービス_実績フォロー.氏名.Text) + "_" + CStr(提供サービス_実績フォロー.cbo実施年月.Text) + ").xlsx"

            ' ActiveWorkbook is wb here, since it is the only workbook this Excel instance opened.
            Excel_APP.ActiveWorkbook.SaveAs(savePath)

            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) saves any pending changes. Because SaveAs has just written the file,
            ' closing adds nothing and raises no prompt.
            Excel_APP.ActiveWorkbook.Close(True)

        End If
        ' Turns alert prompts back on for this Excel instance once the save is done.
        Excel_APP.DisplayAlerts = True

    End Sub


End Module
