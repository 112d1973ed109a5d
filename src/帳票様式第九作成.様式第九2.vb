' Fills the first sheet of an existing Excel workbook in the user's Documents (Personal) folder
' with treatment and specific-care figures for one person and month, then saves and closes it. The
' workbook name is built from the 氏名 and cbo実施年月 text on 提供サービス_実績フォロー. The data come from two
' queries on an .mdb file through OleDb: 様式第九 first, then 介護記録マスタ, both keyed by the same month
' and 整理番号. Numbers are split one digit per cell and right-aligned into rows of boxes, and any
' runtime error after the handler is armed jumps to L0, which closes without saving and quits
' Excel.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Partial Module 帳票様式第九作成
    Public Sub 様式第九2()
        Dim EXApp As New Excel.Application
        Dim EXBooks As Excel.Workbooks
        Dim EXBook As Excel.Workbook
        Dim FileName As String
        ' Holds the product of 特定診療単位数 and 回数, and later the public-funds count. Both counters are
        ' Integer, so a product beyond Integer range raises an error that On Error sends to L0.
        Dim xxxx As Integer
        ' Holds the public-funds units: the public count times 特定診療単位数.
        Dim xxxxー As Integer


        EXBooks = EXApp.Workbooks

        ' The same name is rebuilt at the SaveAs step, so the two expressions must stay in step or
        ' the save goes to a different file.
        FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第九）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly = False, so the sheet can be written back. This runs
        ' before On Error is set, so a missing file raises to the caller rather than reaching L0.
        EXBook = EXBooks.Open(FileName, , False)

        Dim objSheets As Excel.Sheets
        Dim objSheet As Excel.Worksheet
        'オブジェクトにシートを代入
        objSheets = EXBook.Worksheets

        'シートの選択
        objSheet = objSheets.Item(1)

        ' Excel stays hidden for the whole fill; the user only ever sees the saved file.
        EXApp.Visible = False
        EXApp.Visible = False
        ' One connection serves both queries and is closed only after the second Fill.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()
        ' OleDb binds ? placeholders by position, not by name, so the parameters must be added as
        ' 実施年月 and then 整理番号.
        Dim cmd As New OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =?", cn)
        cmd.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a number; non-numeric text becomes 0 and then matches 整理番号 0.
        cmd.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim dt As New DataTable
        cmd.Fill(dt)


        ' From here on, any error jumps to L0. That includes reading dt(0) when the query returned
        ' no rows.
        On Error GoTo L0


        With objSheet
            If IsDBNull(dt(0)("保険分特定治療利用者負担額")) = False Then

                ' The six boxes in columns 85 to 110 hold the amount right-aligned, and each box
                ' picks its digit according to the amount's length. For example, 1234 (length 4)
                ' gives "", "", "1", "2", "3", "4". IIf evaluates every branch, but Left and Mid
                ' on a short string return empty text, so no branch fails.
                .Cells(52, 85) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), "")
                .Cells(52, 90) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 5, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                .Cells(52, 95) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 4, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                .Cells(52, 100) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 3, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                .Cells(52, 105) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 2, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                ' The last box takes the final digit. When the amount is 0 it stays blank, so a
                ' zero amount leaves the whole row empty.
                .Cells(52, 110) = IIf(dt(0)("保険分特定治療利用者負担額").ToString = 0, "", Right(dt(0)("保険分特定治療利用者負担額").ToString, 1))
            End If

            If IsDBNull(dt(0)("公費分特定治療利用者負担額")) = False Then

                .Cells(52, 115) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), "")
                .Cells(52, 120) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 5, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                .Cells(52, 125) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 4, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                .Cells(52, 130) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 3, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                .Cells(52, 135) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 2, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                ' Unlike the insurance row, a zero public share writes 0 in the last box rather
                ' than leaving it blank.
                .Cells(52, 140) = IIf(dt(0)("公費分特定治療利用者負担額").ToString = 0, 0, Right(dt(0)("公費分特定治療利用者負担額").ToString, 1))
            End If

            '緊急時治療管理
            .Cells(29, 23) = IIf(IsDBNull(dt(0)("緊急時傷病名1").ToString), "", dt(0)("緊急時傷病名1").ToString)
            ' For a null column, ToString gives empty text, so a missing name leaves the cell
            ' empty.
            .Cells(30, 23) = IIf(IsDBNull(dt(0)("緊急時傷病名2").ToString), "", dt(0)("緊急時傷病名2").ToString)
            .Cells(31, 23) = IIf(IsDBNull(dt(0)("緊急時傷病名3").ToString), "", dt(0)("緊急時傷病名3").ToString)

            ' Characters 2–3, 5–6, 8 and the last character of the stored text fill the year,
            ' month and day box pairs. The stored text must keep that fixed layout or the wrong
            ' characters land in the boxes.
            If IsDBNull(dt(0)("緊急治療開始年月日1")) = False Then
                .Cells(29, 100) = Mid(dt(0)("緊急治療開始年月日1").ToString, 2, 1)
                .Cells(29, 105) = Mid(dt(0)("緊急治療開始年月日1").ToString, 3, 1)
                .Cells(29, 115) = Mid(dt(0)("緊急治療開始年月日1").ToString, 5, 1)
                .Cells(29, 120) = Mid(dt(0)("緊急治療開始年月日1").ToString, 6, 1)
                .Cells(29, 130) = Mid(dt(0)("緊急治療開始年月日1").ToString, 8, 1)
                .Cells(29, 135) = Right(dt(0)("緊急治療開始年月日1").ToString, 1)
            End If
            If IsDBNull(dt(0)("緊急治療開始年月日2")) = False Then
                .Cells(30, 100) = Mid(dt(0)("緊急治療開始年月日2").ToString, 2, 1)
                .Cells(30, 105) = Mid(dt(0)("緊急治療開始年月日2").ToString, 3, 1)
                .Cells(30, 115) = Mid(dt(0)("緊急治療開始年月日2").ToString, 5, 1)
                .Cells(30, 120) = Mid(dt(0)("緊急治療開始年月日2").ToString, 6, 1)
                .Cells(30, 130) = Mid(dt(0)("緊急治療開始年月日2").ToString, 8, 1)
                .Cells(30, 135) = Right(dt(0)("緊急治療開始年月日2").ToString, 1)
            End If
            If IsDBNull(dt(0)("緊急治療開始年月日3")) = False Then
                .Cells(31, 100) = Mid(dt(0)("緊急治療開始年月日3").ToString, 2, 1)
                .Cells(31, 105) = Mid(dt(0)("緊急治療開始年月日3").ToString, 3, 1)
                .Cells(31, 115) = Mid(dt(0)("緊急治療開始年月日3").ToString, 5, 1)
                .Cells(31, 120) = Mid(dt(0)("緊急治療開始年月日3").ToString, 6, 1)
                .Cells(31, 130) = Mid(dt(0)("緊急治療開始年月日3").ToString, 8, 1)
                .Cells(31, 135) = Right(dt(0)("緊急治療開始年月日3").ToString, 1)
            End If

            If IsDBNull(dt(0)("緊急時治療管理単位数計")) = False Then
                .Cells(32, 36) = dt(0)("緊急時治療管理単位数計").ToString
            End If
            If IsDBNull(dt(0)("緊急時治療管理単位数")) = False Then
                ' A zero unit count is shown as a blank cell rather than 0.
                .Cells(32, 54) = IIf(dt(0)("緊急時治療管理単位数").ToString = 0, "", dt(0)("緊急時治療管理単位数").ToString)
            End If
            If IsDBNull(dt(0)("緊急時治療管理日")) = False Then
                ' The day count fills two boxes. For example, 15 gives "1", "5", 7 gives "", "7",
                ' and 0 leaves both blank.
                .Cells(32, 72) = IIf(Len(dt(0)("緊急時治療管理日").ToString) = 2, Left(dt(0)("緊急時治療管理日").ToString, 1), "")
                .Cells(32, 76) = IIf(dt(0)("緊急時治療管理日").ToString = 0, "", Right(dt(0)("緊急時治療管理日").ToString, 1))
            End If

            If IsDBNull(dt(0)("リハビリテーション")) = False Then
                .Cells(33, 36) = dt(0)("リハビリテーション").ToString
            End If
            If IsDBNull(dt(0)("処置")) = False Then
                .Cells(34, 36) = dt(0)("処置").ToString
            End If
            If IsDBNull(dt(0)("手術")) = False Then
                .Cells(35, 36) = dt(0)("手術").ToString
            End If
            If IsDBNull(dt(0)("麻酔")) = False Then
                .Cells(36, 36) = dt(0)("麻酔").ToString
            End If
            If IsDBNull(dt(0)("放射線治療")) = False Then
                .Cells(37, 36) = dt(0)("放射線治療").ToString
            End If
            If IsDBNull(dt(0)("合計")) = False Then
                ' The total is written only when 合計 is not null, but its value is recomputed from
                ' the five items rather than copied. Val of a null item's empty text is 0, so 100
                ' + 20 + null + null + 5 gives 125.
                .Cells(38, 36) = IIf(IsDBNull(dt(0)("リハビリテーション").ToString) = True, 0, Val(dt(0)("リハビリテーション").ToString)) + IIf(IsDBNull(dt(0)("処置").ToString) = True, 0, Val(dt(0)("処置").ToString)) + IIf(IsDBNull(dt(0)("手術").ToString) = True, 0, Val(dt(0)("手術").ToString)) + IIf(IsDBNull(dt(0)("麻酔").ToString) = True, 0, Val(dt(0)("麻酔").ToString)) + IIf(IsDBNull(dt(0)("放射線治療").ToString) = True, 0, Val(dt(0)("放射線治療").ToString))
            End If
            If IsDBNull(dt(0)("往診日数")) = False Then
                ' Two boxes again, but here a zero count shows 0 in the right box.
                .Cells(39, 19) = IIf(Len(dt(0)("往診日数").ToString) = 2, Left(dt(0)("往診日数").ToString, 1), "")
                .Cells(39, 23) = Right(dt(0)("往診日数").ToString, 1)
            End If
            If IsDBNull(dt(0)("往診医療機関名")) = False Then
                .Cells(39, 44) = dt(0)("往診医療機関名").ToString
            End If
            If IsDBNull(dt(0)("通院日数")) = False Then
                .Cells(39, 91) = IIf(Len(dt(0)("通院日数").ToString) = 2, Left(dt(0)("通院日数").ToString, 1), "")
                .Cells(39, 95) = Right(dt(0)("通院日数").ToString, 1)
            End If
            If IsDBNull(dt(0)("通院医療機関名")) = False Then
                .Cells(39, 116) = dt(0)("通院医療機関名").ToString
            End If

            If IsDBNull(dt(0)("摘要")) = False Then
                ' The free-text summary goes in the wide cell at row 34, column 54.
                .Cells(34, 54) = dt(0)("摘要").ToString
            End If


            'ADO.NET・・・データセットオブジェクトの生成
            Dim cmd2 As New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND 整理番号 =?", cn)
            ' The same positional-parameter rule applies: month first, then 整理番号.
            cmd2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            cmd2.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
            Dim dt2 As New DataTable
            cmd2.Fill(dt2)
            ' After this line only the in-memory tables are used. An empty dt2 makes the dt2(0)
            ' reads below raise an error and jump to L0.
            cn.Close()

            .Cells(43, 16) = IIf(IsDBNull(dt2(0)("特定診療傷病名").ToString.ToString) = True, "", dt2(0)("特定診療傷病名").ToString.ToString)
            ' The first and last characters go into the two boxes, so a one-character value
            ' appears in both.
            .Cells(43, 6) = IIf(IsDBNull(dt2(0)("識別番号1").ToString.ToString) = True, "", Left(dt2(0)("識別番号1").ToString.ToString, 1))
            .Cells(43, 11) = IIf(IsDBNull(dt2(0)("識別番号1").ToString.ToString) = True, "", Right(dt2(0)("識別番号1").ToString.ToString, 1))
            .Cells(44, 6) = IIf(IsDBNull(dt2(0)("識別番号2").ToString.ToString) = True, "", Left(dt2(0)("識別番号2").ToString.ToString, 1))
            .Cells(44, 11) = IIf(IsDBNull(dt2(0)("識別番号2").ToString.ToString) = True, "", Right(dt2(0)("識別番号2").ToString.ToString, 1))
            .Cells(43, 16) = IIf(IsDBNull(dt2(0)("特定診療の内容").ToString.ToString) = True, "", dt2(0)("特定診療の内容").ToString.ToString)
            ' 特定診療単位数 fills four boxes in columns 44 to 56, right-aligned. For example, 250 gives
            ' "", "2", "5", "0".
            .Cells(43, 44) = IIf(Len(dt2(0)("特定診療単位数").ToString.ToString) = 4, Left(dt2(0)("特定診療単位数").ToString.ToString, 1), "")
            .Cells(43, 48) = IIf(Len(dt2(0)("特定診療単位数").ToString.ToString) = 4, Mid(dt2(0)("特定診療単位数").ToString.ToString, 2, 1), IIf(Len(dt2(0)("特定診療単位数").ToString.ToString) = 3, Left(dt2(0)("特定診療単位数").ToString.ToString, 1), ""))
            .Cells(43, 52) = IIf(Len(dt2(0)("特定診療単位数").ToString.ToString) = 4, Mid(dt2(0)("特定診療単位数").ToString.ToString, 3, 1), IIf(Len(dt2(0)("特定診療単位数").ToString.ToString) = 3, Mid(dt2(0)("特定診療単位数").ToString.ToString, 2, 1), IIf(Len(dt2(0)("特定診療単位数").ToString.ToString) = 2, Left(dt2(0)("特定診療単位数").ToString.ToString, 1), "")))
            .Cells(43, 56) = IIf(IsDBNull(dt2(0)("特定診療単位数").ToString.ToString) = True, "", Right(dt2(0)("特定診療単位数").ToString.ToString, 1))
            ' A zero or non-numeric unit count clears all four boxes, which overrides the digit
            ' written above.
            If Val(dt2(0)("特定診療単位数").ToString) = 0 Then
                .Cells(43, 44) = ""
                .Cells(43, 48) = ""
                .Cells(43, 52) = ""
                .Cells(43, 56) = ""
            End If


            ' 回数 fills two boxes, and a zero count leaves both blank.
            .Cells(43, 60) = IIf(Len(dt2(0)("回数").ToString.ToString) = 2, Left(dt2(0)("回数").ToString.ToString, 1), "")
            .Cells(43, 64) = IIf(Val(dt2(0)("回数").ToString) = 0, "", Right(dt2(0)("回数").ToString.ToString, 1))
            ' Val returns a Double, and the product is rounded into the Integer. For example, 1250
            ' units × 10 times gives 12500, which fills columns 68 to 84 as 1, 2, 5, 0, 0.
            xxxx = Val(dt2(0)("特定診療単位数").ToString.ToString) * Val(dt2(0)("回数").ToString.ToString)
            .Cells(43, 68) = IIf(Len(CStr(xxxx)) = 5, Left(xxxx, 1), "")

            .Cells(43, 72) = IIf(Len(CStr(xxxx)) = 5, Mid(xxxx, 2, 1), IIf(Len(CStr(xxxx)) = 4, Left(xxxx, 1), ""))
            .Cells(43, 76) = IIf(Len(CStr(xxxx)) = 5, Mid(xxxx, 3, 1), IIf(Len(CStr(xxxx)) = 3, Mid(xxxx, 2, 1), IIf(Len(CStr(xxxx)) = 2, Left(xxxx, 1), "")))
            .Cells(43, 80) = IIf(Len(CStr(xxxx)) = 5, Mid(xxxx, 4, 1), IIf(Len(CStr(xxxx)) = 3, Mid(xxxx, 3, 1), IIf(Len(CStr(xxxx)) = 2, Mid(xxxx, 2, 1), IIf(Len(CStr(xxxx)) = 2, Left(xxxx, 1), ""))))
            .Cells(43, 84) = IIf(IsDBNull(xxxx) = True, "", Right(xxxx, 1))
            ' A zero product blanks all five boxes.
            If CStr(xxxx) = 0 Then
                .Cells(43, 68) = ""
                .Cells(43, 72) = ""
                .Cells(43, 76) = ""
                .Cells(43, 80) = ""
                .Cells(43, 84) = ""
            End If

            ' The public-funds columns 88 to 112 are written only when the 公費1負担者番号 box on 利用者登録
            ' has text. Otherwise those cells keep whatever the template already holds.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' xxxx is reused here for the public count: 回数 times the public-days ratio,
                ' rounded when stored into the Integer. For example, 10 × 1 gives 10, which shows
                ' as "1", "0".
                xxxx = Val(dt2(0)("回数").ToString) * Val(利用者登録.txt公費日数の割合1.Text)
                .Cells(43, 88) = IIf(Len(CStr(xxxx)) = 2, Left(CStr(xxxx), 1), "")
                .Cells(43, 92) = IIf(IsDBNull(CStr(xxxx)) = True, "", Right(CStr(xxxx), 1))
                If xxxx = 0 Then
                    .Cells(43, 88) = ""
                    .Cells(43, 92) = ""
                End If


                提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50

                ' For example, a public count of 10 × 1250 units gives 12500. The five boxes from
                ' column 96 receive 1, 2, 5, 0, 0, and shorter values shift right the same way.
                xxxxー = xxxx * Val(dt2(0)("特定診療単位数").ToString.ToString)

                .Cells(43, 96) = IIf(Len(CStr(xxxxー)) = 5, Left(xxxxー, 1), "")

                .Cells(43, 100) = IIf(Len(CStr(xxxxー)) = 5, Mid(xxxxー, 2, 1), IIf(Len(CStr(xxxxー)) = 4, Left(xxxxー, 1), ""))
                .Cells(43, 104) = IIf(Len(CStr(xxxxー)) = 5, Mid(xxxxー, 3, 1), IIf(Len(CStr(xxxxー)) = 4, Mid(xxxxー, 2, 1), IIf(Len(CStr(xxxxー)) = 3, Left(xxxxー, 1), "")))
                .Cells(43, 108) = IIf(Len(CStr(xxxxー)) = 5, Mid(xxxxー, 4, 1), IIf(Len(CStr(xxxxー)) = 4, Mid(xxxxー, 3, 1), IIf(Len(CStr(xxxxー)) = 3, Mid(xxxxー, 2, 1), IIf(Len(CStr(xxxxー)) = 2, Left(xxxxー, 1), ""))))
                .Cells(43, 112) = IIf(IsDBNull(xxxxー) = True, "", Right(xxxxー, 1))
                If xxxxー = 0 Then
                    .Cells(43, 96) = ""
                    .Cells(43, 100) = ""
                    .Cells(43, 104) = ""
                    .Cells(43, 108) = ""
                    .Cells(43, 112) = ""
                End If
            End If


            ' The specific-care summary goes to column 116 of the same row.
            .Cells(43, 116) = IIf(IsDBNull(dt2(0)("特定診療摘要").ToString.ToString) = True, "", dt2(0)("特定診療摘要").ToString.ToString)


            ' The insurance total fills five right-aligned boxes in row 45. For example, 980 gives
            ' "", "", "9", "8", "0", and a zero leaves the row blank.
            If IsDBNull(dt(0)("保険分特定治療単位数合計")) = False Then
                .Cells(45, 68) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), "")
                .Cells(45, 72) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), ""))
                .Cells(45, 76) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 3, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), "")))
                .Cells(45, 80) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Mid(dt(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 3, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 2, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), ""))))
                .Cells(45, 84) = IIf(dt(0)("保険分特定治療単位数合計").ToString = 0, "", Right(dt(0)("保険分特定治療単位数合計").ToString, 1))
            End If
            ' A zero public total takes the Else branch, which blanks all five boxes explicitly so
            ' that no template content remains.
            If dt(0)("公費分特定治療単位数合計").ToString <> 0 Then
                .Cells(45, 96) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 5, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), "")
                .Cells(45, 100) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 4, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), ""))
                .Cells(45, 104) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0)("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 4, Mid(dt(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 3, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), "")))
                .Cells(45, 108) = IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 5, Mid(dt(0)("公費分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 4, Mid(dt(0)("公費分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 3, Mid(dt(0)("公費分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療単位数合計").ToString) = 2, Left(dt(0)("公費分特定治療単位数合計").ToString, 1), ""))))
                .Cells(45, 112) = Right(dt(0)("公費分特定治療単位数合計").ToString, 1)
            Else
                .Cells(45, 96) = ""
                .Cells(45, 100) = ""
                .Cells(45, 104) = ""
                .Cells(45, 108) = ""
                .Cells(45, 112) = ""
            End If
        End With



        ' With alerts off, SaveAs over the existing file does not stop to ask about overwriting.
        EXApp.DisplayAlerts = False
        ' Version is text such as "16.0" and is compared numerically. Saving and closing happen
        ' only for version 12 or later, the first version with the .xlsx format.
        If EXApp.Version >= 12 Then
            Dim sPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
            Dim filename3 As String

            filename3 = sPath & "\" & "施設サービス介護給付費明細書（様式第九）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            ' SaveAs writes the workbook back to the same path in Documents.
            EXApp.ActiveWorkbook.SaveAs(filename3)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Closing with SaveChanges:=True writes the file once more after the SaveAs.
            EXApp.ActiveWorkbook.Close(SaveChanges:=True)

        End If
        提供サービス_実績フォロー.ToolStripProgressBar1.Value = 90
        ' Alerts are restored before Quit so that the setting does not stay off in the Excel
        ' instance.
        EXApp.DisplayAlerts = True
        EXApp.Quit()
        帳票様式第九複数公費3作成.MRComObject(EXApp)
        ' Leaves the routine so that the normal path does not fall into the error handler below.
        Exit Sub
' Any error after On Error reaches this label.
L0:


        ' On error the workbook is closed without saving, so the file on disk keeps its contents
        ' from before this call.
        EXApp.ActiveWorkbook.Close(SaveChanges:=False)
        EXApp.Quit()
        帳票様式第九複数公費3作成.MRComObject(EXApp)

    End Sub
End Module
