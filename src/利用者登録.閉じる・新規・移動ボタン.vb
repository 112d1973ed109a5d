' Saves, closes and moves between records on the user registration form, and fills the address
' from a postal code. The email field's Leave handler and the close button both write the
' care-plan fields into the 共通項目 row whose 整理番号 matches the form, then set 居宅サービス計画 from whichever
' option is checked. Closing also writes the selected 実施年月 to the matching 介護記録マスタ rows, then
' calls 保存.保存1 and closes the form. Every database access opens its own connection to the same
' fixed Jet .mdb path. The address button builds a sorted postal-code file on first use and scans
' it, and the new-entry button clears the form and numbers the record one past the table's highest
' 整理番号.
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Text

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time focus leaves the email box, so edits reach the database before the form
    ''' closes. It only updates an existing row and never inserts one.
    ''' </summary>
    Private Sub メールアドレス_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles メールアドレス.Leave
        Dim con_ As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim cmd As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        ' Val reads only the leading number, so "12abc" selects 12 and non-numeric text gives 0.
        ' Fill opens and closes con_ by itself.
        cmd = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 共通項目" & " WHERE 整理番号=" & Val(txt整理番号.Text), con_)
        dt = New DataTable
        cmd.Fill(dt)
        If dt.Rows.Count > 0 Then
            Using cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Dim cmd2 As OleDbCommand = cn.CreateCommand
                cn.Open()

                ' OleDb binds ? placeholders by position, not by the @ names. The eight
                ' AddWithValue calls must stay in the same order as the columns listed here.
                cmd2.CommandText = "UPDATE 共通項目 SET " & "居宅サービス計画作成依頼届出月日 =?, " & _
                    "介護支援事業所 =?, " & _
                    "介護支援事業所番号 =?, " & _
                    "介護支援事業所郵便番号 =?, " & _
                    "介護支援事業所所在地 =?, " & _
                    "介護支援事業所連絡先 =?, " & _
                    "担当者名 =?, " & _
                    "メールアドレス =? " & _
                      "WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                ' Both IIf branches give the same text, so an empty box is stored as an empty
                ' string. The close button stores "なし" instead for four of these fields.
                cmd2.Parameters.AddWithValue("@居宅サービス計画作成依頼届出月日", IIf(Me.居宅サービス計画作成依頼届出月日.Text = "", "", Me.居宅サービス計画作成依頼届出月日.Text))
                cmd2.Parameters.AddWithValue("@介護支援事業所", IIf(Me.介護支援事業所.Text = "", "", Me.介護支援事業所.Text))
                cmd2.Parameters.AddWithValue("@介護支援事業所番号", IIf(Me.cbo介護支援事業所番号.Text = "", "", Me.cbo介護支援事業所番号.Text))
                cmd2.Parameters.AddWithValue("@介護支援事業所郵便番号", IIf(Me.介護支援事業所郵便番号.Text = "", "", Me.介護支援事業所郵便番号.Text))
                cmd2.Parameters.AddWithValue("@介護支援事業所所在地", IIf(Me.介護支援事業所所在地.Text = "", "", Me.介護支援事業所所在地.Text))
                cmd2.Parameters.AddWithValue("@介護支援事業所連絡先", IIf(Me.介護支援事業所連絡先.Text = "", "", Me.介護支援事業所連絡先.Text))
                cmd2.Parameters.AddWithValue("@担当者名", IIf(Me.担当者名.Text = "", "", Me.担当者名.Text))
                cmd2.Parameters.AddWithValue("@メールアドレス", IIf(Me.メールアドレス.Text = "", "", Me.メールアドレス.Text))
                cmd2.ExecuteNonQuery()
                ' Clearing keeps the eight values from staying attached to the following commands,
                ' which have no placeholders.
                cmd2.Parameters.Clear()


                ' Each option is tested on its own and maps to code 1, 2 or 3. If none is checked,
                ' 居宅サービス計画 keeps its stored value.
                If Me.opt居宅介護支援事業所作成.Checked = True Then
                    cmd2.CommandText = "UPDATE 共通項目 SET " & "居宅サービス計画 ='1' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                    cmd2.ExecuteNonQuery()
                End If
                If Me.opt自己作成.Checked = True Then
                    cmd2.CommandText = "UPDATE 共通項目 SET " & "居宅サービス計画 ='2' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                    cmd2.ExecuteNonQuery()
                End If
                If Me.opt介護予防支援事業所作成.Checked = True Then
                    cmd2.CommandText = "UPDATE 共通項目 SET " & "居宅サービス計画 ='3' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                    cmd2.ExecuteNonQuery()
                End If

            End Using
        End If
    End Sub

    Private Sub btn閉じる_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn閉じる.Click
        Dim con_ As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim cmd As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        ' The plan fields are written only while the panel is enabled. The 介護記録マスタ update, 保存.保存1
        ' and Close run either way.
        If Me.pnl居宅サービス計画.Enabled = True Then

            cmd = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 共通項目" & " WHERE 整理番号=" & Val(txt整理番号.Text), con_)
            dt = New DataTable
            cmd.Fill(dt)
            If dt.Rows.Count > 0 Then
                Using cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd2 As OleDbCommand = cn.CreateCommand
                    cn.Open()
                    If Me.pnl居宅サービス計画.Enabled = True Then

                        cmd2.CommandText = "UPDATE 共通項目 SET " & "居宅サービス計画作成依頼届出月日 =?, " & _
                        "介護支援事業所 =?, " & _
                        "介護支援事業所番号 =?, " & _
                     "介護支援事業所郵便番号 =?, " & _
                     "介護支援事業所所在地 =?, " & _
                     "介護支援事業所連絡先 =?, " & _
                     "担当者名 =?, " & _
                     "メールアドレス =? " & _
                       "WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        ' An empty box becomes "なし" for the date, office name, office number and
                        ' person in charge. Postal code, address, contact and email stay empty
                        ' strings.
                        cmd2.Parameters.AddWithValue("@居宅サービス計画作成依頼届出月日", IIf(Me.居宅サービス計画作成依頼届出月日.Text = "", "なし", Me.居宅サービス計画作成依頼届出月日.Text))
                        cmd2.Parameters.AddWithValue("@介護支援事業所", IIf(Me.介護支援事業所.Text = "", "なし", Me.介護支援事業所.Text))
                        cmd2.Parameters.AddWithValue("@介護支援事業所番号", IIf(Me.cbo介護支援事業所番号.Text = "", "なし", Me.cbo介護支援事業所番号.Text))
                        cmd2.Parameters.AddWithValue("@介護支援事業所郵便番号", IIf(Me.介護支援事業所郵便番号.Text = "", "", Me.介護支援事業所郵便番号.Text))
                        cmd2.Parameters.AddWithValue("@介護支援事業所所在地", IIf(Me.介護支援事業所所在地.Text = "", "", Me.介護支援事業所所在地.Text))
                        cmd2.Parameters.AddWithValue("@介護支援事業所連絡先", IIf(Me.介護支援事業所連絡先.Text = "", "", Me.介護支援事業所連絡先.Text))
                        cmd2.Parameters.AddWithValue("@担当者名", IIf(Me.担当者名.Text = "", "なし", Me.担当者名.Text))
                        cmd2.Parameters.AddWithValue("@メールアドレス", IIf(Me.メールアドレス.Text = "", "", Me.メールアドレス.Text))
                        cmd2.ExecuteNonQuery()
                        cmd2.Parameters.Clear()

                        If Me.opt居宅介護支援事業所作成.Checked = True Then
                            cmd2.CommandText = "UPDATE 共通項目 SET " & "居宅サービス計画 ='1' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                            cmd2.ExecuteNonQuery()
                        End If
                        If Me.opt自己作成.Checked = True Then
                            cmd2.CommandText = "UPDATE 共通項目 SET " & "居宅サービス計画 ='2' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                            cmd2.ExecuteNonQuery()
                        End If
                        If Me.opt介護予防支援事業所作成.Checked = True Then
                            cmd2.CommandText = "UPDATE 共通項目 SET " & "居宅サービス計画 ='3' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                            cmd2.ExecuteNonQuery()
                        End If

                    End If
                End Using
            End If
        End If

        '         更新した項目に実施月を更新する

        Dim cmd_ As OleDb.OleDbDataAdapter
        Dim dt_ As DataTable

        ' This reuses con_ from above. Fill opens it even when the plan section was skipped.
        cmd_ = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 整理番号=" & Val(txt整理番号.Text), con_)
        dt_ = New DataTable
        cmd_.Fill(dt_)
        If dt_.Rows.Count > 0 Then

            ' The loop runs once per matching row, but each UPDATE's WHERE matches every row with
            ' this 整理番号. With 3 rows, all three get the cbo実施年月 text on every pass.
            For i = 0 To (dt_.Rows.Count - 1)

                Using cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd2 As OleDbCommand = cn.CreateCommand
                        cn.Open()

                        cmd2.CommandText = "UPDATE 介護記録マスタ SET " & "実施年月=? " & _
                          "WHERE 整理番号 = " & Val(Me.txt整理番号.Text)
                        cmd2.Parameters.AddWithValue("@実施年月", Me.cbo実施年月.Text)
                        cmd2.ExecuteNonQuery()

                    Catch ex As Exception
                        ' A failed update only shows a message. The loop continues and the form
                        ' still saves and closes.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            Next
        End If
        保存.保存1()

        Me.Close()

    End Sub


    ''' <summary>
    ''' Fills 利用者住所 from a local postal-code file and 利用者連絡先TEL from the ZIPJIS table.
    ''' </summary>
    Private Sub btn郵便番号住所変換0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn郵便番号住所変換0.Click

        Dim Cnt As Integer = 0
        Dim Idx As Integer = 0
        Dim strLine As String
        '存在しなければ実行
        If Not My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt") Then

            ' Zip.txt is built from temp1 only when it is missing. Later clicks reuse it, so
            ' changes to temp1 take effect only after Zip.txt is removed.
            Dim strIns As String = File.ReadAllText("C:\Windows\temp\temp1", Encoding.GetEncoding("Shift_JIS"))
            ' Replacing each CRLF with CR shortens the text by one character per pair, so Cnt
            ' counts line breaks. "a\r\nb\r\n" gives 2. Dim strOutput(Cnt) then has Cnt+1 slots,
            ' because VB takes the upper index.
            Cnt = strIns.Length - strIns.Replace(vbCrLf, vbCr).Length
            Dim strOutput(Cnt) As String
            Using myParser As New TextFieldParser("C:\Windows\temp\temp1", Encoding.GetEncoding("Shift_JIS"))

                '区切り文字を ","（コンマ）に指定
                myParser.TextFieldType = FieldType.Delimited
                myParser.SetDelimiters(",")
                'データを読み込み、表示するループ
                While myParser.EndOfData = False
                    'データ部の読込 (一行ごと)
                    Try
                        'CSVファイルから一行読み取る
                        Dim CurrentRow As String() = myParser.ReadFields()
                        Dim strTemp As String = ""
                        Dim i As Integer = 0
                        ' Fields are numbered from 0, and only fields 2, 7 and 8 are kept. A row
                        ' whose field 2 is "1000001", field 7 "千代田区" and field 8 "千代田" becomes
                        ' "1000001 千代田区千代田".
                        For Each CurrentField As String In CurrentRow
                            Select Case i
                                Case 2
                                    strTemp = strTemp & CurrentField & " "
                                Case 7
                                    strTemp = strTemp & CurrentField
                                Case 8
                                    ' This exact field 8 text is dropped, leaving field 7 alone
                                    ' after the code.
                                    If CurrentField <> "以下に掲載がない場合" Then strTemp = strTemp & CurrentField
                            End Select
                            i = i + 1
                        Next CurrentField
                        strOutput(Idx) = strTemp & vbCrLf
                        Idx = Idx + 1
                    Catch ex As Exception  'エラーがあった場合
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try
                End While
            End Using

            ' Each line starts with its code, so sorting orders Zip.txt by postal code.
            Array.Sort(strOutput)
            strLine = Join(strOutput, "")
            File.WriteAllText("C:\Windows\temp\Zip.txt", strLine, Encoding.GetEncoding("Shift_JIS"))
        End If

        Dim Column() As Char = " ".ToCharArray
        Dim stReadr As New System.IO.StreamReader("C:\Windows\temp\Zip.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))
        Do While stReadr.Peek() >= 0
            Dim line As String
            line = stReadr.ReadLine()
            Dim str1() As String = line.Split(Column)
            ' The first 3 and last 4 characters are joined, so "100-0001" and "1000001" both give
            ' "1000001" for comparison with the line's first 7 characters. The scan does not stop
            ' at a match, so the last matching line sets the address.
            If Strings.Left(Me.利用者郵便番号.Text, 3) & Strings.Right(Me.利用者郵便番号.Text, 4) = Strings.Left(str1(0), 7) Then
                ' Codes starting 10 through 17 get "東京都" in front of the stored text. Any other
                ' matching code takes the text as stored.
                If Me.利用者郵便番号.Text Like "10*" Or Me.利用者郵便番号.Text Like "11*" Or Me.利用者郵便番号.Text Like "12*" Or Me.利用者郵便番号.Text Like "13*" Or Me.利用者郵便番号.Text Like "14*" Or Me.利用者郵便番号.Text Like "15*" Or Me.利用者郵便番号.Text Like "16*" Or Me.利用者郵便番号.Text Like "17*" Then
                    Me.利用者住所.Text = "東京都" & str1(1)
                Else
                    Me.利用者住所.Text = str1(1)
                End If
            End If
        Loop
        Dim con As OleDbConnection
        con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The raw text, hyphen included, is bound to the positional ?, so it is compared exactly
        ' as typed.
        Dim comm_ As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM ZIPJIS WHERE YUBIN=?", con)
        comm_.SelectCommand.Parameters.AddWithValue("@YUBIN", Me.利用者郵便番号.Text)
        Dim dt_ As New System.Data.DataTable

        comm_.Fill(dt_)
        If dt_.Rows.Count > 0 Then
            ' Only the first row is used. A 4-character SIGAI is set as it is, and a 2- or
            ' 3-character one gets two leading spaces. Any other length, or no row, leaves the TEL
            ' box unchanged.
            If Len(dt_(0)("SIGAI").ToString) = 4 Then Me.利用者連絡先TEL.Text = dt_(0)("SIGAI").ToString
            If Len(dt_(0)("SIGAI").ToString) = 3 Then Me.利用者連絡先TEL.Text = "  " & dt_(0)("SIGAI").ToString
            If Len(dt_(0)("SIGAI").ToString) = 2 Then Me.利用者連絡先TEL.Text = "  " & dt_(0)("SIGAI").ToString
        End If
        ' The reader is closed only here, after the ZIPJIS lookup.
        stReadr.Close()

    End Sub

    ''' <summary>
    ''' The navigator item is clicked first so the bound record has moved before 提供サービス表示.利用者表示
    ''' runs. The form then returns to the first tab. The other three move buttons follow the same
    ''' order.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNext.Click
        Me.BindingNavigatorMoveNextItem.PerformClick()
        提供サービス表示.利用者表示()
        Me.TabControl1.SelectedIndex = 0

    End Sub


    Private Sub cmdFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFirst.Click
        Me.BindingNavigatorMoveFirstItem.PerformClick()
        提供サービス表示.利用者表示()
        Me.TabControl1.SelectedIndex = 0

    End Sub

    Private Sub cmdPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrevious.Click
        Me.BindingNavigatorMovePreviousItem.PerformClick()
        提供サービス表示.利用者表示()
        Me.TabControl1.SelectedIndex = 0

    End Sub

    Private Sub cmdLast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLast.Click
        Me.BindingNavigatorMoveLastItem.PerformClick()
        提供サービス表示.利用者表示()
        Me.TabControl1.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' AddNewItem is clicked before anything is cleared, so the clearing below applies to the new
    ''' entry.
    ''' </summary>
    Private Sub cmdAddNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAddNew.Click
        ' 新規ボタン押下時の処理

        Me.BindingNavigatorAddNewItem.PerformClick()

        Dim con_ As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim cmd As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        ' The whole table is loaded only to find the highest 整理番号 for the new one.
        cmd = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 共通項目", con_)
        dt = New DataTable
        ' Fill loads every row. Only the 整理番号 column is used, further down.
        cmd.Fill(dt)

        ' Options and boxes are reset to unselected and empty, so no choice from the previously
        ' shown user stays visible on the new entry.
        Me.rdb予防給付.Checked = False
        Me.rdb介護給付.Checked = False
        Me.cbo介護の種類.Text = ""
        Me.lbl年齢.Text = ""
        Me.cbo認定1.Text = ""
        Me.cbo認定2.Text = ""
        Me.cbo利用者負担段階.Text = ""
        Me.txt受給開始日.Text = ""
        Me.txt受給中止日.Text = ""
        Me.居宅サービス業者番号.Text = ""
        Me.居宅サービス業者事業所名.Text = ""
        Me.郵便番号.Text = ""
        Me.居宅サービス業者事業所所在地.Text = ""
        Me.居宅サービス業者事業所連絡先.Text = ""
        Me.txt級地区分.Text = ""
        Me.cboサービス識別.Text = ""
        Me.担当介護支援専門員番号.Text = ""
        Me.cbo居住環境.Text = ""
        Me.opt非該当.Checked = False
        Me.opt医療機関入院1.Checked = False
        Me.opt死亡1.Checked = False
        Me.optその他1.Checked = False
        Me.opt介護福祉施設入所1.Checked = False
        Me.opt介護保険施設入所1.Checked = False
        Me.opt介護療養型医療施設入院1.Checked = False

        Me.rdo居宅.Checked = False
        Me.rdo医療機関.Checked = False
        Me.rdo介護老人福祉施設.Checked = False
        Me.rdo介護老人保健施設.Checked = False
        Me.rdo介護療養型医療施設.Checked = False
        Me.rdo認知症対応型共同生活介護.Checked = False
        Me.rdo特定施設入居者生活介護.Checked = False
        Me.rdoその他.Checked = False

        Me.opt居宅.Checked = False
        Me.opt介護施設2.Checked = False
        Me.opt医療機関入院2.Checked = False
        Me.opt死亡2.Checked = False
        Me.optその他2.Checked = False
        Me.opt介護福祉施設入所2.Checked = False
        Me.opt介護保険施設入所2.Checked = False
        Me.opt介護療養型医療施設入院2.Checked = False

        Me.txt入所日.Text = ""
        Me.txt退所日.Text = ""
        Me.txt外泊日数.Text = ""
        Me.txt主傷病.Text = ""

        ' Switching to the first tab puts the entry fields in view before focus moves to 氏名.
        Me.TabControl1.SelectedIndex = 0

        ' The new number is the highest stored number plus one, so it is never one already in use,
        ' even after a row was deleted; an empty table gives 1.
        Me.txt整理番号.Text = Val(dt.Compute("Max(整理番号)", "").ToString) + 1
        Me.txt保険給付率.Text = 90 '初期値は90

        '画面の初期フォーカスの位置はここ
        Me.氏名.Select()

        ' The new user starts with no public funding, no emergency facility treatment and no
        ' specific care selected. The three public-funding slots are blanked.
        Me.opt公費給付無.Checked = True
        Me.txt公費1負担者番号.Text = ""
        Me.txt公費1受給者番号.Text = ""
        Me.txt公費1給付率.Text = ""
        Me.txt公費2負担者番号.Text = ""
        Me.txt公費2受給者番号.Text = ""
        Me.txt公費2給付率.Text = ""
        Me.txt公費3負担者番号.Text = ""
        Me.txt公費3受給者番号.Text = ""
        Me.txt公費3給付率.Text = ""
        Me.opt緊急時施設治療無.Checked = True
        Me.opt特定診療無.Checked = True

        ' All six 特定疾患 options start hidden on a new entry.
        Me.opt特定疾患11.Visible = False
        Me.opt特定疾患12.Visible = False
        Me.opt特定疾患21.Visible = False
        Me.opt特定疾患22.Visible = False
        Me.opt特定疾患31.Visible = False
        Me.opt特定疾患32.Visible = False
    End Sub
End Class
