Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Module 様式第五保存1

    ''' <summary>
    ''' Module-level amount fields. X1, X2 and X3 are filled from the 様式第五 row while the 請求書 row is
    ''' built and then copied into it. Being module fields, their values stay in place between calls
    ''' to 保存.
    ''' </summary>
    Private X As Long, X1 As Long, X2 As Long, X3 As Long, X4 As Long, X5 As Long, X6 As Long, X7 As Long
    Private XT As Long, XT1 As Long

    ''' <summary>
    ''' Saves records only when the service code on 提供サービス_実績フォロー starts with "23"; otherwise it
    ''' returns without touching the database. It first makes sure a 様式第五 row exists for the 整理番号,
    ''' creating one from the 利用者登録 form if needed. It then creates a 請求書 row from that 様式第五 row if
    ''' none exists yet for the month.
    ''' </summary>
    Public Sub 保存()
        Dim KIHON_Adp As OleDbDataAdapter
        Dim KYOUTU_Adp As OleDbDataAdapter
        Dim KOUHI_Adp As OleDbDataAdapter
        Dim KAIGO_Adp As OleDbDataAdapter, KAIGO_SUB_Adp As OleDbDataAdapter
        Dim KAIGO_SUB1_Adp As OleDbDataAdapter, KAIGO_SUB2_Adp As OleDbDataAdapter, CHIIKI_Adp As OleDbDataAdapter
        Dim SERVICE_Adp As OleDbDataAdapter
        Dim SEIKYUSYO_Adp As OleDbDataAdapter

        ' The connection is never opened explicitly. Each Fill below opens it and closes it again
        ' when it is closed beforehand.
        Dim cnc As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim KIHON_TBL As DataTable, KYOUTU_TBL As DataTable
        Dim KOUHI_TBL As DataTable
        Dim KAIGO_TBL As DataTable, KAIGO_SUB_TBL As DataTable
        Dim KAIGO_SUBS_TBL As DataTable, KAIGO_SUB2_TBL As DataTable, CHIIKI_TBL As DataTable
        Dim SERVICE_TBL As DataTable
        Dim SEIKYUSYO_TBL As DataTable

        ' VB Like with "23*" matches any text starting with "23", such as "2311".
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "23*" Then
            ' The 整理番号 is concatenated as a number. Val reads leading digits, so "12a" becomes 12
            ' and empty text becomes 0, which matches no positive 整理番号.
            KIHON_Adp = New OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnc)
            KIHON_TBL = New DataTable
            KIHON_Adp.Fill(KIHON_TBL)

            ' The Jet OLE DB provider binds "?" placeholders by position, not by name. Parameters
            ' must be added in the same order the placeholders appear.
            KYOUTU_Adp = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", cnc)
            KYOUTU_Adp.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            KYOUTU_TBL = New DataTable
            KYOUTU_Adp.Fill(KYOUTU_TBL)

            KOUHI_Adp = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " & _
                      " Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 共通項目.氏名;", cnc)
            ' The name is added first and the month second, matching the two placeholders in the
            ' WHERE clause above.
            KOUHI_Adp.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            KOUHI_Adp.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            KOUHI_TBL = New DataTable
            KOUHI_Adp.Fill(KOUHI_TBL)

            ' Inside SQL the wildcard is '%' rather than the '*' used by VB Like at the top. The
            ' filter again picks service codes starting with 23.
            KAIGO_Adp = New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " & _
                      "Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '23%'))" & _
                      "ORDER BY 介護記録マスタ.サービスコード;", cnc)
            KAIGO_Adp.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            KAIGO_TBL = New DataTable
            KAIGO_Adp.Fill(KAIGO_TBL)

            KAIGO_SUB_Adp = New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 " & _
                      "Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '23%'))" & _
                      "ORDER BY 介護記録サブ.サービスコード;", cnc)
            KAIGO_SUB_Adp.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.氏名.Text)
            KAIGO_SUB_TBL = New DataTable
            KAIGO_SUB_Adp.Fill(KAIGO_SUB_TBL)

            ' Produces one row per service code starting with 23 for this 整理番号. Each row carries
            ' the sum of 実績計 × 合成単位数. For example, rows (3 × 100) and (2 × 50) under one code give
            ' 400.
            KAIGO_SUB1_Adp = New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号" & _
                      " FROM 介護記録サブ GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING 介護記録サブ.サービスコード Like '23%' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnc)
            KAIGO_SUBS_TBL = New DataTable
            KAIGO_SUB1_Adp.Fill(KAIGO_SUBS_TBL)

            ' Same grouping, but it keeps codes ending in 9000 and sums 実績計 × 単位数.
            KAIGO_SUB2_Adp = New OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード" & _
                      " FROM 介護記録サブ GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING 介護記録サブ.サービスコード Like '%9000' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnc)
            KAIGO_SUB2_TBL = New DataTable
            KAIGO_SUB2_Adp.Fill(KAIGO_SUB2_TBL)

            CHIIKI_Adp = New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=23));", cnc)
            CHIIKI_TBL = New DataTable
            CHIIKI_Adp.Fill(CHIIKI_TBL)

            SERVICE_Adp = New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 " & _
                      "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnc)
            SERVICE_Adp.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
            SERVICE_TBL = New DataTable
            SERVICE_Adp.Fill(SERVICE_TBL)

            SEIKYUSYO_Adp = New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? " & _
                      "AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnc)
            ' The month is reshaped into the 請求書 key form. For a combo text such as "H27/04",
            ' Mid(…, 2, 2) gives "27" and Right(…, 2) gives "04", producing "27/04".
            SEIKYUSYO_Adp.SelectCommand.Parameters.AddWithValue("?", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            SEIKYUSYO_TBL = New DataTable
            SEIKYUSYO_Adp.Fill(SEIKYUSYO_TBL)

            ' No 様式第五 row exists yet, so one is built from the 利用者登録 form. The refill at the end
            ' lets the 請求書 step below read KIHON_TBL(0). The refill query uses the 整理番号 on
            ' 提供サービス_実績フォロー, so it finds the new row only when both forms hold the same number.
            If KIHON_TBL.Rows.Count = 0 Then
                Dim KOBETU As 利用者登録 = My.Forms.利用者登録
                Dim r As 介護給付費請求業務_H27FYTrialDataSet.様式第五Row = KOBETU.介護給付費請求業務_H27FYTrialDataSet.様式第五.New様式第五Row

                Try
                    r.整理番号 = KOBETU.txt整理番号.Text
                    ' Text is a String and is never DBNull, so each of these lines yields Val of
                    ' the text. Empty text gives 0, and "123" gives 123.
                    r.公費1負担者番号 = IIf(IsDBNull(KOBETU.txt公費1負担者番号.Text), 0, Val(KOBETU.txt公費1負担者番号.Text))
                    r.公費1受給者番号 = IIf(IsDBNull(KOBETU.txt公費1受給者番号.Text), 0, Val(KOBETU.txt公費1受給者番号.Text))
                    r.公費2負担者番号 = IIf(IsDBNull(KOBETU.txt公費2負担者番号.Text), 0, Val(KOBETU.txt公費2負担者番号.Text))
                    r.公費2受給者番号 = IIf(IsDBNull(KOBETU.txt公費2受給者番号.Text), 0, Val(KOBETU.txt公費2受給者番号.Text))
                    r.公費3負担者番号 = IIf(IsDBNull(KOBETU.txt公費3負担者番号.Text), 0, Val(KOBETU.txt公費3負担者番号.Text))
                    r.公費3受給者番号 = IIf(IsDBNull(KOBETU.txt公費3受給者番号.Text), 0, Val(KOBETU.txt公費3受給者番号.Text))
                    ' Either branch yields the control's text, so empty text is stored as empty
                    ' text.
                    r.フリガナ = IIf(KOBETU.よみ.Text = "", "", KOBETU.よみ.Text)
                    r.氏名 = IIf(KOBETU.氏名.Text = "", "", KOBETU.氏名.Text)
                    r.生年月日 = IIf(KOBETU.txt生年月日.Text = "", "", KOBETU.txt生年月日.Text)
                    r.性別 = IIf(KOBETU.cbo性別.Text = "", "", KOBETU.cbo性別.Text)
                    r.要介護状態区分 = IIf(KOBETU.cbo介護区分.Text = "", "", KOBETU.cbo介護区分.Text)
                    r.認定有効期間開始 = IIf(KOBETU.txt認定有効期間開始.Text = "", "", KOBETU.txt認定有効期間開始.Text)
                    r.認定有効期間終了 = IIf(KOBETU.txt認定有効期間終了.Text = "", "", KOBETU.txt認定有効期間終了.Text)
                    r.実施年月 = IIf(KOBETU.cbo実施年月.Text = "", "", KOBETU.cbo実施年月.Text)
                    ' An empty 保険者番号 is stored as 0 instead of an empty string.
                    r.保険者番号 = IIf(KOBETU.保険者番号.Text = "", 0, KOBETU.保険者番号.Text)
                    r.請求事業者事業所番号 = IIf(KOBETU.居宅サービス業者番号.Text = "", "", KOBETU.居宅サービス業者番号.Text)
                    r.請求事業者事業所名称 = IIf(KOBETU.居宅サービス業者事業所名.Text = "", "", KOBETU.居宅サービス業者事業所名.Text)
                    r.請求事業者郵便番号 = IIf(KOBETU.郵便番号.Text = "", "", KOBETU.郵便番号.Text)
                    r.請求事業者連絡先 = IIf(KOBETU.居宅サービス業者事業所連絡先.Text = "", "", KOBETU.居宅サービス業者事業所連絡先.Text)
                    ' The first checked option wins, giving "1", "2" or "3". With none checked the
                    ' value is "".
                    r.居宅サービス計画 = IIf(KOBETU.opt居宅介護支援事業所作成.Checked = True, "1", IIf(KOBETU.opt自己作成.Checked = True, "2", IIf(KOBETU.opt介護予防支援事業所作成.Checked = True, "3", "")))
                    r.居宅サービス計画事業所番号 = IIf(KOBETU.cbo介護支援事業所番号.Text = "", "", KOBETU.cbo介護支援事業所番号.Text)
                    r.居宅サービス計画事業所名称 = IIf(KOBETU.介護支援事業所.Text = "", "", KOBETU.介護支援事業所.Text)
                    r.入所年月日 = IIf(KOBETU.txt入所日.Text = "", "", KOBETU.txt入所日.Text)
                    r.退所年月日 = IIf(KOBETU.txt退所日.Text = "", "", KOBETU.txt退所日.Text)
                    ' A checked 予防給付 button stores "1"; any other state stores "2".
                    r.給付 = IIf(KOBETU.rdb予防給付.Checked = True, 1, 2).ToString

                    ' The row is added to the dataset table first. Update then writes that pending
                    ' insert to the database.
                    KOBETU.介護給付費請求業務_H27FYTrialDataSet.様式第五.Add様式第五Row(r)
                    KOBETU.様式第五TableAdapter.Update(KOBETU.介護給付費請求業務_H27FYTrialDataSet.様式第五)
                    KIHON_Adp.Fill(KIHON_TBL)

                Catch ex As Exception
                    ' The error is shown under the form's title, then the method exits. The 請求書
                    ' step is skipped after a failed insert.
                    MsgBox(ex.Message, , KOBETU.Text)
                    Exit Sub
                End Try

                KOBETU = Nothing
            End If
            ' No 請求書 row exists for this month and 整理番号, so one is derived from KIHON_TBL(0). If
            ' KIHON_TBL is still empty, indexing row 0 throws, and the inner Catch reports it.
            If SEIKYUSYO_TBL.Rows.Count = 0 Then
                Dim KOBETU As 利用者登録 = My.Forms.利用者登録
                Dim cnc2 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim r2 As 介護給付費請求業務_H27FYTrialDataSet.請求書Row
                    r2 = KOBETU.介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                    Try
                        r2.整理番号 = KOBETU.txt整理番号.Text
                        r2.ファイル名 = "様式第五(" & 利用者登録.氏名.Text & 利用者登録.cbo実施年月.Text & ")"
                        r2.作成日付 = Date.Now.ToShortDateString
                        ' With "H27/04", Mid(…, 2, 2) and Mid(…, 5, 2) give "27/04", the same key
                        ' used by the lookup above.
                        r2.サービス提供年月 = Mid(KOBETU.cbo実施年月.Text, 2, 2) & "/" & Mid(KOBETU.cbo実施年月.Text, 5, 2)
                        ' 法別 takes the first two digits of a 負担者番号. For example, "12345678" gives
                        ' 12. A later nonzero 公費2 or 公費3 number overwrites it, so 公費3 beats 公費2,
                        ' which beats 公費1. An empty 公費1 with zero 公費2 and 公費3 gives 0.
                        If KIHON_TBL(0).Item("公費1負担者番号").ToString = "" Then
                            r2.法別 = 0
                        Else
                            r2.法別 = IIf(IsDBNull(KIHON_TBL(0).Item("公費1負担者番号").ToString), "", Val(Left(KIHON_TBL(0).Item("公費1負担者番号").ToString, 2)))
                        End If
                        If Val(KIHON_TBL(0).Item("公費2負担者番号").ToString) <> 0 Then
                            r2.法別 = IIf(IsDBNull(KIHON_TBL(0).Item("公費2負担者番号").ToString), "", Val(Left(KIHON_TBL(0).Item("公費2負担者番号").ToString, 2)))
                        End If
                        If Val(KIHON_TBL(0).Item("公費3負担者番号").ToString) <> 0 Then
                            r2.法別 = IIf(IsDBNull(KIHON_TBL(0).Item("公費3負担者番号").ToString), "", Val(Left(KIHON_TBL(0).Item("公費3負担者番号").ToString, 2)))
                        End If
                        ' Each 様式第五 row counts as one case.
                        r2.件数 = 1
                        r2._単位数_点数 = Val(KIHON_TBL(0).Item("計画単位数").ToString)
                        X1 = Val(KIHON_TBL(0).Item("保険請求額保険分").ToString)
                        If Not IsDBNull(KIHON_TBL(0).Item("保険請求額公費分").ToString) Then
                            X2 = Val(KIHON_TBL(0).Item("保険請求額公費分").ToString)
                        Else
                            X2 = 0
                        End If
                        X3 = Val(KIHON_TBL(0).Item("利用者負担額保険分").ToString)
                        ' The total is the sum of the three amounts. For example, 9000 insurance +
                        ' 0 public + 1000 user share gives 10000.
                        r2.費用合計 = Int(X1 + X2 + X3)
                        r2.保険請求額 = X1
                        ' ToString returns a String, which is never DBNull. Each of these three
                        ' tests therefore takes its first branch, and 公費請求額 ends as X2.
                        If Not IsDBNull(KIHON_TBL(0).Item("公費1負担者番号").ToString) Then
                            r2.公費請求額 = X2
                        Else
                            r2.公費請求額 = 0
                        End If
                        If Not IsDBNull(KIHON_TBL(0).Item("公費2負担者番号").ToString) Then
                            r2.公費請求額 = X2
                        Else
                            r2.公費請求額 = 0
                        End If
                        If Not IsDBNull(KIHON_TBL(0).Item("公費3負担者番号").ToString) Then
                            r2.公費請求額 = X2
                        Else
                            r2.公費請求額 = 0
                        End If
                        r2.利用者負担額 = X3

                        ' Added to 利用者登録's dataset, but saved through the table adapter on
                        ' 提供サービス_実績フォロー.
                        KOBETU.介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(r2)
                        提供サービス_実績フォロー.請求書TableAdapter.Update(KOBETU.介護給付費請求業務_H27FYTrialDataSet.請求書)

                    Catch ex As Exception
                        ' The failure is only reported; 保存 then returns normally.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                Finally
                    ' Runs whether or not the 請求書 insert succeeded.
                    If cnc2 IsNot Nothing Then
                        cnc2.Dispose()
                    End If
                End Try

                ' Clears only the local reference; the form instance itself stays in My.Forms.
                KOBETU = Nothing
            End If
        End If

    End Sub
End Module
