' Handles the actions of the user registration form. The follow-up button reads the provider
' record and the 共通項目 record for the number in txt整理番号, fills the form from them, then writes the
' care-plan and benefit-period fields back to 共通項目. The enabled state of pnl居宅サービス計画 carries over
' from one click to the next: facility and residential care types disable and blank it, and a
' later click for any other care type clears it and enables it again. Both DrawItem handlers use
' the widths in haba to paint combo box items as up to seven columns.
Imports System.Data.OleDb

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Enabled state of this panel decides whether the care-plan fields are written back to the
    ''' database, and later clicks read that state again.
    ''' </summary>
    Friend WithEvents pnl居宅サービス計画 As System.Windows.Forms.Panel
    Friend WithEvents cbo介護支援事業所番号 As System.Windows.Forms.ComboBox
    Friend WithEvents 介護支援事業所 As System.Windows.Forms.TextBox
    Friend WithEvents メールアドレス As System.Windows.Forms.TextBox
    Friend WithEvents 担当者名 As System.Windows.Forms.TextBox
    Friend WithEvents 居宅サービス計画作成依頼届出月日 As System.Windows.Forms.TextBox
    Friend WithEvents opt介護予防支援事業所作成 As System.Windows.Forms.RadioButton
    Friend WithEvents opt自己作成 As System.Windows.Forms.RadioButton
    Friend WithEvents opt居宅介護支援事業所作成 As System.Windows.Forms.RadioButton

    '各列の幅
    Private haba(6) As SizeF
    ''' <summary>
    ''' Passed to Help.ShowHelp by cmdHelp_Click. Any exception there is shown as a not-found
    ''' message.
    ''' </summary>
    Private helpFileName As String

    ''' <summary>
    ''' Runs three steps in order: it displays the provider data, sets the care-plan panel from the
    ''' care type and the stored plan code, and writes the panel's fields back to the database. It
    ''' then calls 保存.保存1 and 確認.確認0.
    ''' </summary>
    Public Sub btn提供サービス実績フォロー_Click(sender As Object, e As EventArgs) Handles btn提供サービス実績フォロー.Click
        ' Fill opens and closes this connection itself, so every read below reuses it without an
        ' explicit Open.
        Dim data1Connection As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' JETで接続
        Dim data2DataAdapter As OleDbDataAdapter
        ' Val turns the record number text into a number, so the SQL always holds a numeric
        ' literal. For example "12abc" gives 12 and empty text gives 0.
        Dim data1DataAdapter As New OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号=" & Val(txt整理番号.Text), data1Connection)
        Dim data2DataTable As DataTable
        Dim data1DataTable As New DataTable

        ' Only the first row is read. If no row matches, the provider fields keep whatever they
        ' showed before.
        data1DataAdapter.Fill(data1DataTable)
        '確認のため、該当するレコードが存在する場合はサービス提供事業所の情報を一番目のレコードのフィールドより表示させる
        If data1DataTable.Rows.Count > 0 Then
            'レコードのフィールドの値を表示
            居宅サービス業者番号.Text = data1DataTable.Rows(0)("居宅サービス業者番号").ToString()
            '事業者名称、郵便番号、所在地、電話番号等の情報をフォーム上に表示
            居宅サービス業者事業所名.Text = data1DataTable(0)("居宅サービス業者事業所名").ToString
            郵便番号.Text = data1DataTable(0)("郵便番号").ToString
            居宅サービス業者事業所所在地.Text = data1DataTable(0)("居宅サービス業者事業所所在地").ToString
            居宅サービス業者事業所連絡先.Text = data1DataTable(0)("居宅サービス業者事業所連絡先").ToString
            ' The level zone is shown only when the address is not blank. IIf evaluates both of
            ' its branches, which works here because row 0 exists.
            txt級地区分.Text = IIf(居宅サービス業者事業所所在地.Text = "", "", data1DataTable(0)("級地区分").ToString)
            ' Setting Text on these combo boxes shows the stored text even if it matches none of
            ' the list items.
            cboサービス識別.Text = data1DataTable(0)("サービス識別").ToString
            担当介護支援専門員番号.Text = data1DataTable(0)("担当介護支援専門員番号").ToString
            ' cbo居住環境 is owner-drawn by cbo居住環境_DrawItem_1, but setting Text here does not depend
            ' on that drawing.
            cbo居住環境.Text = data1DataTable(0)("居住環境").ToString
        End If

        '施設系・居住系のサービスの場合は居宅サービス計画の作成区分フレームを選択不可とする
        If cbo介護の種類.Text = "特定施設入居者生活介護" Or
            cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用以外)" Or
            cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用)" Or
            cbo介護の種類.Text = "特定施設入居者生活介護" Or
            cbo介護の種類.Text = "地域密着型特定施設入居者生活介護" Or
            cbo介護の種類.Text = "介護予防特定施設入居者生活介護" Or
            cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用以外)" Or
            cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用)" Or
            cbo介護の種類.Text = "介護老人福祉施設" Or
            cbo介護の種類.Text = "介護老人保健施設" Or
            cbo介護の種類.Text = "介護老人療養施設" Then
            ' Disabling the panel also blanks every field that the later UPDATE would write. The
            ' blanks are not saved, because the save step runs only while the panel is enabled.
            pnl居宅サービス計画.Enabled = False
            居宅サービス計画作成依頼届出月日.Text = ""
            cbo介護支援事業所番号.Text = ""
            介護支援事業所.Text = ""
            介護支援事業所郵便番号.Text = ""
            介護支援事業所所在地.Text = ""
            介護支援事業所連絡先.Text = ""
            担当者名.Text = ""
            メールアドレス.Text = ""
        Else
            '該当する整理番号の場合、居宅サービス計画の作成区分を読み込んで画面に反映させる
            Dim data4DataAdapter As New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=" & Val(txt整理番号.Text), data1Connection)
            Dim data4DataTable As New DataTable
            data4DataAdapter.Fill(data4DataTable)
            If data4DataTable.Rows.Count > 0 Then
                ' A disabled panel means the previous click chose a facility type. The options and
                ' fields are reset before the panel is enabled again, so no old values show
                ' through.
                If pnl居宅サービス計画.Enabled = False Then
                    opt居宅介護支援事業所作成.Checked = False
                    opt自己作成.Checked = False
                    opt介護予防支援事業所作成.Checked = False
                    pnl居宅サービス計画.Enabled = True
                    居宅サービス計画作成依頼届出月日.Text = ""
                    cbo介護支援事業所番号.Text = ""
                    介護支援事業所.Text = ""
                    介護支援事業所郵便番号.Text = ""
                    介護支援事業所所在地.Text = ""
                    介護支援事業所連絡先.Text = ""
                    担当者名.Text = ""
                    メールアドレス.Text = ""
                End If
                ' The stored code maps to an option: "1" is the home care support office, "2" is
                ' self-made and "3" is the preventive support office. Any other value leaves the
                ' options as they are.
                If IsDBNull(data4DataTable.Rows(0)("居宅サービス計画").ToString()) = False Then
                    If data4DataTable.Rows(0)("居宅サービス計画").ToString() = "1" Then
                        pnl居宅サービス計画.Enabled = True
                        opt居宅介護支援事業所作成.Checked = True
                    End If
                    If data4DataTable.Rows(0)("居宅サービス計画").ToString() = "2" Then
                        pnl居宅サービス計画.Enabled = True
                        opt自己作成.Checked = True
                    End If
                    If data4DataTable.Rows(0)("居宅サービス計画").ToString() = "3" Then
                        pnl居宅サービス計画.Enabled = True
                        opt介護予防支援事業所作成.Checked = True
                    End If
                End If
            End If
        End If

        ' The 共通項目 record is read again. Writes happen only when this row exists, because the code
        ' never inserts a row.
        data2DataAdapter = New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=" & Val(txt整理番号.Text), data1Connection)
        data2DataTable = New DataTable
        data2DataAdapter.Fill(data2DataTable)

        If data2DataTable.Rows.Count > 0 Then
            If pnl居宅サービス計画.Enabled = True Or pnl受給期間.Enabled = True Then
                ' This separate connection is opened explicitly for the UPDATEs and is closed when
                ' the Using block ends.
                Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd As OleDbCommand = cn.CreateCommand()
                    cn.Open()
                    If pnl居宅サービス計画.Enabled = True Then
                        ' OleDb binds "?" placeholders by position, so the AddWithValue calls
                        ' below must follow the order of the columns in this SET list. The names
                        ' @p1 to @p8 are not used for matching.
                        cmd.CommandText = "UPDATE 共通項目 SET 居宅サービス計画作成依頼届出月日 = ?, " & _
                                                             "介護支援事業所 = ?, " & _
                                                             "介護支援事業所番号 = ?, " & _
                                                             "介護支援事業所郵便番号 = ?, " & _
                                                             "介護支援事業所所在地 = ?, " & _
                                                             "介護支援事業所連絡先 = ?, " & _
                                                             "担当者名 = ?, " & _
                                                             "メールアドレス = ? " & _
                                                             "WHERE 整理番号 =" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("@p1", 居宅サービス計画作成依頼届出月日.Text)
                        cmd.Parameters.AddWithValue("@p2", 介護支援事業所.Text)
                        cmd.Parameters.AddWithValue("@p3", cbo介護支援事業所番号.Text)
                        cmd.Parameters.AddWithValue("@p4", 介護支援事業所郵便番号.Text)
                        cmd.Parameters.AddWithValue("@p5", 介護支援事業所所在地.Text)
                        cmd.Parameters.AddWithValue("@p6", 介護支援事業所連絡先.Text)
                        cmd.Parameters.AddWithValue("@p7", 担当者名.Text)
                        cmd.Parameters.AddWithValue("@p8", メールアドレス.Text)
                        cmd.ExecuteNonQuery()
                        ' The parameters are cleared so that the plan-code UPDATEs, which have no
                        ' placeholders, and the benefit-period UPDATE start with an empty
                        ' collection.
                        cmd.Parameters.Clear()
                        ' Each checked option writes its code to 居宅サービス計画. If no option is
                        ' checked, the stored code stays unchanged.
                        If opt居宅介護支援事業所作成.Checked = True Then
                            cmd.CommandText = "UPDATE 共通項目 SET 居宅サービス計画 ='1' WHERE 整理番号 =" & Val(txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If opt自己作成.Checked = True Then
                            cmd.CommandText = "UPDATE 共通項目 SET 居宅サービス計画 ='2' WHERE 整理番号 =" & Val(txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                        If opt介護予防支援事業所作成.Checked = True Then
                            cmd.CommandText = "UPDATE 共通項目 SET 居宅サービス計画 ='3' WHERE 整理番号 =" & Val(txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If
                    End If

                    ' This block does not depend on the care-plan panel, so the benefit start and
                    ' stop dates are saved even when that panel is disabled.
                    If pnl受給期間.Enabled = True Then
                        ' The positional order applies here too: @p1 is the start date and @p2 is
                        ' the stop date.
                        cmd.CommandText = "UPDATE 共通項目 SET 受給開始日= ?, 受給中止日= ? WHERE 整理番号 =" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("@p1", txt受給開始日.Text)
                        cmd.Parameters.AddWithValue("@p2", txt受給中止日.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    End If
                End Using
            End If
        End If

        保存.保存1()
        確認.確認0()

    End Sub

    ''' <summary>
    ''' Only shows a message naming the person in 氏名. No record is deleted.
    ''' </summary>
    Private Sub btn登録抹消_Click(sender As Object, e As EventArgs) Handles btn登録抹消.Click

        MsgBox("正規版では、現在表示中の「" & 氏名.Text & "さん」のレコードを削除しますが、体験版のためこの機能を割愛してあります。", vbInformation, "レコードの削除")

    End Sub

    ''' <summary>
    ''' Whenever the admission date changes while the discharge date is empty, the discharge date
    ''' becomes "0". A discharge date that already has text is left alone.
    ''' </summary>
    Private Sub txt入所日_TextChanged(sender As Object, e As EventArgs) Handles txt入所日.TextChanged
        If txt退所日.Text = "" Then
            txt退所日.Text = "0"
        End If
    End Sub


    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        Try
            Help.ShowHelp(Me, helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub

    ''' <summary>
    ''' Paints each item as columns. ps(i) holds the running right edge of column i. For example,
    ''' widths 40, 60 and 0 give ps = 40, 100, 100. Column i is drawn starting at ps(i-1)+2, and a
    ''' separator line is drawn at ps(i). Any exception is swallowed, so a bad item is just left
    ''' partly drawn.
    ''' </summary>
    Private Sub cbo利用者負担段階_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cbo利用者負担段階.DrawItem
        Dim cmb = CType(sender, ComboBox)
        Try
            Dim ps(6) As Single
            Dim pr As Rectangle
            Dim i As Integer

            '各列の開始相対位置を取得
            For i = 0 To 6
                If i = 0 Then
                    ps(i) = 0
                Else
                    ps(i) = ps(i - 1)
                End If
                ' A zero-width column adds nothing, so the next column starts where the previous
                ' one ended.
                If haba(i).Width <> 0 Then ps(i) += haba(i).Width
            Next i

            'コンボボックス全体の矩形を求める 
            pr = New Rectangle(e.Bounds.X, e.Bounds.Y, upGetHabaTotal(), e.Bounds.Height)

            '描画要求された項目が背景か編集部分かをチェック 

            If Me.Enabled = True Then
                '項目の背景の描画 
                If (e.State And DrawItemState.Selected) <> 0 Then
                    ' The background colour follows the form's Enabled property, not the combo
                    ' box's.
                    e.Graphics.FillRectangle(SystemBrushes.Highlight, pr)      '選ばれている項目 
                Else
                    e.Graphics.FillRectangle(SystemBrushes.Window, pr)         'すべてのItem 
                End If
            Else
                '背景の描画 
                e.Graphics.FillRectangle(SystemBrushes.Control, pr)
            End If

            '描画する文字が項目の文字 
            If e.Index > -1 Then
                ' The item is accessed late-bound as itm(i). It must be indexable for every column
                ' whose width is not zero.
                Dim itm = sender.Items(e.Index)
                Dim rct As Rectangle             'Column表示位置
                Dim s As String


                For i = 0 To 6
                    '各Columを描画する 
                    If haba(i).Width <> 0 Then
                        If i = 0 Then
                            ' Each column is placed 2 pixels to the right of its start. Single
                            ' widths are converted to the Integer arguments of Rectangle.
                            rct = New Rectangle(2, e.Bounds.Y, haba(i).Width, e.Bounds.Height)
                        Else
                            rct = New Rectangle(ps(i - 1) + 2, e.Bounds.Y, haba(i).Width, e.Bounds.Height)
                        End If
                        '文字列の取得 
                        s = itm(i).ToString

                        '文字列の描画 
                        If (e.State And DrawItemState.Selected) <> 0 Then
                            e.Graphics.DrawString(s, e.Font, SystemBrushes.HighlightText, rct)
                        Else
                            e.Graphics.DrawString(s, e.Font, SystemBrushes.ControlText, rct)
                        End If
                        '境界線の描画 
                        e.Graphics.DrawLine(SystemPens.ControlDark, ps(i), e.Bounds.Top, ps(i), e.Bounds.Bottom)
                    End If
                Next i
            Else
                '文字が何も入力されていない時は、背景だけ描画する 
                e.Graphics.DrawString("", e.Font, SystemBrushes.ControlText, pr)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Paints cbo居住環境 items with the same column logic and the same haba widths as
    ''' cbo利用者負担段階_DrawItem, so both combo boxes share one column layout.
    ''' </summary>
    Private Sub cbo居住環境_DrawItem_1(sender As Object, e As DrawItemEventArgs) Handles cbo居住環境.DrawItem
        Dim cmb = CType(sender, ComboBox)
        Try
            Dim ps(6) As Single
            Dim pr As Rectangle
            Dim i As Integer

            '各列の開始相対位置を取得
            For i = 0 To 6
                If i = 0 Then
                    ps(i) = 0
                Else
                    ps(i) = ps(i - 1)
                End If
                ' The ps values are cumulative in the same way. For example, widths 30, 0 and 50
                ' give ps = 30, 30, 80.
                If haba(i).Width <> 0 Then ps(i) += haba(i).Width
            Next i

            'コンボボックス全体の矩形を求める 
            pr = New Rectangle(e.Bounds.X, e.Bounds.Y, upGetHabaTotal(), e.Bounds.Height)

            '描画要求された項目が背景か編集部分かをチェック 

            If Me.Enabled = True Then
                '項目の背景の描画 
                If (e.State And DrawItemState.Selected) <> 0 Then
                    e.Graphics.FillRectangle(SystemBrushes.Highlight, pr)      '選ばれている項目 
                Else
                    e.Graphics.FillRectangle(SystemBrushes.Window, pr)         'すべてのItem 
                End If
            Else
                '背景の描画 
                e.Graphics.FillRectangle(SystemBrushes.Control, pr)
            End If

            '描画する文字が項目の文字 
            If e.Index > -1 Then
                ' An item with fewer entries than its non-zero-width columns throws here. The
                ' empty Catch hides the error and leaves the item partly painted.
                Dim itm = sender.Items(e.Index)
                Dim rct As Rectangle             'Column表示位置
                Dim s As String

                For i = 0 To 6
                    '各Columを描画する 
                    If haba(i).Width <> 0 Then
                        If i = 0 Then
                            rct = New Rectangle(2, e.Bounds.Y, haba(i).Width, e.Bounds.Height)
                        Else
                            ' The text rectangle starts at ps(i-1)+2 and is haba(i).Width wide.
                            ' Text longer than that width is clipped by DrawString.
                            rct = New Rectangle(ps(i - 1) + 2, e.Bounds.Y, haba(i).Width, e.Bounds.Height)
                        End If
                        '文字列の取得 
                        s = itm(i).ToString

                        '文字列の描画 
                        If (e.State And DrawItemState.Selected) <> 0 Then
                            e.Graphics.DrawString(s, e.Font, SystemBrushes.HighlightText, rct)
                        Else
                            e.Graphics.DrawString(s, e.Font, SystemBrushes.ControlText, rct)
                        End If
                        '境界線の描画 
                        e.Graphics.DrawLine(SystemPens.ControlDark, ps(i), e.Bounds.Top, ps(i), e.Bounds.Bottom)
                    End If
                Next i
            Else
                '文字が何も入力されていない時は、背景だけ描画する 
                e.Graphics.DrawString("", e.Font, SystemBrushes.ControlText, pr)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
