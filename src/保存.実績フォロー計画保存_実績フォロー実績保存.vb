' Writes one 介護記録マスタ row per 実施年月, サービスコード and 整理番号 from the labels on the 提供サービス_実績フォロー form, all
' against one Jet database file. 実績フォロー計画保存 looks the row up. When none exists it inserts one
' through the form's typed dataset and table adapter; otherwise it rewrites 計1–28 with an UPDATE.
' In either case it then writes 計29–31 in a second UPDATE. 実績フォロー実績保存 calls it first, so the row
' exists before its single UPDATE of 実1–31, and each lookup and UPDATE matches the row by the same
' three form values.
Partial Module 保存
    Public Sub 実績フォロー計画保存()

        '接続文字列
        Dim cn As New _
            OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データアダプター
        Dim da As OleDb.OleDbDataAdapter =
            New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 介護記録マスタ " & "Where(介護記録マスタ.実施年月)=?  " & "And (サービスコード)=? " & "And 介護記録マスタ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OleDb binds ? marks by position, not by name, so these two parameters must be added in
        ' the WHERE order, 実施年月 then サービスコード. 整理番号 is instead concatenated as Val of the text box,
        ' so "0045" becomes 45 and non-numeric text becomes 0.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        da.SelectCommand.Parameters.AddWithValue("@サービスコード", 提供サービス_実績フォロー.cboサービスコード.Text)
        '受け皿となるDataTable
        Dim dt As New DataTable


        'データアダプタにDataTableに充当
        da.Fill(dt)

        'DataTableの中に何もなかったら
        If dt.Rows.Count = 0 Then

            ' The new row comes from the form's dataset table, so adding it and calling
            ' 介護記録マスタTableAdapter.Update inserts it into the database. dt is used only for its row
            ' count.
            Dim dr As 介護給付費請求業務_H27FYTrialDataSet.介護記録マスタRow = 提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ.New介護記録マスタRow
            Try
                ' The three keys the lookup above and the updates below match on.
                dr.整理番号 = Val(提供サービス_実績フォロー.txt整理番号.Text)
                dr.サービスコード = 提供サービス_実績フォロー.cboサービスコード.Text
                dr.実施年月 = 提供サービス_実績フォロー.cbo実施年月.Text
                ' A blank label leaves that column unassigned on the new row, whereas the UPDATE
                ' branch writes 0 for a blank. Val keeps only the leading number, so "3回" stores
                ' 3.
                If 提供サービス_実績フォロー.lbl計1.Text <> "" Then dr.計1 = Val(提供サービス_実績フォロー.lbl計1.Text)
                If 提供サービス_実績フォロー.lbl計2.Text <> "" Then dr.計2 = Val(提供サービス_実績フォロー.lbl計2.Text)
                If 提供サービス_実績フォロー.lbl計3.Text <> "" Then dr.計3 = Val(提供サービス_実績フォロー.lbl計3.Text)
                If 提供サービス_実績フォロー.lbl計4.Text <> "" Then dr.計4 = Val(提供サービス_実績フォロー.lbl計4.Text)
                If 提供サービス_実績フォロー.lbl計5.Text <> "" Then dr.計5 = Val(提供サービス_実績フォロー.lbl計5.Text)
                If 提供サービス_実績フォロー.lbl計6.Text <> "" Then dr.計6 = Val(提供サービス_実績フォロー.lbl計6.Text)
                If 提供サービス_実績フォロー.lbl計7.Text <> "" Then dr.計7 = Val(提供サービス_実績フォロー.lbl計7.Text)
                If 提供サービス_実績フォロー.lbl計8.Text <> "" Then dr.計8 = Val(提供サービス_実績フォロー.lbl計8.Text)
                If 提供サービス_実績フォロー.lbl計9.Text <> "" Then dr.計9 = Val(提供サービス_実績フォロー.lbl計9.Text)
                If 提供サービス_実績フォロー.lbl計10.Text <> "" Then dr.計10 = Val(提供サービス_実績フォロー.lbl計10.Text)
                If 提供サービス_実績フォロー.lbl計11.Text <> "" Then dr.計11 = Val(提供サービス_実績フォロー.lbl計11.Text)
                If 提供サービス_実績フォロー.lbl計12.Text <> "" Then dr.計12 = Val(提供サービス_実績フォロー.lbl計12.Text)
                If 提供サービス_実績フォロー.lbl計13.Text <> "" Then dr.計13 = Val(提供サービス_実績フォロー.lbl計13.Text)
                If 提供サービス_実績フォロー.lbl計14.Text <> "" Then dr.計14 = Val(提供サービス_実績フォロー.lbl計14.Text)
                If 提供サービス_実績フォロー.lbl計15.Text <> "" Then dr.計15 = Val(提供サービス_実績フォロー.lbl計15.Text)
                If 提供サービス_実績フォロー.lbl計16.Text <> "" Then dr.計16 = Val(提供サービス_実績フォロー.lbl計16.Text)
                If 提供サービス_実績フォロー.lbl計17.Text <> "" Then dr.計17 = Val(提供サービス_実績フォロー.lbl計17.Text)
                If 提供サービス_実績フォロー.lbl計18.Text <> "" Then dr.計18 = Val(提供サービス_実績フォロー.lbl計18.Text)
                If 提供サービス_実績フォロー.lbl計19.Text <> "" Then dr.計19 = Val(提供サービス_実績フォロー.lbl計19.Text)
                If 提供サービス_実績フォロー.lbl計20.Text <> "" Then dr.計20 = Val(提供サービス_実績フォロー.lbl計20.Text)
                If 提供サービス_実績フォロー.lbl計21.Text <> "" Then dr.計21 = Val(提供サービス_実績フォロー.lbl計21.Text)
                If 提供サービス_実績フォロー.lbl計22.Text <> "" Then dr.計22 = Val(提供サービス_実績フォロー.lbl計22.Text)
                If 提供サービス_実績フォロー.lbl計23.Text <> "" Then dr.計23 = Val(提供サービス_実績フォロー.lbl計23.Text)
                If 提供サービス_実績フォロー.lbl計24.Text <> "" Then dr.計24 = Val(提供サービス_実績フォロー.lbl計24.Text)
                If 提供サービス_実績フォロー.lbl計25.Text <> "" Then dr.計25 = Val(提供サービス_実績フォロー.lbl計25.Text)
                If 提供サービス_実績フォロー.lbl計26.Text <> "" Then dr.計26 = Val(提供サービス_実績フォロー.lbl計26.Text)
                If 提供サービス_実績フォロー.lbl計27.Text <> "" Then dr.計27 = Val(提供サービス_実績フォロー.lbl計27.Text)
                If 提供サービス_実績フォロー.lbl計28.Text <> "" Then dr.計28 = Val(提供サービス_実績フォロー.lbl計28.Text)
                ' The eight flags are set to False only on insert; no UPDATE in this file touches
                ' them, so an existing row keeps its flags.
                dr.入院有 = False
                dr.入院無 = False
                dr.特定診療有 = False
                dr.特定診療無 = False
                dr.申請中 = False
                dr.緊急時診療有 = False
                dr.緊急時診療無 = False
                dr.低所得者対策 = False

                提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ.Add介護記録マスタRow(dr)
                提供サービス_実績フォロー.介護記録マスタTableAdapter.Update(提供サービス_実績フォロー.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ)


            Catch ex As Exception
                ' Exit Sub also skips the 計29–31 UPDATE below, but a caller such as 実績フォロー実績保存
                ' still goes on to its own UPDATE.
                MsgBox(ex.Message, Title:=提供サービス_実績フォロー.Text)
                Exit Sub
            End Try

        Else

            ' The row already exists here, so a fresh connection, disposed by Using, rewrites
            ' 計1–28 in place.
            Using cn2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Dim cmd2 As OleDb.OleDbCommand
                Dim msg As String

                Try

                    cmd2 = cn2.CreateCommand

                    cn2.Open()

                    ' Each value is Val of its label, or 0 when the label is blank, embedded as a
                    ' quoted literal, so a label of "12" gives 計1 ='12'. IIf evaluates both
                    ' branches, which has no effect here because Val("") is 0.
                    cmd2.CommandText = "UPDATE 介護記録マスタ SET 計1 ='" & IIf(提供サービス_実績フォロー.lbl計1.Text = "", 0, Val(提供サービス_実績フォロー.lbl計1.Text)) & "', " &
