Imports System.Data.OleDb

Partial Module サービス提供票保存

    ''' <summary>
    ''' First step of the サービス提供票: makes sure the recipient on 提供サービス_実績フォロー has a サービス提供票 row
    ''' for the month (サービス提供票2 and 3 only UPDATE it) and writes its header from 共通項目, the month's
    ''' 介護記録マスタ and the 種類支給限度額 boxes of 利用者登録.
    ''' </summary>
    Sub サービス提供票1()

        Dim cn0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Dim da1 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
        Dim Dt1 As New DataTable
        da1.Fill(Dt1)
        If Dt1.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim da2 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 介護記録マスタ " &
                        "WHERE 介護記録マスタ.実施年月=? AND 介護記録マスタ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
        da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim Dt2 As New DataTable
        da2.Fill(Dt2)

        Dim da0 As New OleDbDataAdapter("SELECT サービス提供票.* FROM サービス提供票 " &
                        "WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
        da0.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim Dt0 As New DataTable
        da0.Fill(Dt0)

        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Try
            Dim cmd As OleDbCommand = cn.CreateCommand()
            cn.Open()

            '当月のサービス提供票がなければ追加
            If Dt0.Rows.Count = 0 Then
                cmd.CommandText = "INSERT INTO サービス提供票 (整理番号, 実施年月) VALUES (?, ?)"
                cmd.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
                cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
            End If

            ' Dates on the sheet are read as era letter, year, separator, month, separator, day
            ' ("H27.12.01"), the form CalendarDialog writes. 給付 is 1 for 予防給付 and 2 otherwise, as the
            ' 様式 rows store it.
            cmd.CommandText = "UPDATE サービス提供票 SET 認定=?, 保険者番号=?, 保険者名=?, 被保険者番号=?, 公費負担者番号1=?, 公費負担者番号2=?, " &
                              "フリガナ=?, 被保険者氏名=?, 生年月日=?, 性別=?, 要介護状態区分=?, 変更後要介護状態区分=?, 変更日=?, " &
                              "居宅介護支援事業者事業所名=?, 担当者名=?, 作成年月日=?, 届出年月日=?, 区分支給限度基準額=?, " &
                              "限度額適用期間開始=?, 限度額適用期間終了=?, 前月までの短期入所利用日数=?, 給付=?, 軽減率=?, " &
                              "訪問介護種類支給限度基準額=?, 訪問入浴介護種類支給限度基準額=?, 訪問看護種類支給限度基準額=?, 訪問リハ種類支給限度基準額=?, " &
                              "通所介護種類支給限度基準額=?, 通所リハ種類支給限度基準額=?, 福祉用具貸与種類支給限度基準額=?, 短期入所生活介護種類支給限度基準額=?, " &
                              "短期入所療養介護種類支給限度基準額=?, 夜間対応型訪問介護種類支給限度基準額=?, 認知症対応型通所介護種類支給限度基準額=? " &
                              "WHERE 実施年月=? AND 整理番号=?"
            With Dt1(0)
                cmd.Parameters.AddWithValue("@認定", .Item("認定").ToString)
                cmd.Parameters.AddWithValue("@保険者番号", Val(.Item("保険者番号").ToString))
                cmd.Parameters.AddWithValue("@保険者名", .Item("保険者名").ToString)
                cmd.Parameters.AddWithValue("@被保険者番号", .Item("被保険者番号").ToString)
                cmd.Parameters.AddWithValue("@公費負担者番号1", Val(.Item("公費負担者番号1").ToString))
                cmd.Parameters.AddWithValue("@公費負担者番号2", Val(.Item("公費負担者番号2").ToString))
                cmd.Parameters.AddWithValue("@フリガナ", .Item("よみ").ToString)
                cmd.Parameters.AddWithValue("@被保険者氏名", .Item("氏名").ToString)
                cmd.Parameters.AddWithValue("@生年月日", .Item("生年月日").ToString)
                cmd.Parameters.AddWithValue("@性別", .Item("性別").ToString)
                cmd.Parameters.AddWithValue("@要介護状態区分", .Item("介護区分").ToString)
                cmd.Parameters.AddWithValue("@変更後要介護状態区分", .Item("変更後介護区分").ToString)
                cmd.Parameters.AddWithValue("@変更日", .Item("介護区分変更日").ToString)
                cmd.Parameters.AddWithValue("@居宅介護支援事業者事業所名", .Item("介護支援事業所").ToString)
                cmd.Parameters.AddWithValue("@担当者名", .Item("担当者名").ToString)
                cmd.Parameters.AddWithValue("@作成年月日", "H" & Year(Now) - 1988 & "." & Now.ToString("MM") & "." & Now.ToString("dd"))
                cmd.Parameters.AddWithValue("@届出年月日", .Item("居宅サービス計画作成依頼届出月日").ToString)
            End With
            ' The limit and its period come from the month's first 介護記録マスタ row; with none they stay empty.
            ' The period is written yyyy/MM/dd, as the sheet reads its year and month by position.
            If Dt2.Rows.Count > 0 Then
                cmd.Parameters.AddWithValue("@区分支給限度基準額", Val(Dt2(0)("区分支給限度基準額").ToString))
                cmd.Parameters.AddWithValue("@限度額適用期間開始", If(IsDBNull(Dt2(0)("限度額適用期間開始")), "", Format(Dt2(0)("限度額適用期間開始"), "yyyy/MM/dd")))
                cmd.Parameters.AddWithValue("@限度額適用期間終了", If(IsDBNull(Dt2(0)("限度額適用期間終了")), "", Format(Dt2(0)("限度額適用期間終了"), "yyyy/MM/dd")))
            Else
                cmd.Parameters.AddWithValue("@区分支給限度基準額", 0)
                cmd.Parameters.AddWithValue("@限度額適用期間開始", "")
                cmd.Parameters.AddWithValue("@限度額適用期間終了", "")
            End If
            cmd.Parameters.AddWithValue("@前月までの短期入所利用日数", Val(Dt1(0)("前月までの短期入所利用日数").ToString))
            cmd.Parameters.AddWithValue("@給付", IIf(提供サービス_実績フォロー.rdb予防給付.Checked, 1, 2))
            cmd.Parameters.AddWithValue("@軽減率", Val(Dt1(0)("軽減率").ToString))
            ' Boxes 1 to 12 of 利用者登録 hold the limits by service type in the order 種類支給限度基準額設定 uses;
            ' box 9 (老健) gives the one 短期入所療養介護 limit, box 10 (療養) has no column here. An empty box
            ' is 0, which サービス提供票2 reads as no limit.
            With 利用者登録
                cmd.Parameters.AddWithValue("@訪問介護種類支給限度基準額", Val(.種類支給限度額1.Text))
                cmd.Parameters.AddWithValue("@訪問入浴介護種類支給限度基準額", Val(.種類支給限度額2.Text))
                cmd.Parameters.AddWithValue("@訪問看護種類支給限度基準額", Val(.種類支給限度額3.Text))
                cmd.Parameters.AddWithValue("@訪問リハ種類支給限度基準額", Val(.種類支給限度額4.Text))
                cmd.Parameters.AddWithValue("@通所介護種類支給限度基準額", Val(.種類支給限度額5.Text))
                cmd.Parameters.AddWithValue("@通所リハ種類支給限度基準額", Val(.種類支給限度額6.Text))
                cmd.Parameters.AddWithValue("@福祉用具貸与種類支給限度基準額", Val(.種類支給限度額7.Text))
                cmd.Parameters.AddWithValue("@短期入所生活介護種類支給限度基準額", Val(.種類支給限度額8.Text))
                cmd.Parameters.AddWithValue("@短期入所療養介護種類支給限度基準額", Val(.種類支給限度額9.Text))
                cmd.Parameters.AddWithValue("@夜間対応型訪問介護種類支給限度基準額", Val(.種類支給限度額11.Text))
                cmd.Parameters.AddWithValue("@認知症対応型通所介護種類支給限度基準額", Val(.種類支給限度額12.Text))
            End With
            cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            cmd.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
        Finally
            If cn IsNot Nothing Then
                cn.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Last step of the サービス提供票: the money of the month. Each service line of 介護記録サブ gives its
    ''' units (実績計 × 合成単位数) and its cost at the unit price of its service type; the insurance pays
    ''' 保険給付率 % of it. Units over the type and block limits that サービス提供票2 stored are borne in
    ''' full by the recipient, at the price of the last line. The totals go to サービス提供票.
    ''' </summary>
    Sub サービス提供票3()

        Dim cn0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim 単位, 費用, 保険, 単位計, 費用計, 保険計, 負担計, 全額, 超過 As Long
        Dim 単価 As Double = 0
        Dim 給付率 As Double = Val(利用者登録.txt保険給付率.Text)

        Dim da0 As New OleDbDataAdapter("SELECT サービス提供票.* FROM サービス提供票 " &
                        "WHERE 実施年月=? AND 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn0)
        da0.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim Dt0 As New DataTable
        da0.Fill(Dt0)
        If Dt0.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim da1 As New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 介護記録サブ " &
                        "WHERE 介護記録サブ.実施年月=? AND 介護記録サブ.整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " " &
                        "ORDER BY 介護記録サブ.サービスコード", cn0)
        da1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim Dt1 As New DataTable
        da1.Fill(Dt1)

        For i = 0 To Dt1.Rows.Count - 1
            If Dt1(i)("サービスコード").ToString <> "" Then
                単位 = Int(Val(Dt1(i)("実績計").ToString) * Val(Dt1(i)("合成単位数").ToString))
                単価 = 単位数単価(Microsoft.VisualBasic.Left(Dt1(i)("サービスコード").ToString, 2))
                費用 = Int(単位 * 単価)
                保険 = Int(費用 * 給付率 / 100)
                単位計 += 単位
                費用計 += 費用
                保険計 += 保険
                負担計 += 費用 - 保険
            End If
        Next

        '限度額を超える単位数は全額利用者負担
        If Val(Dt0(0)("種類限度超過合計").ToString) > 0 Then
            超過 += Val(Dt0(0)("種類限度超過合計").ToString)
        End If
        If Val(Dt0(0)("区分超過合計").ToString) > 0 Then
            超過 += Val(Dt0(0)("区分超過合計").ToString)
        End If
        If 超過 > 0 Then
            全額 = Int(超過 * 単価)
            保険 = Int(全額 * 給付率 / 100)
            保険計 -= 保険
            負担計 -= 全額 - 保険
        End If

        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Try
            Dim cmd As OleDbCommand = cn.CreateCommand()
            cn.Open()
            cmd.CommandText = "UPDATE サービス提供票 SET サービス単位=?, 費用総額合計=?, 保険給付額合計=?, 利用者負担保険対象合計=?, 利用者負担全額負担合計=? " &
                              "WHERE 実施年月=? AND 整理番号=?"
            cmd.Parameters.AddWithValue("@サービス単位", 単位計)
            cmd.Parameters.AddWithValue("@費用総額合計", 費用計)
            cmd.Parameters.AddWithValue("@保険給付額合計", 保険計)
            cmd.Parameters.AddWithValue("@利用者負担保険対象合計", 負担計)
            cmd.Parameters.AddWithValue("@利用者負担全額負担合計", 全額)
            cmd.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            cmd.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
        Finally
            If cn IsNot Nothing Then
                cn.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' The price of one unit for a service type (the first two digits of a service code): the
    ''' 地域区分 row of that サービス種類コード, in the column named by the office's 級地区分 on 利用者登録
    ''' (1級地 … 7級地, その他; an empty or unknown grade reads その他). 0 when 地域区分 has no row for it. As their
    ''' 明細書 price them, AF (介護予防ケアマネジメント) reads the row named by the recipient's 介護の種類, and the
    ''' other 総合事業 kinds (not a number) read 10 without a row.
    ''' </summary>
    Friend Function 単位数単価(ByVal サービス種類コード As String) As Double

        Dim cn0 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As New OleDbDataAdapter("SELECT 地域区分.* FROM 地域区分 WHERE Val(地域区分.サービス種類コード)=?", cn0)
        da.SelectCommand.Parameters.AddWithValue("@サービス種類コード", Val(サービス種類コード))
        If サービス種類コード = "AF" Then
            da.SelectCommand.CommandText = "SELECT 地域区分.* FROM 地域区分 WHERE サービス種類=?"
            da.SelectCommand.Parameters(0).Value = 利用者登録.cbo介護の種類.Text
        End If
        Dim Dt As New DataTable
        da.Fill(Dt)

        If Dt.Rows.Count = 0 Then
            Return If(IsNumeric(サービス種類コード), 0, 10)
        End If
        If Dt.Columns.Contains(利用者登録.txt級地区分.Text) And 利用者登録.txt級地区分.Text <> "" Then
            Return Val(Dt(0)(利用者登録.txt級地区分.Text).ToString)
        End If
        Return Val(Dt(0)("その他").ToString)

    End Function

End Module
