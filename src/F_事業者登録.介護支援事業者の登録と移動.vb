' Option Strict Off lets grid cell values typed Object be compared with = and lets a dialog result
' be stored in an Integer. The form keeps a Jet database table of care-support offices in step
' with a bound grid and a set of text boxes. Enter in the staff box saves the boxes: it inserts
' the office when its number is not found and updates it otherwise, then rebinds the grid and
' prunes neighbouring rows with equal third cells. The navigation buttons load the table only to
' check that it has rows, press the BindingNavigator's own move items, and then reselect the grid
' row at 介護支援事業者BindingSource.Position. The add button proposes the next number, and the delete
' button asks twice before removing the office shown.
Option Strict Off
Partial Public Class F_事業者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only for the index of its current cell before an insert; if the grid has no current
    ''' cell, that read throws, the Catch shows the registration failure message, and no row is
    ''' inserted.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The navigation handlers press this navigator's move items and then read
    ''' 介護支援事業者BindingSource.Position at once, so they rely on the press having already moved that
    ''' position.
    ''' </summary>
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator

    ''' <summary>
    ''' Saves the whole form when Enter is pressed in the staff box, which is the last box to fill;
    ''' one lookup by number decides between insert and update.
    ''' </summary>
    Private Sub txt介護支援事業所担当_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt介護支援事業所担当.KeyPress


        ' Other keys fall through untouched, so typing in the box works as usual.
        If e.KeyChar = vbCr Then
            Dim dbcon1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            ' Val turns the box text into a number, so "007" looks up 7 and an empty box looks up
            ' 0.
            Dim Adapter1 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護支援事業者 WHERE 整理番号=" & Val(Me.txt介護支援事業者整理番号.Text), dbcon1)
            Dim wTable1 As New DataTable
            Adapter1.Fill(wTable1)


            ' No row with this number means a new office, so it is inserted; otherwise the
            ' existing row is updated.
            If wTable1.Rows.Count = 0 Then
                Using dbcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim dbcom As OleDb.OleDbCommand
                    Dim list As Integer
                    'データの更新
                    Try
                        list = DataGridView1.CurrentCell.RowIndex
                        dbcom = dbcon.CreateCommand

                        dbcon.Open()
                        ' OleDb fills ? placeholders by position and ignores the parameter names,
                        ' so the AddWithValue calls must follow this column list exactly.
                        dbcom.CommandText = "INSERT INTO 介護支援事業者(整理番号,事業所番号,住所,事業所名,郵便番号,連絡先,担当,メールアドレス)VALUES(?, ?, ?, ?, ?, ?, ?, ?)"
                        dbcom.Parameters.AddWithValue("@整理番号", Me.txt介護支援事業者整理番号.Text)
                        dbcom.Parameters.AddWithValue("@事業所番号", Me.txt介護支援事業所番号.Text)
                        dbcom.Parameters.AddWithValue("@住所", Me.txt介護支援事業者住所.Text)
                        dbcom.Parameters.AddWithValue("@事業所名", Me.txt介護支援事業所名.Text)
                        dbcom.Parameters.AddWithValue("@郵便番号", Me.txt介護支援事業者郵便番号.Text)
                        dbcom.Parameters.AddWithValue("@連絡先", Me.txt介護支援事業者連絡先.Text)
                        dbcom.Parameters.AddWithValue("@担当", Me.txt介護支援事業所担当.Text)
                        dbcom.Parameters.AddWithValue("@メールアドレス", Me.txtメールアドレス.Text)
                        dbcom.ExecuteNonQuery()

                    Catch ex As Exception
                        '登録が失敗した場合の処理
                        MsgBox("登録が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                    End Try
                End Using

            Else
                Using dbcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim dbcom As OleDb.OleDbCommand
                    'データの更新
                    Try
                        dbcom = dbcon.CreateCommand
                        dbcon.Open()
                        ' The SET order here differs from the INSERT's, and the parameters below
                        ' follow it. The row is found by the numeric value of the box, and 整理番号 is
                        ' written back from the same box.
                        dbcom.CommandText = "UPDATE 介護支援事業者 SET 事業所番号 =?, 事業所名 =?, 整理番号 =?, 郵便番号 =?, 住所 =?, 連絡先 =?, 担当 =?, メールアドレス =? WHERE 整理番号=" & Val(Me.txt介護支援事業者整理番号.Text)
                        dbcom.Parameters.AddWithValue("@事業所番号", Me.txt介護支援事業所番号.Text)
                        dbcom.Parameters.AddWithValue("@事業所名", Me.txt介護支援事業所名.Text)
                        dbcom.Parameters.AddWithValue("@整理番号", Me.txt介護支援事業者整理番号.Text)
                        dbcom.Parameters.AddWithValue("@郵便番号", Me.txt介護支援事業者郵便番号.Text)
                        dbcom.Parameters.AddWithValue("@住所", Me.txt介護支援事業者住所.Text)
                        dbcom.Parameters.AddWithValue("@連絡先", Me.txt介護支援事業者連絡先.Text)
                        dbcom.Parameters.AddWithValue("@担当", Me.txt介護支援事業所担当.Text)
                        dbcom.Parameters.AddWithValue("@メールアドレス", Me.txtメールアドレス.Text)
                        dbcom.ExecuteNonQuery()
                    Catch ex As Exception
                        '更新が失敗した場合の処理
                        MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                    End Try
                End Using
            End If
            ' wTable1 was filled before the insert or update, so the grid shows the rows for this
            ' number as they were before saving. For a new office that is an empty table.
            Me.介護支援事業者DataGridView.DataSource = wTable1
            Me.介護支援事業者DataGridView.Refresh()
            '重複行の削除
            If Me.介護支援事業者DataGridView.Rows.Count > 0 Then

                Dim mDRow As Integer

                mDRow = 介護支援事業者DataGridView.RowCount

                ' Each pass compares grid row i with row i + 1 on cell index 2 and removes row i
                ' when they are equal. Every bound comes from mDRow, counted once before any
                ' removal. With mDRow = 10, this pass runs i from 0 to 4 and the /4 pass runs i
                ' from 0 to 1. The guarded passes below compare nothing at that size.
                For i As Integer = 0 To CInt(Int(mDRow / 2) - 1)
                    If 介護支援事業者DataGridView.Rows(i).Cells(2).Value = 介護支援事業者DataGridView.Rows(i + 1).Cells(2).Value Then
                        介護支援事業者DataGridView.Rows().RemoveAt(i)
                    End If
                Next
                For i As Integer = 0 To CInt(Int(mDRow / 4) - 1)
                    If 介護支援事業者DataGridView.Rows(i).Cells(2).Value = 介護支援事業者DataGridView.Rows(i + 1).Cells(2).Value Then
                        介護支援事業者DataGridView.Rows().RemoveAt(i)
                    End If
                Next
                For i As Integer = 0 To CInt(Int(mDRow / 5) - 1)
                    ' This guard needs Int(mDRow / 5) - 1 > 1, so the pass compares anything only
                    ' from 15 rows up; at 15 rows only i = 0 runs. The /8 to /12 passes need 24,
                    ' 27, 30, 33 and 36 rows in the same way.
                    If i + 1 < Int(mDRow / 5) - 1 Then
                        If 介護支援事業者DataGridView.Rows(i).Cells(2).Value = 介護支援事業者DataGridView.Rows(i + 1).Cells(2).Value Then
                            介護支援事業者DataGridView.Rows().RemoveAt(i)
                        End If
                    End If
                Next
                For i As Integer = 0 To CInt(Int(mDRow / 8) - 1)
                    If i + 1 < Int(mDRow / 8) - 1 Then
                        If 介護支援事業者DataGridView.Rows(i).Cells(2).Value = 介護支援事業者DataGridView.Rows(i + 1).Cells(2).Value Then
                            介護支援事業者DataGridView.Rows().RemoveAt(i)
                        End If
                    End If
                Next
                For i As Integer = 0 To CInt(Int(mDRow / 9) - 1)
                    If i + 1 < Int(mDRow / 9) - 1 Then
                        If 介護支援事業者DataGridView.Rows(i).Cells(2).Value = 介護支援事業者DataGridView.Rows(i + 1).Cells(2).Value Then
                            介護支援事業者DataGridView.Rows().RemoveAt(i)
                        End If
                    End If
                Next
                For i As Integer = 0 To CInt(Int(mDRow / 10) - 1)
                    If i + 1 < Int(mDRow / 10) - 1 Then
                        If 介護支援事業者DataGridView.Rows(i).Cells(2).Value = 介護支援事業者DataGridView.Rows(i + 1).Cells(2).Value Then
                            介護支援事業者DataGridView.Rows().RemoveAt(i)
                        End If
                    End If
                Next
                For i As Integer = 0 To CInt(Int(mDRow / 11) - 1)
                    If i + 1 < Int(mDRow / 11) - 1 Then
                        If 介護支援事業者DataGridView.Rows(i).Cells(2).Value = 介護支援事業者DataGridView.Rows(i + 1).Cells(2).Value Then
                            介護支援事業者DataGridView.Rows().RemoveAt(i)
                        End If
                    End If
                Next
                For i As Integer = 0 To CInt(Int(mDRow / 12) - 1)
                    If i + 1 < Int(mDRow / 12) - 1 Then
                        If 介護支援事業者DataGridView.Rows(i).Cells(2).Value = 介護支援事業者DataGridView.Rows(i + 1).Cells(2).Value Then
                            介護支援事業者DataGridView.Rows().RemoveAt(i)
                        End If
                    End If
                Next
            End If

            'データグリッドビューの表示を最新に更新　見掛け上にはエラーが発生
            Me.TabControl1.SelectedIndex = 9
            ' Selecting page 9 just before this and then returning to page 8 redraws the grid on
            ' that page, so TabControl1 must have a page at index 9.
            Me.TabControl1.SelectedIndex = 8
        End If

    End Sub

    ''' <summary>
    ''' Proposes a number for a new office and empties the boxes; nothing is saved until Enter is
    ''' pressed in the staff box.
    ''' </summary>
    Private Sub cmdAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNew.Click

        Dim dbcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Adapter1 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護支援事業者", dbcon)
        Dim wTable1 As New DataTable
        ' Max over an empty table gives DBNull, whose text is empty, so Val returns 0 and the
        ' first office gets number 1; with a highest number of 41, the box shows 42.
        Adapter1.Fill(wTable1)


        '新規レコード追加時にデーターベース上の最大の整理番号にプラス１をして表示
        txt介護支援事業者整理番号.Text = Val(wTable1.Compute("Max(整理番号)", "").ToString) + 1
        '新規レコードの各テキストボックスをブランク状態にして表示
        txt介護支援事業所番号.Text = ""
        txt介護支援事業者住所.Text = ""
        txt介護支援事業所名.Text = ""
        txt介護支援事業者郵便番号.Text = ""
        txt介護支援事業者連絡先.Text = ""
        txt介護支援事業所担当.Text = ""
        txtメールアドレス.Text = ""

    End Sub

    ''' <summary>
    ''' The loaded table serves only as a check that offices exist, so an empty table leaves the
    ''' grid and selection untouched.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        Dim dbcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Adapter1 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護支援事業者 ORDER BY 整理番号", dbcon)
        Dim wTable1 As New DataTable
        Adapter1.Fill(wTable1)

        If wTable1.Rows.Count > 0 Then
            ' The grid row of the office shown is the list position the ◀▶ buttons move (the grid and
            ' the list hold the offices in the same order, whatever their numbers).
            If 介護支援事業者DataGridView.Rows(0).Cells(0).Selected And 介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position).Selected Then
                介護支援事業者DataGridView.Rows(0).Cells(0).Selected = False
                介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position).Selected = False
            End If

            ' The row selected afterwards is worked out from the list position after this
            ' move.
            Me.BindingNavigator1.MoveNextItem.PerformClick()

            '１つ先の行を選択状態にする
            介護支援事業者DataGridView.Rows(0).Selected = False
            ' This guard keeps the index at or above zero on the first office.
            If 介護支援事業者BindingSource.Position >= 1 Then
                ' Clears the highlight on the row just left, so only the row at the new position
                ' stays selected.
                If 介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position - 1).Selected Then
                    介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position - 1).Selected = False
                End If
            End If

            介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position).Selected = True

        End If

    End Sub

    ''' <summary>
    ''' Moves to the last office and selects grid row Rows.Count - 2, so with 5 grid rows row 3 is
    ''' selected. The grid needs at least 2 rows.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click

        Dim dbcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Adapter1 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護支援事業者 ORDER BY 整理番号", dbcon)
        Dim wTable1 As New DataTable
        Adapter1.Fill(wTable1)

        If wTable1.Rows.Count > 0 Then
            介護支援事業者DataGridView.Rows(0).Selected = False
            介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position).Selected = False
            ' The old highlights are cleared before the move, while Position still points at the
            ' row being left.
            Me.BindingNavigator1.MoveLastItem.PerformClick()
            介護支援事業者DataGridView.Rows(Me.介護支援事業者DataGridView.Rows.Count - 2).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Steps back one office and moves the highlight with it; at the first office (Position 0)
    ''' nothing happens.
    ''' </summary>
    Private Sub cmdPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrevious.Click

        Dim dbcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Adapter1 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護支援事業者 ORDER BY 整理番号", dbcon)
        Dim wTable1 As New DataTable
        Adapter1.Fill(wTable1)


        If wTable1.Rows.Count > 0 Then
            ' Moving back happens only from the second office on, so the indexes used below never
            ' fall under zero.
            If 介護支援事業者BindingSource.Position > 0 Then
                介護支援事業者DataGridView.Rows(0).Cells(0).Selected = False
                ' Val of the number minus 1 is at least 0 for any number from 0 up, but an empty
                ' box gives Val 0 and so -1, and then the deselect is skipped.
                If Val(txt介護支援事業者整理番号.Text) - 1 >= 0 Then
                    介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position).Selected = False
                End If


                ' After this press, the row at Position + 1 is the one just left, and it is
                ' deselected next.
                Me.BindingNavigator1.MovePreviousItem.PerformClick()

                介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position + 1).Selected = False
                If Val(txt介護支援事業者整理番号.Text) - 1 >= 0 Then
                    介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position).Selected = True
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Moves to the first office, selects row 0, and clears row Rows.Count - 2, the row the
    ''' last-office button selects.
    ''' </summary>
    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click

        Dim dbcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Adapter1 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護支援事業者 ORDER BY 整理番号", dbcon)
        Dim wTable1 As New DataTable
        Adapter1.Fill(wTable1)


        If wTable1.Rows.Count > 0 Then
            介護支援事業者DataGridView.Rows(0).Cells(0).Selected = False
            介護支援事業者DataGridView.Rows(介護支援事業者BindingSource.Position).Selected = False

            Me.BindingNavigator1.MoveFirstItem.PerformClick()
            '先頭の行を選択状態にする
            介護支援事業者DataGridView.Rows(0).Selected = True
            介護支援事業者DataGridView.Rows(Me.介護支援事業者DataGridView.Rows.Count - 2).Selected = False

        End If

    End Sub

    ''' <summary>
    ''' Removes the office shown after two confirmations: this dialog and a second one once the
    ''' number is found in the table.
    ''' </summary>
    Private Sub btn登録抹消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn登録抹消.Click
        Dim dbcon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim danger As Integer
        ' The dialog result is kept as an Integer and matched against MsgBoxResult values; No
        ' matches a Case with no body, so nothing happens.
        danger = MsgBox("現在表示中の「" & txt介護支援事業所名.Text & "」のレコードを削除しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "レコードの削除")
        Dim check1 As Integer

        Select Case danger

            Case MsgBoxResult.No

            Case MsgBoxResult.Yes
                ' Counts the rows with the number shown, so the second question and the delete
                ' happen only when that number exists.
                Dim AAdapt2 As New OleDb.OleDbDataAdapter("SELECT COUNT(*) FROM 介護支援事業者 WHERE 整理番号 =" & Val(txt介護支援事業者整理番号.Text), dbcon)
                Dim Ttable2 As New DataTable
                AAdapt2.Fill(Ttable2)

                ' DBのレコード数が１つ以上ある時
                If Ttable2.Rows(0).Item(0) > 0 Then

                    '削除するかどうか
                    If MessageBox.Show("現在表示中の「" & txt介護支援事業所名.Text & "」の登録を抹消します。" & vbCrLf & "よろしいですか？", "データ削除", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        '削除する場合にＳＱＬを実行
                        Try
                            ' The connection is opened only after both answers are Yes, and the
                            ' DELETE uses Val of the box, so "12abc" deletes number 12.
                            dbcon.Open()
                            Dim cmd As New OleDb.OleDbCommand("DELETE FROM 介護支援事業者 WHERE 整理番号 =" & Val(txt介護支援事業者整理番号.Text), dbcon)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "エラー通知")
                        End Try
                        MsgBox("削除しました。")
                        dbcon.Close()
                    End If
                End If
        End Select
    End Sub

End Class