"計2 ='" & IIf(提供サービス_実績フォロー.lbl計2.Text = "", 0, Val(提供サービス_実績フォロー.lbl計2.Text)) & "', " &
"計3 ='" & IIf(提供サービス_実績フォロー.lbl計3.Text = "", 0, Val(提供サービス_実績フォロー.lbl計3.Text)) & "', " &
"計4 ='" & IIf(提供サービス_実績フォロー.lbl計4.Text = "", 0, Val(提供サービス_実績フォロー.lbl計4.Text)) & "', " &
"計5 ='" & IIf(提供サービス_実績フォロー.lbl計5.Text = "", 0, Val(提供サービス_実績フォロー.lbl計5.Text)) & "', " &
"計6 ='" & IIf(提供サービス_実績フォロー.lbl計6.Text = "", 0, Val(提供サービス_実績フォロー.lbl計6.Text)) & "', " &
"計7 ='" & IIf(提供サービス_実績フォロー.lbl計7.Text = "", 0, Val(提供サービス_実績フォロー.lbl計7.Text)) & "', " &
"計8 ='" & IIf(提供サービス_実績フォロー.lbl計8.Text = "", 0, Val(提供サービス_実績フォロー.lbl計8.Text)) & "', " &
"計9 ='" & IIf(提供サービス_実績フォロー.lbl計9.Text = "", 0, Val(提供サービス_実績フォロー.lbl計9.Text)) & "', " &
"計10 ='" & IIf(提供サービス_実績フォロー.lbl計10.Text = "", 0, Val(提供サービス_実績フォロー.lbl計10.Text)) & "', " &
"計11 ='" & IIf(提供サービス_実績フォロー.lbl計11.Text = "", 0, Val(提供サービス_実績フォロー.lbl計11.Text)) & "', " &
"計12 ='" & IIf(提供サービス_実績フォロー.lbl計12.Text = "", 0, Val(提供サービス_実績フォロー.lbl計12.Text)) & "', " &
"計13 ='" & IIf(提供サービス_実績フォロー.lbl計13.Text = "", 0, Val(提供サービス_実績フォロー.lbl計13.Text)) & "', " &
"計14 ='" & IIf(提供サービス_実績フォロー.lbl計14.Text = "", 0, Val(提供サービス_実績フォロー.lbl計14.Text)) & "', " &
"計15 ='" & IIf(提供サービス_実績フォロー.lbl計15.Text = "", 0, Val(提供サービス_実績フォロー.lbl計15.Text)) & "', " &
"計16 ='" & IIf(提供サービス_実績フォロー.lbl計16.Text = "", 0, Val(提供サービス_実績フォロー.lbl計16.Text)) & "', " &
"計17 ='" & IIf(提供サービス_実績フォロー.lbl計17.Text = "", 0, Val(提供サービス_実績フォロー.lbl計17.Text)) & "', " &
"計18 ='" & IIf(提供サービス_実績フォロー.lbl計18.Text = "", 0, Val(提供サービス_実績フォロー.lbl計18.Text)) & "', " &
"計19 ='" & IIf(提供サービス_実績フォロー.lbl計19.Text = "", 0, Val(提供サービス_実績フォロー.lbl計19.Text)) & "', " &
"計20 ='" & IIf(提供サービス_実績フォロー.lbl計20.Text = "", 0, Val(提供サービス_実績フォロー.lbl計20.Text)) & "', " &
"計21 ='" & IIf(提供サービス_実績フォロー.lbl計21.Text = "", 0, Val(提供サービス_実績フォロー.lbl計21.Text)) & "', " &
"計22 ='" & IIf(提供サービス_実績フォロー.lbl計22.Text = "", 0, Val(提供サービス_実績フォロー.lbl計22.Text)) & "', " &
"計23 ='" & IIf(提供サービス_実績フォロー.lbl計23.Text = "", 0, Val(提供サービス_実績フォロー.lbl計23.Text)) & "', " &
"計24 ='" & IIf(提供サービス_実績フォロー.lbl計24.Text = "", 0, Val(提供サービス_実績フォロー.lbl計24.Text)) & "', " &
"計25 ='" & IIf(提供サービス_実績フォロー.lbl計25.Text = "", 0, Val(提供サービス_実績フォロー.lbl計25.Text)) & "', " &
"計26 ='" & IIf(提供サービス_実績フォロー.lbl計26.Text = "", 0, Val(提供サービス_実績フォロー.lbl計26.Text)) & "', " &
"計27 ='" & IIf(提供サービス_実績フォロー.lbl計27.Text = "", 0, Val(提供サービス_実績フォロー.lbl計27.Text)) & "', " &
"計28 ='" & IIf(提供サービス_実績フォロー.lbl計28.Text = "", 0, Val(提供サービス_実績フォロー.lbl計28.Text)) & "' " &
         "WHERE 介護記録マスタ.実施年月=?  " &
         "And サービスコード=? " &
         "And 介護記録マスタ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                    ' These fill the two ? marks in WHERE order, while 整理番号 stays concatenated
                    ' into the text.
                    cmd2.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                    cmd2.Parameters.AddWithValue("@サービスコード", 提供サービス_実績フォロー.cboサービスコード.Text)
                    ' The returned row count is not checked, so an UPDATE that matches no row
                    ' raises no error.
                    cmd2.ExecuteNonQuery()

                Catch ex As Exception
                    ' The failure is reported but not rethrown, and the 計29–31 block below still
                    ' runs.
                    msg = "更新が失敗しました" + vbCrLf + vbCrLf + ex.Message
                    MsgBox(msg)
                End Try
            End Using

        End If


        ' This block runs after both branches, so a newly inserted row, which never had 計29–31
        ' assigned, gets them here. It must come after the insert, or it would find no row to
        ' change.
        Using cn2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Dim cmd2 As OleDb.OleDbCommand
            Dim msg As String

            Try

                cmd2 = cn2.CreateCommand

                cn2.Open()

                    ' Same encoding as 計1–28: a blank label is written as '0', otherwise Val of
                    ' the text.
                    cmd2.CommandText = "UPDATE 介護記録マスタ SET 計29 ='" & IIf(提供サービス_実績フォロー.lbl計29.Text = "", 0, Val(提供サービス_実績フォロー.lbl計29.Text)) & "', " &
