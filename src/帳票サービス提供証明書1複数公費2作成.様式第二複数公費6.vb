' Fills one page block of an existing Excel workbook in the Documents folder with public-expense
' amounts for two payers, taken from the first 様式第二 row in an Access database and from text boxes
' on the 提供サービス_実績フォロー and 利用者登録 forms, so those forms must already hold the person, month, 整理番号
' and payer data. The method opens the workbook, queries the row, then loops twice: pass 1 writes
' row 54 for 公費1 and pass 2 writes row 118 for 公費2. Each amount is units × unit price × (payer
' rate × 100 − 保険給付率) / 100, truncated. Each amount is then spread one digit per cell across six
' cells. Fixed marker cells are set next, and the workbook is saved back over itself on Excel 12
' or later. Excel is always quit in the Finally block.
Partial Module 帳票サービス提供証明書1複数公費2作成

    Public Sub 様式第二複数公費6()
        Dim axApp As Microsoft.Office.Interop.Excel.Application
        Dim axWorkbooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim axWorkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim axWorksheets As Microsoft.Office.Interop.Excel.Sheets
        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim strFileName As String
        Dim axWorksheet As Microsoft.Office.Interop.Excel.Worksheet

        ' All five amount holders are Integer, so the whole-number Double returned by Int is
        ' stored exactly, but a result beyond Integer range throws an overflow.
        Dim intTime As Integer
        Dim sngWari As Integer
        Dim sngA As Integer
        Dim sngC As Integer
        Dim sngD As Integer
        Dim intLimit As Integer

        Dim i As Integer

        ' Excel is started before the Try, so a failure here skips the Finally; from the next line
        ' on, any exception still ends with Excel being quit.
        axApp = New Microsoft.Office.Interop.Excel.Application()
        Try
        axWorkbooks = axApp.Workbooks
        ' The name is built from the person's name and the month text and must match a workbook
        ' already in Documents; Open throws if it is missing. The same path is rebuilt for the
        ' save below.
        strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument False opens the workbook read-write, which the SaveAs to the same
        ' file needs.
        axWorkbook = axWorkbooks.Open(strFileName, , False)
        axWorksheets = axWorkbook.Worksheets
        axWorksheet = axWorksheets.Item(1)

        axApp.Visible = False
        axApp.Visible = False

        ' The connection stays open until the end of the normal path.
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        ' 整理番号 goes through Val, so only its leading number is pasted into the SQL text. 実施年月 is
        ' bound to the ? placeholder, which OleDb matches by position, not by name.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        da.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable()
        ' Only the first row is used; an empty result makes the dt(0) reads below throw.
        da.Fill(dt)

        ' Each block's six-digit amount fields use columns four apart and are right-aligned, so a
        ' shorter number leaves its leading cells blank.
        With axWorksheet
            '公費1
            For i = 1 To 2
                ' A null column becomes empty text through ToString, which Val reads as 0.
                ' Example: 1200 units × price 10.5 = 12600; rate "1" gives 100, and 100 − 保険給付率 90
                ' = 10; 12600 × 10 / 100 = 1260.
                sngWari = Int(((IIf(IsDBNull(dt(0)("公費分単位数11").ToString.ToString), 0, Val(dt(0)("公費分単位数11").ToString.ToString))) * (IIf(IsDBNull(dt(0)("単位数単価1").ToString.ToString), 0, Val(dt(0)("単位数単価1").ToString.ToString)))) * Int((Val(利用者登録.txt公費1給付率.Text) * 100 - Val(dt(0)("保険給付率").ToString.ToString))) / 100)
                If i = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' Both sides are compared as numbers, so the text prefix "21" matches 21.
                        ' The 公費1 amount is written only for these eight prefixes and only when a
                        ' 受給者番号 is entered.
                        If Left(利用者登録.txt公費1負担者番号.Text, 2) = 21 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 15 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 86 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 51 Or _
                           Left(利用者登録.txt公費1負担者番号.Text, 2) = 58 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 81 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 25 Or Left(利用者登録.txt公費1負担者番号.Text, 2) = 12 Then
                            If Not IsDBNull(sngWari) Then
                                ' For 1260, which has length 4, columns 25 and 29 stay blank, 33
                                ' gets "1", 37 gets "2", 41 gets "6" and 45 gets "0". Seven or
                                ' more digits leave every leading cell blank.
                                .Cells(54 + ((i - 1) * 64), 25).Value = IIf(Len(CStr(sngWari)) = 6, Left(sngWari, 1), "")
                                .Cells(54 + ((i - 1) * 64), 29).Value = IIf(Len(CStr(sngWari)) = 6, Mid(sngWari, 2, 1), IIf(Len(CStr(sngWari)) = 5, Left(sngWari, 1), ""))
                                .Cells(54 + ((i - 1) * 64), 33).Value = IIf(Len(CStr(sngWari)) = 6, Mid(sngWari, 3, 1), IIf(Len(CStr(sngWari)) = 5, Mid(sngWari, 2, 1), IIf(Len(CStr(sngWari)) = 4, Left(sngWari, 1), "")))
                                .Cells(54 + ((i - 1) * 64), 37).Value = IIf(Len(CStr(sngWari)) = 6, Mid(sngWari, 4, 1), IIf(Len(CStr(sngWari)) = 5, Mid(sngWari, 3, 1), IIf(Len(CStr(sngWari)) = 4, Mid(sngWari, 2, 1), IIf(Len(CStr(sngWari)) = 3, Left(sngWari, 1), ""))))
                                .Cells(54 + ((i - 1) * 64), 41).Value = IIf(Len(CStr(sngWari)) = 6, Mid(sngWari, 5, 1), IIf(Len(CStr(sngWari)) = 5, Mid(sngWari, 4, 1), IIf(Len(CStr(sngWari)) = 4, Mid(sngWari, 3, 1), IIf(Len(CStr(sngWari)) = 3, Mid(sngWari, 2, 1), IIf(Len(CStr(sngWari)) = 2, Left(sngWari, 1), "")))))
                                ' Unlike the other groups, a zero amount shows as 0 in the last
                                ' cell rather than blank.
                                .Cells(54 + ((i - 1) * 64), 45).Value = IIf(sngWari = 0, 0, Right(sngWari, 1))
                            End If
                        End If
                    End If
                End If

                ' On the 公費2 pass, the stored 公費請求額21 is copied to columns 121–141 of row 118, but
                ' only when a 公費2 受給者番号 is entered.
                If i = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        If Not IsDBNull(dt(0)("公費請求額21").ToString) Then
                            sngA = Val(dt(0)("公費請求額21").ToString)
                            ' The length comes from the Val-converted number, while this first
                            ' digit is taken from the raw text; the two agree when the text is
                            ' plain digits.
                            .Cells(54 + ((i - 1) * 64), 121).Value = IIf(Len(CStr(sngA)) = 6, Left(dt(0)("公費請求額21").ToString, 1), "")
                            .Cells(54 + ((i - 1) * 64), 125).Value = IIf(Len(CStr(sngA)) = 6, Mid(sngA, 2, 1), IIf(Len(CStr(sngA)) = 5, Left(sngA, 1), ""))
                            .Cells(54 + ((i - 1) * 64), 129).Value = IIf(Len(CStr(sngA)) = 6, Mid(sngA, 3, 1), IIf(Len(CStr(sngA)) = 5, Mid(sngA, 2, 1), IIf(Len(CStr(sngA)) = 4, Left(sngA, 1), "")))
                            .Cells(54 + ((i - 1) * 64), 133).Value = IIf(Len(CStr(sngA)) = 6, Mid(sngA, 4, 1), IIf(Len(CStr(sngA)) = 5, Mid(sngA, 3, 1), IIf(Len(CStr(sngA)) = 4, Mid(sngA, 2, 1), IIf(Len(CStr(sngA)) = 3, Left(sngA, 1), ""))))
                            .Cells(54 + ((i - 1) * 64), 137).Value = IIf(Len(CStr(sngA)) = 6, Mid(sngA, 5, 1), IIf(Len(CStr(sngA)) = 5, Mid(sngA, 4, 1), IIf(Len(CStr(sngA)) = 4, Mid(sngA, 3, 1), IIf(Len(CStr(sngA)) = 3, Mid(sngA, 2, 1), IIf(Len(CStr(sngA)) = 2, Left(sngA, 1), "")))))
                            ' A zero claim leaves all six cells blank.
                            .Cells(54 + ((i - 1) * 64), 141).Value = IIf(sngA = 0, "", Right(sngA, 1))
                        End If
                    End If
                End If

                ' On the 公費1 row, each of service types 2–4 that is present puts a 0 into the last
                ' cell of the 2nd, 3rd or 4th amount group (columns 69, 93, 117). On row 118 those
                ' groups are filled by intTime, sngC and sngD.
                If i = 1 Then
                    'サービス種類2があった場合分離証
                    If Not IsDBNull(dt(0)("サービス種類2")) Then
                        .Cells(54 + ((i - 1) * 64), 69) = 0
                    End If

                    'サービス種類3があった場合分離証
                    If Not IsDBNull(dt(0)("サービス種類3")) Then
                        .Cells(54 + ((i - 1) * 64), 93) = 0
                    End If
                    'サービス種類4があった場合分離証
                    If Not IsDBNull(dt(0)("サービス種類4")) Then
                        .Cells(54 + ((i - 1) * 64), 117) = 0
                    End If

                    ' 公費請求額11 is split on its raw text length, so any non-digit characters count
                    ' toward the six positions. Unlike the i = 2 claim, no 受給者番号 check guards
                    ' this.
                    If Not IsDBNull(dt(0)("公費請求額11").ToString) Then
                        .Cells(54 + ((i - 1) * 64), 121).Value = IIf(Len(dt(0)("公費請求額11").ToString) = 6, Left(dt(0)("公費請求額11").ToString, 1), "")
                        .Cells(54 + ((i - 1) * 64), 125).Value = IIf(Len(dt(0)("公費請求額11").ToString) = 6, Mid(dt(0)("公費請求額11").ToString, 2, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 5, Left(dt(0)("公費請求額11").ToString, 1), ""))
                        .Cells(54 + ((i - 1) * 64), 129).Value = IIf(Len(dt(0)("公費請求額11").ToString) = 6, Mid(dt(0)("公費請求額11").ToString, 3, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 5, Mid(dt(0)("公費請求額11").ToString, 2, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 4, Left(dt(0)("公費請求額11").ToString, 1), "")))
                        .Cells(54 + ((i - 1) * 64), 133).Value = IIf(Len(dt(0)("公費請求額11").ToString) = 6, Mid(dt(0)("公費請求額11").ToString, 4, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 5, Mid(dt(0)("公費請求額11").ToString, 3, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 4, Mid(dt(0)("公費請求額11").ToString, 2, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 3, Left(dt(0)("公費請求額11").ToString, 1), ""))))
                        .Cells(54 + ((i - 1) * 64), 137).Value = IIf(Len(dt(0)("公費請求額11").ToString) = 6, Mid(dt(0)("公費請求額11").ToString, 5, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 5, Mid(dt(0)("公費請求額11").ToString, 4, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 4, Mid(dt(0)("公費請求額11").ToString, 3, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 3, Mid(dt(0)("公費請求額11").ToString, 2, 1), IIf(Len(dt(0)("公費請求額11").ToString) = 2, Left(dt(0)("公費請求額11").ToString, 1), "")))))
                        ' The text is compared numerically with 0; a zero claim leaves the last
                        ' cell blank.
                        .Cells(54 + ((i - 1) * 64), 141).Value = IIf(dt(0)("公費請求額11").ToString = 0, "", Right(dt(0)("公費請求額11").ToString, 1))
                    End If
                End If

                If i = 2 Then
                    ' This is the same formula as the 公費1 amount but with the 公費2 rate. It fills
                    ' the first group on row 118 with no payer-code or 受給者番号 check. For example,
                    ' 1000 units × price 10, with a rate of 100 − 90 = 10, gives 1000.
                    intLimit = Int((IIf(IsDBNull(dt(0)("公費分単位数11").ToString.ToString), 0, Val(dt(0)("公費分単位数11").ToString.ToString))) * (IIf(IsDBNull(dt(0)("単位数単価1").ToString.ToString), 0, Val(dt(0)("単位数単価1").ToString.ToString))) * Int((Val(利用者登録.txt公費2給付率.Text) * 100 - Val(dt(0)("保険給付率").ToString.ToString))) / 100)
                    If Not IsDBNull(intLimit) Then
                        .Cells(54 + ((i - 1) * 64), 25).Value = IIf(Len(CStr(intLimit)) = 6, Left(intLimit, 1), "")
                        .Cells(54 + ((i - 1) * 64), 29).Value = IIf(Len(CStr(intLimit)) = 6, Mid(intLimit, 2, 1), IIf(Len(CStr(intLimit)) = 5, Left(intLimit, 1), ""))
                        .Cells(54 + ((i - 1) * 64), 33).Value = IIf(Len(CStr(intLimit)) = 6, Mid(intLimit, 3, 1), IIf(Len(CStr(intLimit)) = 5, Mid(intLimit, 2, 1), IIf(Len(CStr(intLimit)) = 4, Left(intLimit, 1), "")))
                        .Cells(54 + ((i - 1) * 64), 37).Value = IIf(Len(CStr(intLimit)) = 6, Mid(intLimit, 4, 1), IIf(Len(CStr(intLimit)) = 5, Mid(intLimit, 3, 1), IIf(Len(CStr(intLimit)) = 4, Mid(intLimit, 2, 1), IIf(Len(CStr(intLimit)) = 3, Left(intLimit, 1), ""))))
                        .Cells(54 + ((i - 1) * 64), 41).Value = IIf(Len(CStr(intLimit)) = 6, Mid(intLimit, 5, 1), IIf(Len(CStr(intLimit)) = 5, Mid(intLimit, 4, 1), IIf(Len(CStr(intLimit)) = 4, Mid(intLimit, 3, 1), IIf(Len(CStr(intLimit)) = 3, Mid(intLimit, 2, 1), IIf(Len(CStr(intLimit)) = 2, Left(intLimit, 1), "")))))
                        .Cells(54 + ((i - 1) * 64), 45).Value = IIf(intLimit = 0, "", Right(intLimit, 1))
                    End If

                    ' The second group uses the 公費分単位数12 units × 単位数単価2 at the 公費2 rate, written
                    ' to columns 49–69 of row 118.
                    intTime = Int((IIf(IsDBNull(dt(0)("公費分単位数12").ToString.ToString), 0, Val(dt(0)("公費分単位数12").ToString.ToString))) * (IIf(IsDBNull(dt(0)("単位数単価2").ToString.ToString), 0, Val(dt(0)("単位数単価2").ToString.ToString))) * Int((Val(利用者登録.txt公費2給付率.Text) * 100 - Val(dt(0)("保険給付率").ToString.ToString))) / 100)
                    If Not IsDBNull(intTime) Then
                        .Cells(54 + ((i - 1) * 64), 49).Value = IIf(Len(CStr(intTime)) = 6, Left(intTime, 1), "")
                        .Cells(54 + ((i - 1) * 64), 53).Value = IIf(Len(CStr(intTime)) = 6, Mid(intTime, 2, 1), IIf(Len(CStr(intTime)) = 5, Left(intTime, 1), ""))
                        .Cells(54 + ((i - 1) * 64), 57).Value = IIf(Len(CStr(intTime)) = 6, Mid(intTime, 3, 1), IIf(Len(CStr(intTime)) = 5, Mid(intTime, 2, 1), IIf(Len(CStr(intTime)) = 4, Left(intTime, 1), "")))
                        .Cells(54 + ((i - 1) * 64), 61).Value = IIf(Len(CStr(intTime)) = 6, Mid(intTime, 4, 1), IIf(Len(CStr(intTime)) = 5, Mid(intTime, 3, 1), IIf(Len(CStr(intTime)) = 4, Mid(intTime, 2, 1), IIf(Len(CStr(intTime)) = 3, Left(intTime, 1), ""))))
                        .Cells(54 + ((i - 1) * 64), 65).Value = IIf(Len(CStr(intTime)) = 6, Mid(intTime, 5, 1), IIf(Len(CStr(intTime)) = 5, Mid(intTime, 4, 1), IIf(Len(CStr(intTime)) = 4, Mid(intTime, 3, 1), IIf(Len(CStr(intTime)) = 3, Mid(intTime, 2, 1), IIf(Len(CStr(intTime)) = 2, Left(intTime, 1), "")))))
                        .Cells(54 + ((i - 1) * 64), 69).Value = IIf(intTime = 0, "", Right(intTime, 1))
                    End If

                    ' The third group uses 公費分単位数13 × 単位数単価3, written to columns 73–93.
                    sngC = Int((IIf(IsDBNull(dt(0)("公費分単位数13").ToString.ToString), 0, Val(dt(0)("公費分単位数13").ToString.ToString))) * (IIf(IsDBNull(dt(0)("単位数単価3").ToString.ToString), 0, Val(dt(0)("単位数単価3").ToString.ToString))) * Int((Val(利用者登録.txt公費2給付率.Text) * 100 - Val(dt(0)("保険給付率").ToString.ToString))) / 100)
                    If Not IsDBNull(sngC) Then
                        .Cells(54 + ((i - 1) * 64), 73).Value = IIf(Len(CStr(sngC)) = 6, Left(sngC, 1), "")
                        .Cells(54 + ((i - 1) * 64), 77).Value = IIf(Len(CStr(sngC)) = 6, Mid(sngC, 2, 1), IIf(Len(CStr(sngC)) = 5, Left(sngC, 1), ""))
                        .Cells(54 + ((i - 1) * 64), 81).Value = IIf(Len(CStr(sngC)) = 6, Mid(sngC, 3, 1), IIf(Len(CStr(sngC)) = 5, Mid(sngC, 2, 1), IIf(Len(CStr(sngC)) = 4, Left(sngC, 1), "")))
                        .Cells(54 + ((i - 1) * 64), 85).Value = IIf(Len(CStr(sngC)) = 6, Mid(sngC, 4, 1), IIf(Len(CStr(sngC)) = 5, Mid(sngC, 3, 1), IIf(Len(CStr(sngC)) = 4, Mid(sngC, 2, 1), IIf(Len(CStr(sngC)) = 3, Left(sngC, 1), ""))))
                        .Cells(54 + ((i - 1) * 64), 89).Value = IIf(Len(CStr(sngC)) = 6, Mid(sngC, 5, 1), IIf(Len(CStr(sngC)) = 5, Mid(sngC, 4, 1), IIf(Len(CStr(sngC)) = 4, Mid(sngC, 3, 1), IIf(Len(CStr(sngC)) = 3, Mid(sngC, 2, 1), IIf(Len(CStr(sngC)) = 2, Left(sngC, 1), "")))))
                        .Cells(54 + ((i - 1) * 64), 93).Value = IIf(sngC = 0, "", Right(sngC, 1))
                    End If

                    ' The fourth group uses 公費分単位数14 × 単位数単価4, written to columns 97–117.
                    sngD = Int((IIf(IsDBNull(dt(0)("公費分単位数14").ToString.ToString), 0, Val(dt(0)("公費分単位数14").ToString.ToString))) * (IIf(IsDBNull(dt(0)("単位数単価4").ToString.ToString), 0, Val(dt(0)("単位数単価4").ToString.ToString))) * Int((Val(利用者登録.txt公費2給付率.Text) * 100 - Val(dt(0)("保険給付率").ToString.ToString))) / 100)
                    If Not IsDBNull(sngD) Then
                        .Cells(54 + ((i - 1) * 64), 97).Value = IIf(Len(CStr(sngD)) = 6, Left(sngD, 1), "")
                        .Cells(54 + ((i - 1) * 64), 101).Value = IIf(Len(CStr(sngD)) = 6, Mid(sngD, 2, 1), IIf(Len(CStr(sngD)) = 5, Left(sngD, 1), ""))
                        .Cells(54 + ((i - 1) * 64), 105).Value = IIf(Len(CStr(sngD)) = 6, Mid(sngD, 3, 1), IIf(Len(CStr(sngD)) = 5, Mid(sngD, 2, 1), IIf(Len(CStr(sngD)) = 4, Left(sngD, 1), "")))
                        .Cells(54 + ((i - 1) * 64), 109).Value = IIf(Len(CStr(sngD)) = 6, Mid(sngD, 4, 1), IIf(Len(CStr(sngD)) = 5, Mid(sngD, 3, 1), IIf(Len(CStr(sngD)) = 4, Mid(sngD, 2, 1), IIf(Len(CStr(sngD)) = 3, Left(sngD, 1), ""))))
                        .Cells(54 + ((i - 1) * 64), 113).Value = IIf(Len(CStr(sngD)) = 6, Mid(sngD, 5, 1), IIf(Len(CStr(sngD)) = 5, Mid(sngD, 4, 1), IIf(Len(CStr(sngD)) = 4, Mid(sngD, 3, 1), IIf(Len(CStr(sngD)) = 3, Mid(sngD, 2, 1), IIf(Len(CStr(sngD)) = 2, Left(sngD, 1), "")))))
                        .Cells(54 + ((i - 1) * 64), 117).Value = IIf(sngD = 0, "", Right(sngD, 1))
                    End If

                End If
            Next

            ' Rows 64 and 128 sit ten rows below each block's amount row, and both get 2 in column
            ' 119.
            For x As Integer = 1 To 2
                .Cells(64 + ((x - 1) * 64), 119) = 2
            Next

            ' Column 132 gets 1 in the first block and 2 in the second.
            .Cells(64, 132) = 1
            .Cells(128, 132) = 2
        End With

        'テンポラリのExcelシートは保存しないので終了時の警告を非表示にする
        axApp.DisplayAlerts = False
        ' Version is text such as "16.0", compared here as a number. Below 12 nothing is saved,
        ' and Quit with alerts off discards the edits.
        If axApp.Version >= 12.0 Then
            '2007以降だったら
            strFileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) + "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx" '上書き用のファイル名を作る
            ' This writes over the same file that was opened, keeping the .xlsx name.
            axApp.ActiveWorkbook.SaveAs(strFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs the workbook points at the Documents file, so saving on close writes
            ' there again.
            axApp.ActiveWorkbook.Close(True) 'ここは普通に上書き保存
        End If
        ' The Finally block sets alerts back to False before Quit, so no save prompt can appear.
        axApp.DisplayAlerts = True
        ' The connection is closed only here on the normal path; the Finally block deals with
        ' Excel alone.
        cn.Close()
        Finally
            ' This runs whether or not an error occurred, so Excel is always quit without
            ' prompting, and anything not yet saved is lost.
            axApp.DisplayAlerts = False
            axApp.Quit()
            MRComObject(axApp)
        End Try

    End Sub

End Module
