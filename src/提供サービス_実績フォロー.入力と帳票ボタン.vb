' Records one service line for a care recipient in an Access database through OleDb, then
' refreshes the screen from what was saved. The input button first writes the detail table 介護記録サブ
' and then the header table 介護記録マスタ, each keyed by 整理番号 and a service code. For each table a
' parameterised SELECT decides the path: no match adds a row through the typed DataSet and its
' TableAdapter, and a match runs a positional UPDATE. The other buttons hand work to 帳票作成, to
' timers that move through the tabs first, or to the CSV forms.
Imports System.Data.OleDb

Partial Public Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its text is the name filter in both lookup queries, joined through 共通項目.
    ''' </summary>
    Friend WithEvents 氏名 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its text is the record number. Lookups pass it through Val, and new rows pass it through
    ''' CInt.
    ''' </summary>
    Friend WithEvents txt整理番号 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Validates the inputs, saves the detail row, saves the header row, and then reloads the grids
    ''' and the input boxes. A failure while adding either row leaves the method early.
    ''' </summary>
    Private Sub cmd入力_Click(sender As System.Object, e As System.EventArgs) Handles cmd入力.Click
        Dim 合成単位数 As Integer
        ' This connection is never opened here. Fill opens a closed connection and closes it
        ' again, so both lookups share it.
        Dim con介護記録 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '「サービスコード」が空欄の場合、
        If txtサービスコード.Text = "" Then
            ' The service code must be entered before anything is written.
            MsgBox("左の「サービスコード」が空欄です。入力してください。", MsgBoxStyle.OkOnly, "入力")
            txtサービスコード.Select()
            Exit Sub
        End If
        '「サービスコード」に「回数」が必要なコードが入っている場合、
        If 回数.Text = "" And txtサービスコード.Text <> "118000" And txtサービスコード.Text <> "128000" And txtサービスコード.Text <> "138000" And txtサービスコード.Text <> "618000" And txtサービスコード.Text <> "628000" And txtサービスコード.Text <> "638000" Then
            ' Only the six listed codes may have an empty count. Any other code with no count
            ' stops here.
            MsgBox("左の「回数」が空欄です。入力してください。", MsgBoxStyle.OkOnly, "入力")
            回数.Select()
            Exit Sub
        End If

        '介護記録サブテーブルから、整理番号と「サービスコード」が一致するレコードを検索します。
        Dim strQuery介護記録サブ As String = "SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (共通項目.氏名) = ? And サービスコード = ? And 介護記録サブ.整理番号 = ?"
        ' OleDb binds the ? markers by position, so the three AddWithValue calls must keep the
        ' order of name, code, number.
        Dim da介護記録サブ As New System.Data.OleDb.OleDbDataAdapter(strQuery介護記録サブ, con介護記録)
        da介護記録サブ.SelectCommand.Parameters.AddWithValue("@氏名", 氏名.Text)
        da介護記録サブ.SelectCommand.Parameters.AddWithValue("@サービスコード", txtサービスコード.Text)
        ' Val turns text such as "12" into 12. Non-numeric text gives 0, which matches no record.
        da介護記録サブ.SelectCommand.Parameters.AddWithValue("@整理番号", Val(txt整理番号.Text))
        Dim Dt介護記録サブ As New DataTable()
        da介護記録サブ.Fill(Dt介護記録サブ)

        ' 整理番号と「サービスコード」が一致しないレコードの場合の処理
        If Dt介護記録サブ.Rows.Count = 0 Then
            ' The reply is not read, so the insert goes ahead whichever button is pressed.
            MsgBox("新規レコードとして入力します。", MsgBoxStyle.YesNo, "新規入力")
            Dim oRow介護記録サブ As VALLATO.介護給付費請求業務_H27FYTrialDataSet.介護記録サブRow = Me.介護給付費請求業務_H27FYTrialDataSet.介護記録サブ.New介護記録サブRow
            Try
                ' CInt throws on text that is not a number. The Catch below then shows the message
                ' and skips all later steps.
                oRow介護記録サブ.整理番号 = CInt(txt整理番号.Text)
                oRow介護記録サブ.サービスコード = txtサービスコード.Text

                ' The selected row of DataGridView1 supplies the composite units in column 3 and
                ' the calculation unit in column 4.
                Dim RowNumber介護記録サブ As Integer = DataGridView1.CurrentCell.RowIndex

                '合成単位数'
                If IsDBNull(DataGridView1.Item(3, RowNumber介護記録サブ).Value) Then
                    合成単位数 = InputBox("合成単位数を入力してください。", "合成単位数")
                    ' The user is asked for the composite units only when the grid cell is DBNull.
                    oRow介護記録サブ.合成単位数 = Val(合成単位数)
                Else
                    oRow介護記録サブ.合成単位数 = DataGridView1.Item(3, RowNumber介護記録サブ).Value
                End If

                ' An empty count can reach this line only with one of the six exempt codes, and it
                ' is then stored as 0.
                oRow介護記録サブ.実績計 = IIf(回数.Text = "", 0, 回数.Text)
                '提供時間帯に「:00-25:30」をいれるとエラーになるので、下のプログラムに書き換えた。
                If 利用者登録.cbo介護の種類.Text = "訪問介護" Or 利用者登録.cbo介護の種類.Text = "訪問入浴介護" Or _
                       利用者登録.cbo介護の種類.Text = "訪問看護" Or 利用者登録.cbo介護の種類.Text = "訪問リハビリテーション" Or _
                     利用者登録.cbo介護の種類.Text = "通所介護" Or 利用者登録.cbo介護の種類.Text = "通所リハビリテーション" Or _
                     利用者登録.cbo介護の種類.Text = "福祉用具貸与" Or 利用者登録.cbo介護の種類.Text = "介護予防訪問介護" Or _
                       利用者登録.cbo介護の種類.Text = "介護予防訪問入浴介護" Or 利用者登録.cbo介護の種類.Text = "介護予防訪問看護" Or _
                       利用者登録.cbo介護の種類.Text = "介護予防訪問リハビリテーション" Or 利用者登録.cbo介護の種類.Text = "介護予防通所介護" Or _
                      利用者登録.cbo介護の種類.Text = "介護予防通所リハビリテーション" Or 利用者登録.cbo介護の種類.Text = "介護予防福祉用具貸与" Or _
                      利用者登録.cbo介護の種類.Text = "夜間対応型訪問介護" Or 利用者登録.cbo介護の種類.Text = "認知症対応型通所介護" Or _
                    利用者登録.cbo介護の種類.Text = "小規模多機能型居宅介護(短期利用以外)" Or _
                    利用者登録.cbo介護の種類.Text = "小規模多機能型居宅介護(短期利用)" Or 利用者登録.cbo介護の種類.Text = "地域密着型通所介護" Or _
                    利用者登録.cbo介護の種類.Text = "介護予防認知症対応型通所介護" Or 利用者登録.cbo介護の種類.Text = "介護予防小規模多機能型居宅介護(短期利用以外)" Or _
                    利用者登録.cbo介護の種類.Text = "介護予防小規模多機能型居宅介護(短期利用)" Then
                    ' The time band is copied only for the kinds of care listed above. For other
                    ' kinds these columns are not set.
                    oRow介護記録サブ.時間帯開始 = 時間帯1.Text
                    oRow介護記録サブ.時間帯終了 = 時間帯2.Text
                End If

                oRow介護記録サブ.摘要 = 摘要.Text
                oRow介護記録サブ.実施年月 = cbo実施年月.Text
                '割引率が整数で、文字列「100」が入っているのでエラーになる。
                oRow介護記録サブ.割引率 = IIf(cbo介護報酬割引率.Text = "", 0, Val(cbo介護報酬割引率.Text))
                ' A DBNull cell in column 4 becomes an empty string.
                oRow介護記録サブ.算定単位 = IIf(IsDBNull(DataGridView1.Item(4, RowNumber介護記録サブ).Value) = True, "", DataGridView1.Item(4, RowNumber介護記録サブ).Value)
                Me.介護給付費請求業務_H27FYTrialDataSet.介護記録サブ.Add介護記録サブRow(oRow介護記録サブ)
                ' Update sends the newly added row to the database.
                Me.介護記録サブTableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.介護記録サブ)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
                ' Leaving here also skips the header-table save and the screen refresh.
                Exit Sub
            End Try
        Else
            '整理番号と「サービスコード」が一致するレコードの場合は更新クエリを実行します。
            MsgBox("[更新」の対象は、「サービスコード」以外の項目です。" & "「サービスコード」を変更する場合は該当レコードを「削除」の上「新規入力」してください。", MsgBoxStyle.YesNo, "更新")
            ' This connection is separate from the lookup connection and is disposed in Finally.
            Dim CN As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Try
                Dim RowNumberDGV1 As Integer = DataGridView1.CurrentCell.RowIndex
                Dim SQL As OleDb.OleDbCommand = CN.CreateCommand()
                CN.Open()
                ' The order of the eleven AddWithValue calls must match the eleven ? markers. The names
                ' after @ play no part in binding.
                SQL.CommandText = "UPDATE 介護記録サブ SET " & "サービスコード = ?, " & "合成単位数 = ?, " & "実績計 = ?, " & "時間帯開始 = ?, " _
                    & "時間帯終了 = ?, " & "摘要 = ?, " & "実施年月 = ?, " & "割引率 = ?, " & "算定単位 = ? " & _
                    "WHERE 整理番号 = ? AND サービスコード = ?"
                SQL.Parameters.AddWithValue("@サービスコード", txtサービスコード.Text)
                ' The If operator evaluates only the branch it picks, so InputBox appears only
                ' when the cell is DBNull.
                SQL.Parameters.AddWithValue("@合成単位数", CStr(If(IsDBNull(DataGridView1.Item(3, RowNumberDGV1).Value), InputBox("合成単位数を入力してください。", "合成単位数"), DataGridView1.Item(3, RowNumberDGV1).Value)))
                SQL.Parameters.AddWithValue("@実績計", 回数.Text)
                ' Start and end times are written only for codes that begin with 1 or 7. All other
                ' codes store empty strings.
                SQL.Parameters.AddWithValue("@時間帯開始", CStr(IIf(txtサービスコード.Text Like "1*" Or txtサービスコード.Text Like "7*", 時間帯1.Text, "")))
                SQL.Parameters.AddWithValue("@時間帯終了", CStr(IIf(txtサービスコード.Text Like "1*" Or txtサービスコード.Text Like "7*", 時間帯2.Text, "")))
                SQL.Parameters.AddWithValue("@摘要", 摘要.Text)
                SQL.Parameters.AddWithValue("@実施年月", cbo実施年月.Text)
                SQL.Parameters.AddWithValue("@割引率", cbo介護報酬割引率.Text)
                SQL.Parameters.AddWithValue("@算定単位", CStr(IIf(IsDBNull(DataGridView1.Item(4, RowNumberDGV1).Value) = True, "", DataGridView1.Item(4, RowNumberDGV1).Value)))
                ' The WHERE clause uses the current code, so SET rewrites the same code back.
                SQL.Parameters.AddWithValue("@整理番号", Val(txt整理番号.Text))
                SQL.Parameters.AddWithValue("@サービスコード", txtサービスコード.Text)
                SQL.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
            Finally
                If CN IsNot Nothing Then
                    CN.Dispose()
                End If
            End Try
        End If


        ' Each change of SelectedIndex raises SelectedIndexChanged, so moving to tab 2 and back to
        ' 0 fires the tab handlers twice.
        TabControl1.SelectedIndex = 2
        TabControl1.SelectedIndex = 0

        ' The handler is called directly to rerun its work for the current month after the save.
        cbo実施年月_SelectedIndexChanged(sender, e)

        '介護記録マスタテーブルから、整理番号と「サービスコード」が一致するレコードを検索します。
        Dim strQuery介護記録マスタ As String = "SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (共通項目.氏名) = ? And サービスコード = ? And 介護記録マスタ.整理番号 = ?"
        Dim da介護記録マスタ As New System.Data.OleDb.OleDbDataAdapter(strQuery介護記録マスタ, con介護記録)
        da介護記録マスタ.SelectCommand.Parameters.AddWithValue("@氏名", 氏名.Text)
        ' The header lookup matches on cboサービスコード, while the detail lookup matched on txtサービスコード.
        da介護記録マスタ.SelectCommand.Parameters.AddWithValue("@サービスコード", cboサービスコード.Text)
        da介護記録マスタ.SelectCommand.Parameters.AddWithValue("@整理番号", Val(txt整理番号.Text))
        Dim Dt介護記録マスタ As New DataTable()
        da介護記録マスタ.Fill(Dt介護記録マスタ)
        '整理番号と「サービスコード」が一致しないレコードの場合の処理
        If Dt介護記録マスタ.Rows.Count = 0 Then
            ' The header row is built from this form's record number, code and month, and from
            ' fields on the 利用者登録 form.
            Dim oRow介護記録マスタ As VALLATO.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタRow = Me.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ.New介護記録マスタRow
            Try
                oRow介護記録マスタ.整理番号 = CInt(txt整理番号.Text)
                oRow介護記録マスタ.サービスコード = txtサービスコード.Text
                oRow介護記録マスタ.実施年月 = cbo実施年月.Text

                Dim i As Integer
                ' The loop runs from 1 to the number of matched rows, and this branch is reached
                ' only when that number is 0.
                For i = 1 To Dt介護記録マスタ.Rows.Count
                    If 利用者登録.pnl入所期間.Visible = True Then
                        oRow介護記録マスタ.入院年月日 = 利用者登録.txt入所日.Text
                        oRow介護記録マスタ.退院年月日 = 利用者登録.txt退所日.Text
                        oRow介護記録マスタ.外泊日数 = 利用者登録.txt外泊日数.Text '整数なのでVal()は不要
                        oRow介護記録マスタ.主傷病 = 利用者登録.txt主傷病.Text
                    End If
                    If 利用者登録.cbo認定1.Text = "認定済" Then oRow介護記録マスタ.認定要否1 = "認定済"
                    If 利用者登録.cbo認定1.Text = "申請中" Then oRow介護記録マスタ.認定要否1 = "申請中"
                    If 利用者登録.opt特定診療有.Checked = True Then oRow介護記録マスタ.特定診療有 = True
                    If 利用者登録.opt特定診療無.Checked = True Then oRow介護記録マスタ.特定診療無 = True
                Next

                ' The header row is added and then written back through its TableAdapter.
                Me.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ.Add介護記録マスタRow(oRow介護記録マスタ)
                Me.介護記録マスタTableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ)

                MsgBox("新規データとして入力しました")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
                Exit Sub
            End Try
        Else
            '整理番号と「サービスコード」が一致するレコードの場合は更新クエリを実行します。
            Dim CN As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Try
                Dim SQL As OleDb.OleDbCommand = CN.CreateCommand()
                CN.Open()
                ' The nine ? markers take the nine AddWithValue values below, in order.
                SQL.CommandText = "UPDATE 介護記録マスタ SET " & "整理番号 = ?, " & "サービスコード = ?, " & "実施年月 = ?, " & "入院年月日 = ?, " & "退院年月日 = ?, " & "外泊日数 = ?, " & "主傷病 = ? " & "WHERE 整理番号 = ? AND サービスコード = ?"
                ' The new record number comes from the 利用者登録 form, but the WHERE number comes from
                ' this form.
                SQL.Parameters.AddWithValue("@新整理番号", 利用者登録.txt整理番号.Text)
                SQL.Parameters.AddWithValue("@サービスコード", txtサービスコード.Text)
                SQL.Parameters.AddWithValue("@実施年月", 利用者登録.cbo実施年月.Text)
                SQL.Parameters.AddWithValue("@入院年月日", 利用者登録.txt入所日.Text)
                SQL.Parameters.AddWithValue("@退院年月日", 利用者登録.txt退所日.Text)
                ' Val then CStr keeps only the leading number. "3日" becomes "3" and an empty box
                ' becomes "0".
                SQL.Parameters.AddWithValue("@外泊日数", CStr(Val(利用者登録.txt外泊日数.Text)))
                ' An empty main-illness box is stored as "-".
                SQL.Parameters.AddWithValue("@主傷病", CStr(IIf(利用者登録.txt主傷病.Text = "", "-", 利用者登録.txt主傷病.Text)))
                SQL.Parameters.AddWithValue("@整理番号", txt整理番号.Text)
                ' Matching uses cboサービスコード, while SET writes txtサービスコード.
                SQL.Parameters.AddWithValue("@サービスコード", cboサービスコード.Text)
                SQL.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
            Finally
                If CN IsNot Nothing Then
                    CN.Dispose()
                End If
            End Try


        End If
        保存.保存2()
        介護の種類別DGV表示.表示()

        ' After saving and redisplaying, the input boxes are refilled from DataGridView2.
        If DataGridView2.Rows.Count > 0 Then
            ' Count - 2 picks the row just above the grid's last row.
            Dim cnt As Integer = DataGridView2.Rows.Count - 2
            ' DBNull cells are mapped to an empty string before they are assigned to Text.
            txtサービスコード.Text = IIf(IsDBNull(DataGridView2.Rows(cnt).Cells(2).Value), "", DataGridView2.Rows(cnt).Cells(2).Value)
            回数.Text = IIf(IsDBNull(DataGridView2.Rows(cnt).Cells(4).Value), "", DataGridView2.Rows(cnt).Cells(4).Value)
            'vbNullString(vbtypename)は「Unable to cast object of type 'System.DBNull' to type 'System.String'.」では動作しない。
            If txtサービスコード.Text Like "1*" Or txtサービスコード.Text Like "6*" Then
                時間帯1.Text = If(IsDBNull(DataGridView2.Rows(cnt).Cells(0).Value), "", Microsoft.VisualBasic.Left(DataGridView2.Rows(cnt).Cells(0).Value, 5))
                時間帯2.Text = If(IsDBNull(DataGridView2.Rows(cnt).Cells(0).Value), "", Microsoft.VisualBasic.Right(DataGridView2.Rows(cnt).Cells(0).Value, 5))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the service provision sheet through 帳票作成.
    ''' </summary>
    Private Sub cmdサービス提供票_Click(sender As System.Object, e As System.EventArgs) Handles cmdサービス提供票.Click
        帳票作成.サービス提供票()
    End Sub

    ''' <summary>
    ''' Builds the benefit claim form through 帳票作成.
    ''' </summary>
    Private Sub cmdcmd介護給付費請求書_Click(sender As System.Object, e As System.EventArgs) Handles cmdcmd介護給付費請求書.Click
        帳票作成.介護給付費請求書()
    End Sub

    Private Sub cmd介護給付費明細書_Click(sender As System.Object, e As System.EventArgs) Handles cmd介護給付費明細書.Click
        ' 紙芝居（Timer2_Tick）がタブを送ってから帳票作成.介護給付費明細書を呼ぶ
        Timer2.Start()
    End Sub

    Private Sub cmdサービス提供証明書_Click(sender As System.Object, e As System.EventArgs) Handles cmdサービス提供証明書.Click
        ' 紙芝居（Timer3_Tick）がタブを送ってから帳票作成.サービス提供証明書を呼ぶ
        Timer3.Start()
    End Sub

    ''' <summary>
    ''' Opens the first CSV save form unless the community support program option is checked, in
    ''' which case it opens the second.
    ''' </summary>
    Private Sub cmdCSVファイル保存_Click(sender As System.Object, e As System.EventArgs) Handles cmdCSVファイル保存.Click
        If rdb日常生活支援総合事業.Checked = False Then
            CSV形式データ保存1.Show()
        Else
            CSV形式データ保存2.Show()
        End If

    End Sub

    ''' <summary>
    ''' Opens the CSV send form without checking anything first.
    ''' </summary>
    Private Sub cmdCSVファイル送信_Click(sender As System.Object, e As System.EventArgs) Handles cmdCSVファイル送信.Click
        CSVファイル送信.Show()
    End Sub

End Class
