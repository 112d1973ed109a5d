' Saves records to the Access database when the service code begins with A1 to A9 or AA to AD: a
' 様式第二の三 record, then a 請求書 record, each only if none exists yet. The existence checks read the
' 整理番号, name and month from 提供サービス_実績フォロー. The new rows take their values from the 利用者登録 form and
' are written through its typed DataSet. The 公費給付 lookup decides whether 公費給付率 values are copied.
' If the 様式第二の三 save fails, the 請求書 step is skipped.
Imports System.Data.OleDb
Module 様式第二の三保存1
    Sub 保存1()
        ' This connection is never opened here; each Fill opens it and closes it again because it
        ' is closed when Fill is called.
        Dim Accessを使う As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "A1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A2*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A3*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A4*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A5*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A6*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A7*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A8*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "A9*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "A5*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AA*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "AB*" Or
            提供サービス_実績フォロー.txtサービスコード.Text Like "AC*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "AD*" Then
            ' Val turns a blank or non-numeric 整理番号 into 0, so the query then looks for 整理番号 = 0.
            Dim da1 = New OleDbDataAdapter("SELECT * FROM 様式第二の三 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Accessを使う)
            Dim dt1 = New DataTable()
            da1.Fill(dt1)
            ' OleDb binds ? markers by position, not by name, so the two AddWithValue calls below
            ' must stay in this order.
            Dim da2 = New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where 共通項目.氏名 = ? And 公費給付.実施年月=? " & "ORDER BY 共通項目.氏名;", Accessを使う)
            da2.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim dt2 = New DataTable()
            da2.Fill(dt2)
            ' A new form row is built only when the query on 様式第二の三 finds no row for this 整理番号. An
            ' existing record is never changed here.
            If dt1.Rows.Count = 0 Then
                ' The values for the new row come from the default 利用者登録 instance, while the check
                ' above used 提供サービス_実績フォロー, so both forms must show the same person.
                Dim f As 利用者登録 = 利用者登録

                Dim dr = f.介護給付費請求業務_H27FYTrialDataSet.様式第二の三.New様式第二の三Row
                Try
                    ' CInt throws on a blank or non-numeric 整理番号, and the Catch below then ends
                    ' the sub.
                    dr.整理番号 = CInt(f.txt整理番号.Text)
                    ' Val reads only the leading digits: "12ab" gives 12. A number too large for
                    ' Int32 makes CInt throw.
                    dr.公費1負担者番号 = CInt(IIf(f.txt公費1負担者番号.Text = "", 0, Val(f.txt公費1負担者番号.Text)))
                    dr.公費1受給者番号 = CInt(IIf(f.txt公費1受給者番号.Text = "", 0, Val(f.txt公費1受給者番号.Text)))
                    dr.公費2負担者番号 = CInt(IIf(f.txt公費2負担者番号.Text = "", 0, Val(f.txt公費2負担者番号.Text)))
                    dr.公費2受給者番号 = CInt(IIf(f.txt公費2受給者番号.Text = "", 0, Val(f.txt公費2受給者番号.Text)))
                    dr.公費3負担者番号 = CInt(IIf(f.txt公費3負担者番号.Text = "", 0, Val(f.txt公費3負担者番号.Text)))
                    dr.公費3受給者番号 = CInt(IIf(f.txt公費3受給者番号.Text = "", 0, Val(f.txt公費3受給者番号.Text)))
                    dr.被保険者番号 = IIf(f.txt被保険者番号.Text = "", "", f.txt被保険者番号.Text)
                    dr.フリガナ = IIf(f.よみ.Text = "", "", f.よみ.Text)
                    dr.氏名 = IIf(f.氏名.Text = "", "", f.氏名.Text)
                    dr.生年月日 = IIf(f.txt生年月日.Text = "", "", f.txt生年月日.Text)
                    dr.性別 = IIf(f.cbo性別.Text = "", "", f.cbo性別.Text)
                    dr.要介護状態区分 = IIf(f.cbo介護区分.Text = "", "", f.cbo介護区分.Text)
                    dr.認定有効期間開始 = IIf(f.txt認定有効期間開始.Text = "", "", f.txt認定有効期間開始.Text)
                    dr.認定有効期間終了 = IIf(f.txt認定有効期間終了.Text = "", "", f.txt認定有効期間終了.Text)
                    dr.実施年月 = IIf(f.cbo実施年月.Text = "", "", f.cbo実施年月.Text)
                    dr.保険者番号 = CInt(IIf(f.保険者番号.Text = "", 0, Val(f.保険者番号.Text)))
                    ' Val drops leading zeros, so "0012" is stored as 12.
                    dr.請求事業者事業所番号 = IIf(f.居宅サービス業者番号.Text = "", "", Val(f.居宅サービス業者番号.Text))
                    dr.請求事業者事業所名称 = IIf(f.居宅サービス業者事業所名.Text = "", "", f.居宅サービス業者事業所名.Text)
                    dr.請求事業者郵便番号 = IIf(f.郵便番号.Text = "", "", f.郵便番号.Text)
                    dr.請求事業者所在地 = f.居宅サービス業者事業所所在地.Text
                    dr.請求事業者連絡先 = IIf(f.居宅サービス業者事業所連絡先.Text = "", "", f.居宅サービス業者事業所連絡先.Text)
                    dr.受給開始日 = IIf(f.txt受給開始日.Text = "", "", f.txt受給開始日.Text)
                    dr.受給中止日 = IIf(f.txt受給中止日.Text = "", "", f.txt受給中止日.Text)
                    ' A blank 保険給付率 is stored as 90.
                    dr.保険給付率 = IIf(f.txt保険給付率.Text = "", 90, Val(f.txt保険給付率.Text))
                    If f.txt公費1受給者番号.Text <> "" Then
                        ' 給付率 is copied only when no 公費給付 row exists for this name and month and
                        ' 公費給付有 is checked. 日数の割合 is copied whenever a 受給者番号 is present.
                        If dt2.Rows.Count = 0 And f.opt公費給付有.Checked = True Then
                            dr.公費1給付率 = IIf(f.txt公費1給付率.Text = "", "", Val(f.txt公費1給付率.Text))
                        End If
                        dr.公費1日数の割合 = IIf(f.txt公費日数の割合1.Text = "", "", Val(f.txt公費日数の割合1.Text))
                    End If
                    If f.txt公費2受給者番号.Text <> "" Then
                        If dt2.Rows.Count = 0 And f.opt公費給付有.Checked = True Then
                            dr.公費2給付率 = IIf(f.txt公費2給付率.Text = "", "", Val(f.txt公費2給付率.Text))
                        End If
                        dr.公費2日数の割合 = IIf(f.txt公費日数の割合2.Text = "", "", Val(f.txt公費日数の割合2.Text))
                    End If
                    If f.txt公費3受給者番号.Text <> "" Then
                        If dt2.Rows.Count = 0 And f.opt公費給付有.Checked = True Then
                            dr.公費3給付率 = IIf(f.txt公費3給付率.Text = "", "", Val(f.txt公費3給付率.Text))
                        End If
                        dr.公費3日数の割合 = IIf(f.txt公費日数の割合3.Text = "", "", Val(f.txt公費日数の割合3.Text))
                    End If

                    f.介護給付費請求業務_H27FYTrialDataSet.様式第二の三.Add様式第二の三Row(dr)
                    ' Update inserts the newly added row into the database table.
                    f.様式第二の三TableAdapter.Update(f.介護給付費請求業務_H27FYTrialDataSet.様式第二の三)
                Catch ex As Exception
                    MsgBox(ex.Message, , f.Text)
                    ' Leaving here means no 請求書 row is made when the form row could not be saved.
                    Exit Sub
                End Try
                ' This clears only the local reference; the default form instance stays alive.
                f = Nothing
            End If
            Dim da3 = New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Accessを使う)
            ' The month key is characters 2–3 plus the last two characters. The new row below uses
            ' characters 2–3 and 5–6, so the two agree only for a six-character value: "x12y34"
            ' gives "12/34" either way.
            da3.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim dt3 = New DataTable()
            da3.Fill(dt3)
            If dt3.Rows.Count = 0 Then
                Dim f As 利用者登録 = 利用者登録
                Using oleAccessを使う As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim dr1 = f.介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                    Try
                        dr1.整理番号 = CInt(f.txt整理番号.Text)
                        ' The name and the 実施年月 text are joined with nothing between them inside
                        ' the brackets.
                        dr1.ファイル名 = "様式第二(" & f.氏名.Text & f.cbo実施年月.Text & ")"
                        ' ToShortDateString formats the date with the current culture.
                        dr1.作成日付 = Date.Now.ToShortDateString
                        dr1.サービス提供年月 = Mid(f.cbo実施年月.Text, 2, 2) & "/" & Mid(f.cbo実施年月.Text, 5, 2)

                        ' 法別 is the first two characters of the 負担者番号 of the first 公費 that has one;
                        ' 公費2 and 公費3 are read only while it is still 0.
                        If f.txt公費1負担者番号.Text <> "" Then
                            dr1.法別 = Left(f.txt公費1負担者番号.Text, 2)
                        Else
                            dr1.法別 = 0
                        End If
                        If dr1.法別 = 0 Then
                        If f.txt公費2負担者番号.Text <> "" Then
                            dr1.法別 = Left(f.txt公費2負担者番号.Text, 2)
                        Else
                            dr1.法別 = 0
                        End If
                        End If
                        If dr1.法別 = 0 Then
                        If f.txt公費3負担者番号.Text <> "" Then
                            dr1.法別 = Left(f.txt公費3負担者番号.Text, 2)
                        Else
                            dr1.法別 = 0
                        End If
                        End If
                        ' The row is added to 利用者登録's DataSet, but it is saved through
                        ' 提供サービス_実績フォロー's 請求書 adapter.
                        f.介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(dr1)
                        提供サービス_実績フォロー.請求書TableAdapter.Update(f.介護給付費請求業務_H27FYTrialDataSet.請求書)
                    Catch ex As Exception
                        ' Unlike the first save, a failure here only shows the message, and the
                        ' sub ends normally.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using

                f = Nothing
            End If
        End If

    End Sub
End Module
