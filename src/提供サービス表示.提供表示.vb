' Loads one care recipient's service records for a chosen month from the Jet database and shows
' them in DataGridView2 of the 提供サービス_実績フォロー form, with unit and public-expense figures. The
' recipient number comes from txt整理番号, the month from cbo実施年月, and the ratio and 特定疾患 options from
' the 利用者登録 form. Each row's figures are recomputed in the grid. Then public-expense columns are
' zeroed for service codes outside the set allowed for the prefix of the recipient's first
' 公費負担者番号. Only after that is the grid sorted by service code, because the rule loops pair grid
' rows with query rows by position.
Partial Module 提供サービス表示

    ''' <summary>
    ''' When the recipient number box is empty nothing runs, so the grid keeps whatever it showed
    ''' before. Each Fill opens the closed connection itself and closes it again afterwards.
    ''' </summary>
    Public Sub 提供表示()
        'データベース
        Dim DB As New _
    OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' tbl1 supplies 公費負担者番号1. tbl2 supplies 特定診療有. tbl3 decides whether anything is shown and
        ' supplies 緊急時診療有 for one rule block.
        Dim Ad1 As OleDb.OleDbDataAdapter
        Dim Ad2 As OleDb.OleDbDataAdapter
        Dim Ad3 As OleDb.OleDbDataAdapter
        Dim tbl1 As DataTable
        Dim tbl2 As DataTable
        Dim tbl3 As DataTable

        If 提供サービス_実績フォロー.txt整理番号.Text <> "" Then
            '利用者情報読み込み
            Ad1 = New OleDb.OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), DB)
            tbl1 = New DataTable
            ' tbl1(0) is read later, so once 介護記録サブ rows exist the number also needs a row in
            ' 共通項目.
            Ad1.Fill(tbl1)

            '介護利用者情報の読み込み
            Ad2 = New OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), DB)
            tbl2 = New DataTable
            Ad2.Fill(tbl2)

            '請求書サブ読み込み
            Ad3 = New OleDb.OleDbDataAdapter("SELECT * FROM 介護記録サブ WHERE 実施年月 =? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), DB)
            ' The month is passed as the combobox text into the single positional parameter, so it
            ' must be written the same way as the stored 実施年月 values.
            Ad3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            tbl3 = New DataTable
            Ad3.Fill(tbl3)

            ' With no records for the month the grid is emptied, so no lines of another recipient or
            ' month stay on it.
            If tbl3.Rows.Count > 0 Then
                Dim Adapter10 As System.Data.OleDb.OleDbDataAdapter


                ' Each 介護記録サブ row is joined to its 共通項目 row and its service-code master row, so
                ' records whose code is missing from 介護給付費単位数サービスコード are left out. GROUP BY over
                ' every output column merges fully identical lines into one. HAVING then keeps
                ' only the chosen month and number. The SELECT order fixes the column positions
                ' used below: 2 サービスコード, 3 単位数, 4 回数, 5 サービス単位数, 6 公費分回数, 7 公費対象単位数.
                Adapter10 = New System.Data.OleDb.OleDbDataAdapter( _
    "SELECT [時間帯開始] + '～' + [時間帯終了] AS 時間帯, 介護給付費単位数サービスコード.[サービス内容略称], 介護記録サブ.[サービスコード], 介護記録サブ.[合成単位数] AS 単位数, 介護記録サブ.[実績計] AS 回数, 介護記録サブ.[合成単位数]*介護記録サブ.[実績計] AS サービス単位数, 介護記録サブ.[実績計]*共通項目.[公費日数の割合1] AS 公費分回数, 介護記録サブ.[合成単位数]*介護記録サブ.[実績計]*共通項目.[公費日数の割合1] AS 公費対象単位数, 介護記録サブ.整理番号, 介護記録サブ.実施年月, 介護記録サブ.摘要, 介護記録サブ.算定単位, 介護記録サブ.割引率 FROM 共通項目 INNER JOIN (介護給付費単位数サービスコード INNER JOIN 介護記録サブ ON 介護給付費単位数サービスコード.サービスコード = 介護記録サブ.サービスコード) ON 共通項目.整理番号 = 介護記録サブ.整理番号 GROUP BY [時間帯開始] + '～' + [時間帯終了], 介護給付費単位数サービスコード.[サービス内容略称], 介護記録サブ.[サービスコード], 介護記録サブ.[合成単位数], 介護記録サブ.[実績計], 介護記録サブ.[合成単位数]*介護記録サブ.[実績計], 介護記録サブ.[実績計]*共通項目.[公費日数の割合1], 介護記録サブ.[合成単位数]*介護記録サブ.[実績計]*共通項目.[公費日数の割合1], 介護記録サブ.整理番号, 介護記録サブ.実施年月, 介護記録サブ.摘要, 介護記録サブ.算定単位, 介護記録サブ.割引率, 共通項目.氏名 HAVING 介護記録サブ.実施年月=? AND 介護記録サブ.整理番号=? ORDER BY 介護記録サブ.整理番号", DB)
                ' Order must stay 実施年月 then 整理番号 to match the two ? in the HAVING clause.
                Adapter10.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                Adapter10.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
                Dim tbl10 As New DataTable
                ' The grid's DataSource is set to Nothing before tbl10 is bound, which drops the
                ' previous binding and the columns it generated.
                Adapter10.Fill(tbl10)

                提供サービス_実績フォロー.DataGridView2.DataSource = Nothing
                提供サービス_実績フォロー.DataGridView2.DataSource = tbl10
                ' The widths are set by index for the 13 columns in SELECT order; adding or moving
                ' a selected column shifts every width after it.
                With 提供サービス_実績フォロー.DataGridView2
                    .Columns(0).Width = 80
                    .Columns(1).Width = 250
                    .Columns(2).Width = 100
                    .Columns(3).Width = 70
                    .Columns(4).Width = 60
                    .Columns(5).Width = 110
                    .Columns(6).Width = 110
                    .Columns(7).Width = 140
                    .Columns(8).Width = 100
                    .Columns(9).Width = 100
                    .Columns(10).Width = 100
                    .Columns(11).Width = 80
                    .Columns(12).Width = 100
                End With

                Dim i As Integer = 0
                ' These loops overwrite the SQL-computed figures in the grid cells. 公費分回数 here
                ' uses the ratio typed on 利用者登録, not the 共通項目 ratio that the query used.
                For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                    ' The last row is the blank new-entry row: it has no record behind it to take values.
                    If 提供サービス_実績フォロー.DataGridView2.Rows(i).IsNewRow Then Exit For
                    ' A code ending in 8000 has its 単位数 moved into サービス単位数, and 単位数 and 回数 are set
                    ' to 0: 単位数 300 with 回数 1 becomes 300, 0, 0. Columns 6 and 7 keep their query
                    ' values. Other rows are recomputed; for example 単位数 250, 回数 8 and ratio 0.5
                    ' give サービス単位数 2000, 公費分回数 4 and 公費対象単位数 1000. An empty ratio box makes both
                    ' public columns 0.
                    If 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value Like "*8000" Then
                        提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value = _
                                    提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value
                        提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value = 0
                        提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value = 0
                    Else
                        '単位数計
                        提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value = _
                        提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value * 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value
                        '公費分回数
                        提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value = Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) * _
                                    IIf(利用者登録.txt公費日数の割合1.Text = "", 0, Val(利用者登録.txt公費日数の割合1.Text))
                        '公費対象単位数
                        提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value = _
                        Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) * Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)
                    End If

                Next


                ' Every block below is a separate If on the first two characters of 公費負担者番号1 from
                ' tbl1(0). Each one zeroes 公費分回数 and 公費対象単位数 on rows whose 公費分回数 is above 0 and
                ' whose サービスコード starts with none of the listed prefixes. Rows that are already 0
                ' stay as they are.
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "10" Then
                    Dim j As Integer = 0
                    ' Grid row j is checked against tbl10 row j. The grid is bound to tbl10, so both
                    ' list the same services in the same order.
                    For j = 0 To tbl10.Rows.Count - 1
                        ' VB's And evaluates every operand, so tbl2(0) is read for each row: the
                        ' 介護記録マスタ row must exist and 特定診療有 must convert to Boolean. Rows are
                        ' zeroed only while 特定診療有 is true. A code such as 251111 keeps its figures
                        ' either way.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And tbl1.Rows.Count > 0 _
                            And Not tbl10(j)("サービスコード").ToString Like "22*" _
                            And Not tbl10(j)("サービスコード").ToString Like "23*" _
                            And Not tbl10(j)("サービスコード").ToString Like "25*" _
                            And Not tbl10(j)("サービスコード").ToString Like "26*" _
                            And Not tbl10(j)("サービスコード").ToString Like "53*" _
                            And CBool(tbl2(0)("特定診療有").ToString) Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If

                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "21" Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        ' For this prefix, only codes beginning 13 or 63 keep public figures. A
                        ' 151111 row with 公費分回数 3 drops to 0 and 0.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "13*" _
                            And Not tbl10(j)("サービスコード").ToString Like "63*" Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "15" Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        ' This prefix allows more code families than the one above, adding 14, 64,
                        ' 16, 66 and 53 to 13 and 63.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "13*" _
                            And Not tbl10(j)("サービスコード").ToString Like "63*" And Not tbl10(j)("サービスコード").ToString Like "14*" _
                            And Not tbl10(j)("サービスコード").ToString Like "64*" And Not tbl10(j)("サービスコード").ToString Like "16*" And Not tbl10(j)("サービスコード").ToString Like "66*" And Not tbl10(j)("サービスコード").ToString Like "53*" Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                ' With this prefix, a code starting 52 keeps its figures, while one starting 13 is
                ' zeroed.
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "19" Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "22*" _
                            And Not tbl10(j)("サービスコード").ToString Like "25*" And Not tbl10(j)("サービスコード").ToString Like "52*" Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "86" Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        ' This prefix has the widest allowed set, so few rows lose their public
                        ' figures here.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "13*" And Not tbl10(j)("サービスコード").ToString Like "63*" And Not tbl10(j)("サービスコード").ToString Like "14*" _
                             And Not tbl10(j)("サービスコード").ToString Like "64*" And Not tbl10(j)("サービスコード").ToString Like "31*" And Not tbl10(j)("サービスコード").ToString Like "34*" And Not tbl10(j)("サービスコード").ToString Like "16*" And Not tbl10(j)("サービスコード").ToString Like "66*" And Not tbl10(j)("サービスコード").ToString Like "22*" And Not tbl10(j)("サービスコード").ToString Like "23*" And Not tbl10(j)("サービスコード").ToString Like "25*" And Not tbl10(j)("サービスコード").ToString Like "26*" And Not tbl10(j)("サービスコード").ToString Like "52*" And Not tbl10(j)("サービスコード").ToString Like "53*" Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "51" Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        ' Like the 86 block but without 16, 66, 22, 23, 25, 26 and 52, so rows
                        ' with those codes are zeroed under this prefix.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "13*" _
                            And Not tbl10(j)("サービスコード").ToString Like "63*" And Not tbl10(j)("サービスコード").ToString Like "14*" _
                            And Not tbl10(j)("サービスコード").ToString Like "64*" And Not tbl10(j)("サービスコード").ToString Like "31*" _
                            And Not tbl10(j)("サービスコード").ToString Like "34*" And Not tbl10(j)("サービスコード").ToString Like "53*" Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                ' Three prefixes share one rule. Here a row is zeroed only if 緊急時診療有 on tbl3 row j
                ' is also true, with tbl3 row j taken by position the same way as tbl10 row j.
                ' tbl3 must therefore have at least as many rows as tbl10.
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "88" Or Left(tbl1(0)("公費負担者番号1").ToString, 2) = "87" Or Left(tbl1(0)("公費負担者番号1").ToString, 2) = "66" Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "22*" _
                            And Not tbl10(j)("サービスコード").ToString Like "25*" And Not tbl10(j)("サービスコード").ToString Like "52*" _
                            And CBool(tbl3(j)("緊急時診療有").ToString) Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "58" Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        ' This prefix allows codes starting 11, 61 and 71.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "11*" _
                            And Not tbl10(j)("サービスコード").ToString Like "61*" And Not tbl10(j)("サービスコード").ToString Like "71*" Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                ' Prefix 81 has two rule sets, chosen by the 特定疾患 options on 利用者登録. If both
                ' options were checked, both blocks would run, and each would zero rows outside
                ' its own list.
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "81" And 利用者登録.opt特定疾患11.Checked Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        ' Under the 特定疾患11 option, only codes beginning 11 or 61 keep public
                        ' figures.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "11*" _
                            And Not tbl10(j)("サービスコード").ToString Like "61*" Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                If Left(tbl1(0)("公費負担者番号1").ToString, 2) = "81" And 利用者登録.opt特定疾患12.Checked Then
                    Dim j As Integer = 0
                    For j = 0 To tbl10.Rows.Count - 1
                        ' Under the 特定疾患12 option, ten code families keep public figures. A code
                        ' starting 11 is zeroed here, although the 特定疾患11 block keeps it.
                        If 提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value > 0 And Not tbl10(j)("サービスコード").ToString Like "51*" _
                            And Not tbl10(j)("サービスコード").ToString Like "54*" And Not tbl10(j)("サービスコード").ToString Like "15*" _
                            And Not tbl10(j)("サービスコード").ToString Like "65*" And Not tbl10(j)("サービスコード").ToString Like "21*" _
                            And Not tbl10(j)("サービスコード").ToString Like "24*" And Not tbl10(j)("サービスコード").ToString Like "72*" _
                            And Not tbl10(j)("サービスコード").ToString Like "74*" And Not tbl10(j)("サービスコード").ToString Like "73*" And Not tbl10(j)("サービスコード").ToString Like "75*" Then
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(6).Value = 0
                            提供サービス_実績フォロー.DataGridView2.Rows(j).Cells(7).Value = 0
                        End If
                    Next
                End If
                ' Sorting comes last because the loops above match grid rows to tbl10 rows by
                ' position; sorting earlier would break that pairing.
                If 提供サービス_実績フォロー.DataGridView2.Rows.Count >= 2 Then
                    提供サービス_実績フォロー.DataGridView2.Sort(提供サービス_実績フォロー.DataGridView2.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
                End If
            Else
                提供サービス_実績フォロー.DataGridView2.DataSource = Nothing
            End If
        End If

    End Sub

End Module
