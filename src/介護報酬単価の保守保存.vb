' Adds one service-code row to a per-service table in the Jet database, reading every input from
' the default instance of the maintenance form. 新規 maps the combo text to a table name and adds a
' period suffix where the type is split by period. It then looks for the code in that table,
' inserts the row only if the code is absent, and rebinds the form's grid to the whole table. A
' failed check shows a message and returns without writing, so after an add the grid shows the
' table just written rather than the 訪問介護 rows loaded at startup.
Imports System.Data.OleDb

''' <summary>
''' Save code of 介護報酬単価の保守. 新規 adds the service code in the form's fields as a new row of the
''' code table chosen in cboサービス種類 (and cbo適用時期 for the types kept in a (1) and a (2) table),
''' with the same labels and tables as cmd更新追加_Click, which updates an existing row.
''' </summary>
Module 介護報酬単価の保守保存

    Public Sub 新規()

        ' Using the class name refers to the form's default instance, so the fields read below are
        ' those of the instance shown that way, not of one created with New.
        With 介護報酬単価の保守

            Dim テーブル As String = ""
            Dim 期別 As Boolean = False

            ' The match is exact, character for character; any text not listed, such as every item
            ' of the 日常生活支援総合事業 list, leaves テーブル empty.
            Select Case .cboサービス種類.Text
                Case "訪問介護" : テーブル = "訪問介護"
                Case "訪問入浴介護" : テーブル = "訪問入浴介護"
                Case "訪問看護" : テーブル = "訪問看護"
                Case "訪問リハビリテーション" : テーブル = "訪問リハビリテーション"
                ' 期別 = True marks a type whose codes sit in two tables, one per period, so a
                ' period must also be chosen.
                Case "通所介護" : テーブル = "通所介護" : 期別 = True
                Case "通所リハビリテーション" : テーブル = "通所リハビリテーション"
                Case "福祉用具貸与" : テーブル = "福祉用具貸与"
                Case "短期入所生活介護" : テーブル = "短期入所生活介護" : 期別 = True
                ' Some display names map to a different table name; this one is stored under (老健).
                Case "短期入所療養介護(介護老人保健施設)" : テーブル = "短期入所療養介護(老健)"
                Case "短期入所療養介護(医療施設等)" : テーブル = "短期入所療養介護(医療施設等)"
                Case "居宅介護支援" : テーブル = "居宅介護支援"
                Case "居宅療養管理指導" : テーブル = "居宅療養管理指導"
                Case "特定施設入居者生活介護(短期利用以外)" : テーブル = "特定施設入居者生活介護(短期利用以外)" : 期別 = True
                Case "特定施設入居者生活介護(短期利用)" : テーブル = "特定施設入居者生活介護(短期利用)"
                Case "介護老人福祉施設" : テーブル = "介護老人福祉施設" : 期別 = True
                Case "介護老人保健施設" : テーブル = "介護老人保健施設"
                Case "介護老人療養施設" : テーブル = "介護老人療養施設"
                Case "特定入所者介護" : テーブル = "特定入所者介護サービス"
                Case "介護予防訪問介護" : テーブル = "介護予防訪問介護"
                Case "介護予防訪問入浴介護" : テーブル = "介護予防訪問入浴介護"
                Case "介護予防訪問看護" : テーブル = "介護予防訪問看護"
                Case "介護予防訪問リハビリテーション" : テーブル = "介護予防訪問リハビリテーション"
                Case "介護予防通所介護" : テーブル = "介護予防通所介護"
                Case "介護予防通所リハビリテーション" : テーブル = "介護予防通所リハビリテーション"
                Case "介護予防福祉用具貸与" : テーブル = "介護予防福祉用具貸与"
                Case "介護予防短期入所生活介護" : テーブル = "介護予防短期入所生活介護" : 期別 = True
                Case "介護予防短期入所療養介護(介護老人保健施設)" : テーブル = "介護予防短期入所療養介護(老健)"
                Case "介護予防短期入所療養介護(医療施設等)" : テーブル = "介護予防短期入所療養介護(医療施設等)"
                Case "介護予防支援" : テーブル = "介護予防支援"
                Case "介護予防居宅療養管理指導" : テーブル = "介護予防居宅療養管理指導"
                Case "介護予防特定施設入居者生活介護" : テーブル = "介護予防特定施設入居者生活介護"
                Case "特定入所者介護予防" : テーブル = "特定入所者介護予防サービス" : 期別 = True
                Case "定期巡回・随時対応型訪問介護 訪問看護" : テーブル = "定期巡回・随時対応型訪問介護"
                Case "夜間対応型訪問介護" : テーブル = "夜間対応型訪問介護"
                Case "認知症対応型通所介護" : テーブル = "認知症対応型通所介護"
                Case "小規模多機能型居宅介護(短期利用以外)" : テーブル = "小規模多機能型居宅介護(短期利用以外)"
                Case "小規模多機能型居宅介護(短期利用)" : テーブル = "小規模多機能型居宅介護(短期利用)"
                Case "認知症対応型共同生活介護(短期利用以外)" : テーブル = "認知症対応型共同生活介護(短期利用以外)"
                Case "認知症対応型共同生活介護(短期利用)" : テーブル = "認知症対応型共同生活介護(短期利用)"
                Case "地域密着型特定施設入居者生活介護(短期利用以外)" : テーブル = "地域密着型特定施設入居者生活介護(短期利用以外)"
                Case "地域密着型特定施設入居者生活介護(短期利用)" : テーブル = "地域密着型特定施設入居者生活介護(短期利用)"
                Case "地域密着型介護老人福祉施設入所者生活介護" : テーブル = "地域密着型介護老人福祉施設" : 期別 = True
                Case "複合型サービス(短期利用以外)" : テーブル = "複合型サービス(短期利用以外)(短期利用以外)"
                Case "複合型サービス(短期利用)" : テーブル = "複合型サービス(短期利用以外)(短期利用)"
                Case "地域密着型通所介護" : テーブル = "地域密着型通所介護"
                Case "介護予防認知症対応型通所介護" : テーブル = "介護予防認知症対応型通所介護"
                Case "介護予防小規模多機能型居宅介護(短期利用以外)" : テーブル = "介護予防小規模多機能型居宅介護(短期利用以外)"
                Case "介護予防小規模多機能型居宅介護(短期利用)" : テーブル = "介護予防小規模多機能型居宅介護(短期利用)"
                Case "介護予防認知症対応型共同生活介護(短期利用以外)" : テーブル = "介護予防認知症対応型共同生活介護(短期利用以外)"
                Case "介護予防認知症対応型共同生活介護(短期利用)" : テーブル = "介護予防認知症対応型共同生活介護(短期利用)"
                Case "特定入所者介護(地域密着型)" : テーブル = "特定入所者介護(地域密着型)" : 期別 = True
            End Select

            ' Reached when the combo is empty or its text matched no case.
            If テーブル = "" Then
                MsgBox("「サービス種類」を選んでください。")
                Exit Sub
            End If

            'H27.04～H27.07 は (1)、H27.08～ は (2) のテーブル
            If 期別 Then
                ' The period text must match one of these two strings exactly; for example 通所介護
                ' with "H27.08 ～" gives the table 通所介護(2).
                If .cbo適用時期.Text = "H27.04 ～ H27.07" Then
                    テーブル = テーブル & "(1)"
                ElseIf .cbo適用時期.Text = "H27.08 ～" Then
                    テーブル = テーブル & "(2)"
                Else
                    MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                    Exit Sub
                End If
            End If

            ' Same database file as the form's load, not the …H27FYDB.mdb file that cmd削除_Click
            ' deletes from.
            Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
                Try
                    cn.Open()

                    '登録済みのサービスコードは「更新／追加」で更新する
                    Dim da As New OleDbDataAdapter("SELECT サービスコード FROM [" & テーブル & "] WHERE サービスコード=?", cn)
                    ' The table name is joined into the SQL inside brackets because a ? can carry
                    ' only a value; テーブル can only hold a name set by the Select Case plus a
                    ' suffix.
                    da.SelectCommand.Parameters.AddWithValue("@サービスコード", .txtサービスコード.Text)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    ' Any existing row with this code blocks the insert; Exit Sub inside Using
                    ' still closes the connection.
                    If dt.Rows.Count > 0 Then
                        MsgBox("「サービスコード」" & .txtサービスコード.Text & "は登録済みです。" & vbCrLf & "「更新／追加」で更新してください。")
                        Exit Sub
                    End If

                    Dim cmd As OleDbCommand = cn.CreateCommand()
                    ' The six ? marks take the six values below in the order they are added.
                    cmd.CommandText = "INSERT INTO [" & テーブル & "] (サービスコード, サービス内容略称, 算定項目, 合成単位数, 算定単位, 介護の種類) VALUES (?, ?, ?, ?, ?, ?)"
                    cmd.Parameters.AddWithValue("@サービスコード", .txtサービスコード.Text)
                    cmd.Parameters.AddWithValue("@サービス内容略称", .txサービス内容.Text)
                    cmd.Parameters.AddWithValue("@算定項目", .txt算定項目.Text)
                    ' The grid click shows the units with a leading "\"; the stored value is the number.
                    cmd.Parameters.AddWithValue("@合成単位数", IIf(Strings.Left(.txt介護報酬単価.Text, 1) = "\", Mid(.txt介護報酬単価.Text, 2), .txt介護報酬単価.Text))
                    cmd.Parameters.AddWithValue("@算定単位", .txt算定単位.Text)
                    ' 介護の種類 stores the combo's display text, not the table name, so a (老健) table
                    ' row records 短期入所療養介護(介護老人保健施設).
                    cmd.Parameters.AddWithValue("@介護の種類", .cboサービス種類.Text)
                    cmd.ExecuteNonQuery()

                    '追加した行を含めて表示し直す
                    Dim da2 As New OleDbDataAdapter("SELECT * FROM [" & テーブル & "] ORDER BY サービスコード", cn)
                    Dim dt2 As New DataTable
                    ' The connection is already open, so Fill leaves it open and Using closes it.
                    da2.Fill(dt2)
                    .介護給付費単位数サービスコードDataGridView.DataSource = dt2

                    MsgBox("登録しました。")
                Catch ex As Exception
                    ' Failures from opening, the duplicate check, the insert or the reload all
                    ' land here; a failure in the reload comes after the row is already stored.
                    MsgBox("登録が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                End Try
            End Using

        End With

    End Sub

End Module