"計30 ='" & IIf(提供サービス_実績フォロー.lbl計30.Text = "", 0, Val(提供サービス_実績フォロー.lbl計30.Text)) & "', " &
"計31 ='" & IIf(提供サービス_実績フォロー.lbl計31.Text = "", 0, Val(提供サービス_実績フォロー.lbl計31.Text)) & "' " &
         "WHERE 介護記録マスタ.実施年月=?  " &
         "And サービスコード=? " &
         "And 介護記録マスタ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                cmd2.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                cmd2.Parameters.AddWithValue("@サービスコード", 提供サービス_実績フォロー.cboサービスコード.Text)
                cmd2.ExecuteNonQuery()

            Catch ex As Exception
                ' A failure here is only shown; the method then ends normally.
                msg = "更新が失敗しました" + vbCrLf + vbCrLf + ex.Message
                MsgBox(msg)
            End Try
        End Using

    End Sub   '実績フォロー計画保存

    ''' <summary>
    ''' Saves the actual counts 実1–31 the same way: the row for the month, service code and 整理番号 is
    ''' made or its plan saved first by 実績フォロー計画保存, then the actuals are written, a blank label
    ''' as 0.
    ''' </summary>
    Public Sub 実績フォロー実績保存()

        ' Called first so that the row exists and its 計 values are saved before the actuals are
        ' written. Errors there are shown in message boxes and do not stop this method.
        Call 実績フォロー計画保存()

        ' Index 日 − 1 maps day 1–31 to lbl実1–lbl実31, so the array order must follow the column
        ' numbers.
        Dim 実() As Label = {提供サービス_実績フォロー.lbl実1, 提供サービス_実績フォロー.lbl実2, 提供サービス_実績フォロー.lbl実3, 提供サービス_実績フォロー.lbl実4, 提供サービス_実績フォロー.lbl実5, 提供サービス_実績フォロー.lbl実6, 提供サービス_実績フォロー.lbl実7, 提供サービス_実績フォロー.lbl実8, 提供サービス_実績フォロー.lbl実9, 提供サービス_実績フォロー.lbl実10, 提供サービス_実績フォロー.lbl実11, 提供サービス_実績フォロー.lbl実12, 提供サービス_実績フォロー.lbl実13, 提供サービス_実績フォロー.lbl実14, 提供サービス_実績フォロー.lbl実15, 提供サービス_実績フォロー.lbl実16, 提供サービス_実績フォロー.lbl実17, 提供サービス_実績フォロー.lbl実18, 提供サービス_実績フォロー.lbl実19, 提供サービス_実績フォロー.lbl実20, 提供サービス_実績フォロー.lbl実21, 提供サービス_実績フォロー.lbl実22, 提供サービス_実績フォロー.lbl実23, 提供サービス_実績フォロー.lbl実24, 提供サービス_実績フォロー.lbl実25, 提供サービス_実績フォロー.lbl実26, 提供サービス_実績フォロー.lbl実27, 提供サービス_実績フォロー.lbl実28, 提供サービス_実績フォロー.lbl実29, 提供サービス_実績フォロー.lbl実30, 提供サービス_実績フォロー.lbl実31}
        Using cn2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Dim cmd2 As OleDb.OleDbCommand
            Dim 列 As New List(Of String)

            Try

                cmd2 = cn2.CreateCommand

                cn2.Open()

                ' Each pass adds one "実n = ?" and its parameter together, keeping the parameters
                ' in ? order. The three WHERE parameters are added after the loop for the same
                ' reason.
                For 日 As Integer = 1 To 31
                    列.Add("実" & 日 & " = ?")
                    ' A blank label becomes 0. CInt then rounds Val's Double half to even, so
                    ' "2.5" stores 2 and "3.5" stores 4.
                    cmd2.Parameters.AddWithValue("@実" & 日, CInt(IIf(実(日 - 1).Text = "", 0, Val(実(日 - 1).Text))))
                Next
                ' Join builds "実1 = ?, …, 実31 = ?", giving 31 marks and then the three WHERE
                ' marks, 34 parameters in all.
                cmd2.CommandText = "UPDATE 介護記録マスタ SET " & Join(列.ToArray(), ", ") & " WHERE 実施年月 = ? AND サービスコード = ? AND 整理番号 = ?"
                cmd2.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                cmd2.Parameters.AddWithValue("@サービスコード", 提供サービス_実績フォロー.cboサービスコード.Text)
                ' Unlike the UPDATEs in 実績フォロー計画保存, 整理番号 is a parameter here, still converted with
                ' Val.
                cmd2.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
                cmd2.ExecuteNonQuery()

            Catch ex As Exception
                ' The failure is only reported, not rethrown.
                MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
            End Try
        End Using

    End Sub   '実績フォロー実績保存
End Module
