' Fills one client's monthly certificate workbook with figures from a local Access database. The
' client name, month and 整理番号 are read from the 提供サービス_実績フォロー form, and the public-funding fields
' from 利用者登録. The code opens the workbook in a hidden Excel instance and reads one row each from
' 様式第九 and 介護記録マスタ for that month and 整理番号. It writes the values into the first worksheet, mostly
' one digit per cell and right-aligned, then saves the workbook over itself. Cleanup then runs in
' a fixed order: close the workbook, close the connection, quit Excel, then MRComObject. Any error
' after the queries start skips to a handler that closes the workbook without saving.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop

Partial Module 帳票サービス提供証明書18作成

    ''' <summary>
    ''' Runs start to finish with no parameters and returns nothing. Callers must fill 氏名, cbo実施年月
    ''' and txt整理番号 first, because they select both the workbook file and the database rows.
    ''' </summary>
    Public Sub 様式第九2()

        Dim cnn As System.Data.OleDb.OleDbConnection = Nothing
        Dim da As System.Data.OleDb.OleDbDataAdapter = Nothing
        Dim dt As System.Data.DataTable
        Dim gyosha As System.Data.DataTable
        Dim xl As Excel.Application = Nothing
        Dim Wb As Excel.Workbook
        Dim Wbs As Excel.Workbooks
        Dim PathName As String
        Dim Ws As Excel.Worksheet
        Dim Wss As Excel.Sheets
        ' Scratch total that is reused. It first holds units times count, then the public share of
        ' the count, then the public share of the units. Its earlier value is overwritten at each
        ' stage.
        Dim itj As Integer

        xl = New Excel.Application  '新しいインスタンスを作成。
        Wbs = xl.Workbooks

        ' The file name embeds the client name and the month text exactly as typed. The save step
        ' later rebuilds the same path.
        PathName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書18(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The form must already exist in Documents with the client's name and month. On Error is not
        ' active yet, so a missing file raises an exception to the caller.
        Wb = Wbs.Open(PathName, , False)

        Wss = Wb.Worksheets
        ' Only the first worksheet is filled, and every cell address below is relative to it.
        Ws = CType(Wss.Item(1), Excel.Worksheet)

        ' The new instance stays hidden, so the user never sees the workbook while it is being
        ' filled.
        xl.Visible = False
        xl.Visible = False


        ' Uses the Jet 4.0 provider with a fixed database path. Both queries below share this
        ' connection until it is closed on either exit path.
        cnn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnn.Open()


        ' 実施年月 is bound as a positional OleDb parameter. 整理番号 is run through Val and concatenated
        ' into the SQL as a number, so non-numeric text becomes 0.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable
        ' Fill leaves dt empty when no row matches. The first dt(0) access then raises an error
        ' that the handler below catches.
        da.Fill(dt)

        '******************************************************************************************************
        'サービス
        '******************************************************************************************************

        On Error GoTo linePassEx1

        With Ws

            ' Writes the amount right-aligned across six cells, five columns apart. For example,
            ' "350" leaves 85, 90 and 95 blank and writes 3, 5 and 0 into 100, 105 and 110.
            If IsDBNull(dt(0)("保険分特定治療利用者負担額")) = False Then
                .Cells(52, 85) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), "")
                .Cells(52, 90) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 5, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                .Cells(52, 95) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 4, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                .Cells(52, 100) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 3, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                .Cells(52, 105) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(dt(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString) = 2, Left(dt(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                ' The string is compared numerically with 0, so a zero amount leaves the units
                ' cell blank as well as the others.
                .Cells(52, 110) = IIf(dt(0)("保険分特定治療利用者負担額").ToString = 000000, "", Right(dt(0)("保険分特定治療利用者負担額").ToString, 1))
            End If


            ' Uses the same six-digit right-aligned split as the insured amount above, but in
            ' columns 115 to 140.
            If IsDBNull(dt(0)("公費分特定治療利用者負担額")) = False Then
                .Cells(52, 115) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), "")
                .Cells(52, 120) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 5, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                .Cells(52, 125) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 4, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                .Cells(52, 130) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 3, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                .Cells(52, 135) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(dt(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString) = 2, Left(dt(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                .Cells(52, 140) = IIf(dt(0)("公費分特定治療利用者負担額").ToString = 000000, "", Right(dt(0)("公費分特定治療利用者負担額").ToString, 1))
            End If


            ' DBNull.ToString yields an empty string, so a null diagnosis name writes a blank
            ' cell.
            .Cells(29, 23) = IIf(IsDBNull(dt(0)("緊急時傷病名1").ToString) = True, "", dt(0)("緊急時傷病名1").ToString)
            .Cells(30, 23) = IIf(IsDBNull(dt(0)("緊急時傷病名2").ToString) = True, "", dt(0)("緊急時傷病名2").ToString)
            .Cells(31, 23) = IIf(IsDBNull(dt(0)("緊急時傷病名3").ToString) = True, "", dt(0)("緊急時傷病名3").ToString)

            ' Copies characters 2, 3, 5, 6 and 8, plus the last character, of the stored value
            ' into six cells of the row. The other positions are not written.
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
                ' A stored zero prints as a blank instead of "0".
                .Cells(32, 54) = IIf(dt(0)("緊急時治療管理単位数").ToString = 0, "", dt(0)("緊急時治療管理単位数").ToString)
            End If

            If IsDBNull(dt(0)("緊急時治療管理日")) = False Then
                ' A two-character day is split into tens and units. A one-character day leaves the
                ' tens cell blank, and a zero day blanks both cells.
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

            ' 合計 only decides whether the total is written. The value itself is the sum of the
            ' five items above, with a null item counting as Val("") = 0. For example, 120, null,
            ' 30, null and null gives 150.
            If IsDBNull(dt(0)("合計")) = False Then

                .Cells(38, 36) = IIf(IsDBNull(dt(0)("リハビリテーション").ToString) = True, 0, Val(dt(0)("リハビリテーション").ToString)) + IIf(IsDBNull(dt(0)("処置").ToString) = True, 0, Val(dt(0)("処置").ToString)) + IIf(IsDBNull(dt(0)("手術").ToString) = True, 0, Val(dt(0)("手術").ToString)) + IIf(IsDBNull(dt(0)("麻酔").ToString) = True, 0, Val(dt(0)("麻酔").ToString)) + IIf(IsDBNull(dt(0)("放射線治療").ToString) = True, 0, Val(dt(0)("放射線治療").ToString))

            End If

            If IsDBNull(dt(0)("往診日数")) = False Then
                ' Days are split into a tens cell and a units cell, and a single-digit count
                ' leaves the tens cell blank.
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
                .Cells(34, 54) = dt(0)("摘要").ToString
            End If

            ' Reuses the same month parameter and 整理番号 against 介護記録マスタ. An empty result makes
            ' gyosha(0) raise an error, which goes to the handler.
            da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn)
            da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            gyosha = New DataTable
            da.Fill(gyosha)

            ' Cell (43,16) is written again below with 特定診療の内容, and that later write is the value
            ' that remains.
            .Cells(43, 16) = IIf(IsDBNull(gyosha(0)("特定診療傷病名").ToString.ToString) = True, "", gyosha(0)("特定診療傷病名").ToString.ToString)

            ' Only the first and last characters of each identifier are placed, in columns 6 and
            ' 11.
            .Cells(43, 6) = IIf(IsDBNull(gyosha(0)("識別番号1").ToString.ToString) = True, "", Left(gyosha(0)("識別番号1").ToString.ToString, 1))
            .Cells(43, 11) = IIf(IsDBNull(gyosha(0)("識別番号1").ToString.ToString) = True, "", Right(gyosha(0)("識別番号1").ToString.ToString, 1))

            .Cells(44, 6) = IIf(IsDBNull(gyosha(0)("識別番号2").ToString.ToString) = True, "", Left(gyosha(0)("識別番号2").ToString.ToString, 1))
            .Cells(44, 11) = IIf(IsDBNull(gyosha(0)("識別番号2").ToString.ToString) = True, "", Right(gyosha(0)("識別番号2").ToString.ToString, 1))

            .Cells(43, 16) = IIf(IsDBNull(gyosha(0)("特定診療の内容").ToString.ToString) = True, "", gyosha(0)("特定診療の内容").ToString.ToString)


            ' Units are split across four cells, right-aligned. For example, "250" leaves 44 blank
            ' and writes 2, 5 and 0 into 48, 52 and 56.
            .Cells(43, 44) = IIf(Len(gyosha(0)("特定診療単位数").ToString.ToString) = 4, Left(gyosha(0)("特定診療単位数").ToString.ToString, 1), "")
            .Cells(43, 48) = IIf(Len(gyosha(0)("特定診療単位数").ToString.ToString) = 4, Mid(gyosha(0)("特定診療単位数").ToString.ToString, 2, 1), IIf(Len(gyosha(0)("特定診療単位数").ToString.ToString) = 3, Left(gyosha(0)("特定診療単位数").ToString.ToString, 1), ""))
            .Cells(43, 52) = IIf(Len(gyosha(0)("特定診療単位数").ToString.ToString) = 4, Mid(gyosha(0)("特定診療単位数").ToString.ToString, 3, 1), IIf(Len(gyosha(0)("特定診療単位数").ToString.ToString) = 3, Mid(gyosha(0)("特定診療単位数").ToString.ToString, 2, 1), IIf(Len(gyosha(0)("特定診療単位数").ToString.ToString) = 2, Left(gyosha(0)("特定診療単位数").ToString.ToString, 1), "")))
            .Cells(43, 56) = IIf(IsDBNull(gyosha(0)("特定診療単位数").ToString.ToString) = True, "", Right(gyosha(0)("特定診療単位数").ToString.ToString, 1))
            ' Zero units blank all four unit cells, whatever the split wrote.
            If Val(gyosha(0)("特定診療単位数").ToString) = 0 Then
                .Cells(43, 44) = ""
                .Cells(43, 48) = ""
                .Cells(43, 52) = ""
                .Cells(43, 56) = ""
            End If

            '回数
            .Cells(43, 60) = IIf(Len(gyosha(0)("回数").ToString.ToString) = 2, Left(gyosha(0)("回数").ToString.ToString, 1), "")
            ' A zero count leaves the units cell blank. Only a two-character count fills the tens
            ' cell.
            .Cells(43, 64) = IIf(Val(gyosha(0)("回数").ToString) = 0, "", Right(gyosha(0)("回数").ToString.ToString, 1))

            ' Val returns Double, and assigning the product to the Integer rounds it. For example,
            ' 250 units times a count of 3 gives 750.
            itj = Val(gyosha(0)("特定診療単位数").ToString.ToString) * Val(gyosha(0)("回数").ToString.ToString)

            .Cells(43, 68) = IIf(Len(CStr(itj)) = 5, Left(itj, 1), "")
            .Cells(43, 72) = IIf(Len(CStr(itj)) = 5, Mid(itj, 2, 1), IIf(Len(CStr(itj)) = 4, Left(itj, 1), ""))
            .Cells(43, 76) = IIf(Len(CStr(itj)) = 5, Mid(itj, 3, 1), IIf(Len(CStr(itj)) = 3, Mid(itj, 2, 1), IIf(Len(CStr(itj)) = 2, Left(itj, 1), "")))
            .Cells(43, 80) = IIf(Len(CStr(itj)) = 5, Mid(itj, 4, 1), IIf(Len(CStr(itj)) = 3, Mid(itj, 3, 1), IIf(Len(CStr(itj)) = 2, Mid(itj, 2, 1), IIf(Len(CStr(itj)) = 2, Left(itj, 1), ""))))
            .Cells(43, 84) = IIf(IsDBNull(itj) = True, "", Right(itj, 1))

            ' CStr(itj) is compared numerically with 0, so a zero product blanks all five total
            ' cells.
            If CStr(itj) = 0 Then
                .Cells(43, 68) = "" : .Cells(43, 72) = ""
                .Cells(43, 76) = "" : .Cells(43, 80) = ""
                .Cells(43, 84) = ""
            End If

            ' The public-funding columns are filled only when a first public payer number is
            ' entered on 利用者登録. Otherwise they keep whatever the workbook already holds.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' Public days are the count times the ratio text on 利用者登録. For example, a count of
                ' 3 with a ratio of 1 gives 3, which is written as a blank tens cell and 3 in the
                ' units cell.
                itj = Val(gyosha(0)("回数").ToString) * Val(利用者登録.txt公費日数の割合1.Text)  '日数（回数）

                .Cells(43, 88) = IIf(Len(CStr(itj)) = 2, Left(CStr(itj), 1), "")
                .Cells(43, 92) = IIf(IsDBNull(CStr(itj)) = True, "", Right(CStr(itj), 1))

                If itj = 0 Then
                    .Cells(43, 88) = "" : .Cells(43, 92) = ""
                End If

                提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50

                ' Turns the public day count into public units. For example, 3 times 250 is 750,
                ' which leaves 96 and 100 blank and writes 7, 5 and 0 into 104, 108 and 112.
                itj = itj * Val(gyosha(0)("特定診療単位数").ToString.ToString)

                .Cells(43, 96) = IIf(Len(CStr(itj)) = 5, Left(itj, 1), "")
                .Cells(43, 100) = IIf(Len(CStr(itj)) = 5, Mid(itj, 2, 1), IIf(Len(CStr(itj)) = 4, Left(itj, 1), ""))
                .Cells(43, 104) = IIf(Len(CStr(itj)) = 5, Mid(itj, 3, 1), IIf(Len(CStr(itj)) = 4, Mid(itj, 2, 1), IIf(Len(CStr(itj)) = 3, Left(itj, 1), "")))
                .Cells(43, 108) = IIf(Len(CStr(itj)) = 5, Mid(itj, 4, 1), IIf(Len(CStr(itj)) = 4, Mid(itj, 3, 1), IIf(Len(CStr(itj)) = 3, Mid(itj, 2, 1), IIf(Len(CStr(itj)) = 2, Left(itj, 1), ""))))
                .Cells(43, 112) = IIf(IsDBNull(itj) = True, "", Right(itj, 1))

                ' A zero public total blanks all five cells.
                If itj = 0 Then
                    .Cells(43, 96) = "" : .Cells(43, 100) = ""
                    .Cells(43, 104) = "" : .Cells(43, 108) = ""
                    .Cells(43, 112) = ""
                End If

            End If

            .Cells(43, 116) = IIf(IsDBNull(gyosha(0)("特定診療摘要").ToString.ToString) = True, "", gyosha(0)("特定診療摘要").ToString.ToString)

            ' Uses a five-digit right-aligned split of the insured unit total into row 45, columns
            ' 68 to 84. A zero total leaves the units cell blank.
            If IsDBNull(dt(0)("保険分特定治療単位数合計")) = False Then
                .Cells(45, 68) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), "")
                .Cells(45, 72) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), ""))
                .Cells(45, 76) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 3, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), "")))
                .Cells(45, 80) = IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 5, Mid(dt(0)("保険分特定治療単位数合計").ToString, 4, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 4, Mid(dt(0)("保険分特定治療単位数合計").ToString, 3, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 3, Mid(dt(0)("保険分特定治療単位数合計").ToString, 2, 1), IIf(Len(dt(0)("保険分特定治療単位数合計").ToString) = 2, Left(dt(0)("保険分特定治療単位数合計").ToString, 1), ""))))
                .Cells(45, 84) = IIf(dt(0)("保険分特定治療単位数合計").ToString = 000000, "", Right(dt(0)("保険分特定治療単位数合計").ToString, 1))
            End If

            ' A non-zero public total is split the same way into columns 96 to 112. A zero total
            ' explicitly blanks those cells.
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

        ' Suppresses Excel's prompt when SaveAs writes over the file that was opened.
        xl.DisplayAlerts = False

        ' xl.Version is a string, compared here as a number. When it is below 12, the workbook is
        ' neither saved nor closed here, and Quit runs with it still open and unsaved.
        If xl.Version >= 12 Then

            ' Saved in Documents with the same file name as the form, so the form file is saved back
            ' in place.
            PathName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書18(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is Wb, because this new instance has opened no other workbook.
            xl.ActiveWorkbook.SaveAs(PathName)

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Closing after SaveAs writes the workbook once more and releases it before Quit.
            xl.ActiveWorkbook.Close(SaveChanges:=True)

        End If

        提供サービス_実績フォロー.ToolStripProgressBar1.Value = 90

        ' DisplayAlerts is restored before Quit, on the normal path only.
        xl.DisplayAlerts = True
        cnn.Close()
        xl.Quit()
        ' MRComObject is called only after Quit, and on both exit paths.
        MRComObject(xl)


        Exit Sub
' Reached from any error; the progress-bar update and the DisplayAlerts reset above are skipped.
linePassEx1:

        ' Discards everything written into the sheet, so the file on disk keeps its previous
        ' contents. The progress bar and cursor are left as they were.
        xl.ActiveWorkbook.Close(SaveChanges:=False)
        cnn.Close()
        xl.Quit()
        MRComObject(xl)

    End Sub


End Module
