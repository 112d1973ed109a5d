' Writes a user's discharge date into seven form tables when the discharge-date box loses focus,
' and opens a modal calendar when any of four date boxes gains focus. The Leave handler goes
' through 様式第三, 第四, 第五, 第六, 第八, 第九 and 第十 in that order and looks up rows by the number in
' txt整理番号. If a table has no such row, it adds one to this form's typed dataset and saves it
' through a table adapter held by 提供サービス_実績フォロー; otherwise it runs a parameterized UPDATE on a
' fresh connection. A failed insert shows the message and stops the remaining tables, while a
' failed update shows a message and moves on. Each table is committed on its own, so a run that
' stops partway leaves the earlier tables already written.
Option Strict Off
Imports System.Data.OleDb
Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The certification start date, the admission date, the discharge date and the care-plan
    ''' request date open the same CalendarDialog. ShowDialog is modal, so the form waits until the calendar closes.
    ''' </summary>
    Private Sub txt認定有効期間開始_Enter(sender As Object, e As System.EventArgs) Handles txt認定有効期間開始.Enter
        CalendarDialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' Enter fires whenever focus arrives, including by Tab or a programmatic Focus call, so moving
    ''' through these boxes with the keyboard also opens the dialog.
    ''' </summary>
    Private Sub txt入所日_Enter(sender As Object, e As System.EventArgs) Handles txt入所日.Enter
        CalendarDialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' For the discharge date, Enter opens the calendar and the Leave handler below saves once
    ''' focus moves away, so whatever text the box holds at that moment is what gets written.
    ''' </summary>
    Private Sub txt退所日_Enter(sender As Object, e As System.EventArgs) Handles txt退所日.Enter
        CalendarDialog.ShowDialog()
    End Sub
    Private Sub 居宅サービス計画作成依頼届出月日_Enter(sender As Object, e As System.EventArgs) Handles 居宅サービス計画作成依頼届出月日.Enter
        CalendarDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs every time focus leaves txt退所日, even when the text is unchanged, so each exit repeats
    ''' all seven lookups and writes the current text again. If txt整理番号 is empty, nothing happens at
    ''' all.
    ''' </summary>
    Private Sub txt退所日_Leave(sender As Object, e As System.EventArgs) Handles txt退所日.Leave
        ' This connection is shared by all seven SELECT adapters and is never opened here. A
        ' DataAdapter opens a closed connection for Fill and closes it again afterwards, so it
        ' stays closed between lookups.
        Dim accessConnection1 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '様式第三のデータ抽出
        If txt整理番号.Text <> "" Then
            ' Every SELECT and UPDATE builds its key with Val, which reads leading digits and
            ' stops at the first non-numeric character. For example, "0012" gives 12, "12-A" gives
            ' 12, and "A12" gives 0, which then matches rows whose 整理番号 is 0.
            Dim 様式第三DataAdapter1 As OleDbDataAdapter
            Dim 様式第三DataTable1 As DataTable
            Dim 様式第三Row1 As 介護給付費請求業務_H27FYTrialDataSet.様式第三Row

            '様式第三データ有無
            様式第三DataAdapter1 = New OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 整理番号=" & Val(txt整理番号.Text), accessConnection1)
            様式第三DataTable1 = New DataTable
            様式第三DataAdapter1.Fill(様式第三DataTable1)
            ' Zero rows means the user has no 様式第三 record yet, so one is created. One or more rows
            ' means the UPDATE below rewrites every row with that number; if two rows match, both
            ' get the new date.
            If 様式第三DataTable1.Rows.Count = 0 Then
                様式第三Row1 = Me.介護給付費請求業務_H27FYTrialDataSet.様式第三.New様式第三Row
                ' The new row comes from this form's dataset table, but the save goes through the
                ' table adapter owned by 提供サービス_実績フォロー. Update sends every pending change in that
                ' table, not only this row.
                Try
                    With 様式第三Row1
                        ' With Option Strict Off, these assignments from Text use whatever
                        ' implicit conversion the typed column needs. Text that cannot be
                        ' converted raises an exception, which the Catch below reports.
                        .整理番号 = txt整理番号.Text
                        .退所年月日 = txt退所日.Text
                        ' The row must be added to the table before Update, because Update only
                        ' sends rows that belong to the table and are marked Added. Only the two
                        ' columns set here get values; the rest keep their column defaults.
                        Me.介護給付費請求業務_H27FYTrialDataSet.様式第三.Add様式第三Row(様式第三Row1)
                        提供サービス_実績フォロー.様式第三TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第三)
                    End With
                Catch ex As Exception
                    ' Exit Sub here means a failed insert skips every later table. A failed UPDATE
                    ' in the Else branch only shows a message and carries on to the next table.
                    MsgBox(ex.Message, , Me.Text)
                    Exit Sub
                End Try
            Else 'データによる更新
                ' The UPDATE gets its own connection and opens it explicitly, because
                ' ExecuteNonQuery, unlike Fill, needs an already open connection.
                Dim connection01 As New System.Data.OleDb.OleDbConnection(
                "Provider=Microsoft.Jet.OLEDB.4.0;" +
                "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    Dim command01 As System.Data.OleDb.OleDbCommand = connection01.CreateCommand()
                    connection01.Open()

                    ' OleDb binds ? placeholders by position, so the name given to AddWithValue is
                    ' ignored and only the order of parameters counts. Adding another ? would need
                    ' its parameter added in the same order.
                    command01.CommandText =
                    "UPDATE 様式第三 SET 退所年月日=?" &
                    " WHERE 整理番号=" & Val(txt整理番号.Text)
                    ' The date is passed as the raw text string, and Jet converts it to the
                    ' column's type when the command runs. Text it cannot convert makes
                    ' ExecuteNonQuery throw into the Catch.
                    command01.Parameters.AddWithValue("@退所年月日", txt退所日.Text)
                    ' If no row matches any more, for example because it was deleted after the
                    ' SELECT, this affects zero rows and no message appears.
                    command01.ExecuteNonQuery()

                Catch ex As Exception
                    ' This message has no caption, while the insert branch passes Me.Text as the
                    ' title.
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                Finally
                    ' Disposing in Finally closes the connection after success and after any
                    ' exception, so no connection stays open into the next table's lookup.
                    If connection01 IsNot Nothing Then
                        connection01.Dispose()
                    End If
                End Try
            End If
            '様式第四のデータ抽出
            Dim 様式第四DataAdapter1 As OleDbDataAdapter
            Dim 様式第四DataTable1 As DataTable
            Dim 様式第四Row1 As 介護給付費請求業務_H27FYTrialDataSet.様式第四Row

            '様式第四データ有無
            様式第四DataAdapter1 = New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号=" & Val(txt整理番号.Text), accessConnection1)
            様式第四DataTable1 = New DataTable
            様式第四DataAdapter1.Fill(様式第四DataTable1)
            ' 様式第四 repeats the 様式第三 choice exactly. It is reached only if the 様式第三 insert did not
            ' fail, since that failure exits the method.
            If 様式第四DataTable1.Rows.Count = 0 Then
                様式第四Row1 = Me.介護給付費請求業務_H27FYTrialDataSet.様式第四.New様式第四Row
                Try
                    With 様式第四Row1
                        .整理番号 = txt整理番号.Text
                        .退所年月日 = txt退所日.Text
                        Me.介護給付費請求業務_H27FYTrialDataSet.様式第四.Add様式第四Row(様式第四Row1)
                        提供サービス_実績フォロー.様式第四TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第四)
                    End With
                Catch ex As Exception
                    MsgBox(ex.Message, , Me.Text)
                    ' The last table handled is the one whose insert failed; the tables before it
                    ' keep what was already saved.
                    Exit Sub
                End Try
            Else 'データによる更新
                Dim connection02 As New System.Data.OleDb.OleDbConnection(
                "Provider=Microsoft.Jet.OLEDB.4.0;" +
                "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    ' The command is created before Open, which is allowed; it only needs the
                    ' connection to be open by ExecuteNonQuery.
                    Dim command02 As System.Data.OleDb.OleDbCommand = connection02.CreateCommand()
                    connection02.Open()

                    command02.CommandText =
                    "UPDATE 様式第四 SET 退所年月日=?" &
                    " WHERE 整理番号=" & Val(txt整理番号.Text)
                    command02.Parameters.AddWithValue("@退所年月日", txt退所日.Text)
                    command02.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                Finally
                    If connection02 IsNot Nothing Then
                        connection02.Dispose()
                    End If
                End Try
            End If
            '様式第五のデータ抽出
            Dim 様式第五DataAdapter1 As OleDbDataAdapter
            Dim 様式第五DataTable1 As DataTable
            Dim 様式第五Row1 As 介護給付費請求業務_H27FYTrialDataSet.様式第五Row

            '様式第五データ有無
            様式第五DataAdapter1 = New OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 整理番号=" & Val(txt整理番号.Text), accessConnection1)
            様式第五DataTable1 = New DataTable
            様式第五DataAdapter1.Fill(様式第五DataTable1)
            ' By this point the 様式第三 and 様式第四 branches have already committed, so an error from
            ' here on cannot undo them.
            If 様式第五DataTable1.Rows.Count = 0 Then
                様式第五Row1 = Me.介護給付費請求業務_H27FYTrialDataSet.様式第五.New様式第五Row
                Try
                    With 様式第五Row1
                        .整理番号 = txt整理番号.Text
                        .退所年月日 = txt退所日.Text
                        ' The row is added to this form's dataset before the other form's adapter
                        ' saves it, the same order as the earlier tables.
                        Me.介護給付費請求業務_H27FYTrialDataSet.様式第五.Add様式第五Row(様式第五Row1)
                        提供サービス_実績フォロー.様式第五TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第五)
                    End With
                Catch ex As Exception
                    MsgBox(ex.Message, , Me.Text)
                    Exit Sub
                End Try
            Else 'データによる更新
                Dim connection05 As New System.Data.OleDb.OleDbConnection(
                "Provider=Microsoft.Jet.OLEDB.4.0;" +
                "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    Dim command05 As System.Data.OleDb.OleDbCommand = connection05.CreateCommand()
                    connection05.Open()

                    command05.CommandText =
                    "UPDATE 様式第五 SET 退所年月日=?" &
                    " WHERE 整理番号=" & Val(txt整理番号.Text)
                    command05.Parameters.AddWithValue("@退所年月日", txt退所日.Text)
                    command05.ExecuteNonQuery()

                Catch ex As Exception
                    ' Failures here are reported per table, so the user may see several of these
                    ' messages in one exit from the box.
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                Finally
                    If connection05 IsNot Nothing Then
                        connection05.Dispose()
                    End If
                End Try
            End If


            '様式第六のデータ抽出
            Dim 様式第六DataAdapter1 As OleDbDataAdapter
            Dim 様式第六DataTable1 As DataTable
            Dim 様式第六Row1 As 介護給付費請求業務_H27FYTrialDataSet.様式第六Row

            '様式第六データ有無
            様式第六DataAdapter1 = New OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号=" & Val(txt整理番号.Text), accessConnection1)
            様式第六DataTable1 = New DataTable
            様式第六DataAdapter1.Fill(様式第六DataTable1)
            ' The sequence goes straight from 様式第六 to 様式第八; there is no 様式第七 step in this handler.
            If 様式第六DataTable1.Rows.Count = 0 Then
                様式第六Row1 = Me.介護給付費請求業務_H27FYTrialDataSet.様式第六.New様式第六Row
                Try
                    With 様式第六Row1
                        .整理番号 = txt整理番号.Text
                        .退所年月日 = txt退所日.Text
                        Me.介護給付費請求業務_H27FYTrialDataSet.様式第六.Add様式第六Row(様式第六Row1)
                        提供サービス_実績フォロー.様式第六TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第六)
                    End With
                Catch ex As Exception
                    MsgBox(ex.Message, , Me.Text)
                    Exit Sub
                End Try
            Else 'データによる更新
                Dim connection06 As New System.Data.OleDb.OleDbConnection(
                "Provider=Microsoft.Jet.OLEDB.4.0;" +
                "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    Dim command06 As System.Data.OleDb.OleDbCommand = connection06.CreateCommand()
                    connection06.Open()

                    command06.CommandText =
                    "UPDATE 様式第六 SET 退所年月日=?" &
                    " WHERE 整理番号=" & Val(txt整理番号.Text)
                    ' Each UPDATE reads txt退所日.Text again rather than a stored copy, but every
                    ' step writes the same text.
                    command06.Parameters.AddWithValue("@退所年月日", txt退所日.Text)
                    command06.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                Finally
                    If connection06 IsNot Nothing Then
                        connection06.Dispose()
                    End If
                End Try
            End If
            '様式第八のデータ抽出
            Dim 様式第八DataAdapter1 As OleDbDataAdapter
            Dim 様式第八DataTable1 As DataTable
            Dim 様式第八Row1 As 介護給付費請求業務_H27FYTrialDataSet.様式第八Row

            '様式第八データ有無
            様式第八DataAdapter1 = New OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 整理番号=" & Val(txt整理番号.Text), accessConnection1)
            様式第八DataTable1 = New DataTable
            様式第八DataAdapter1.Fill(様式第八DataTable1)
            ' 様式第八 follows the same insert-or-update choice, keyed by the same Val result of
            ' txt整理番号.
            If 様式第八DataTable1.Rows.Count = 0 Then
                様式第八Row1 = Me.介護給付費請求業務_H27FYTrialDataSet.様式第八.New様式第八Row
                Try
                    With 様式第八Row1
                        .整理番号 = txt整理番号.Text
                        .退所年月日 = txt退所日.Text
                        Me.介護給付費請求業務_H27FYTrialDataSet.様式第八.Add様式第八Row(様式第八Row1)
                        提供サービス_実績フォロー.様式第八TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第八)
                    End With
                Catch ex As Exception
                    MsgBox(ex.Message, , Me.Text)
                    ' Exiting here also skips 様式第九 and 様式第十.
                    Exit Sub
                End Try
            Else 'データによる更新
                Dim connection08 As New System.Data.OleDb.OleDbConnection(
                "Provider=Microsoft.Jet.OLEDB.4.0;" +
                "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    Dim command08 As System.Data.OleDb.OleDbCommand = connection08.CreateCommand()
                    connection08.Open()

                    command08.CommandText =
                    "UPDATE 様式第八 SET 退所年月日=?" &
                    " WHERE 整理番号=" & Val(txt整理番号.Text)
                    command08.Parameters.AddWithValue("@退所年月日", txt退所日.Text)
                    command08.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                Finally
                    If connection08 IsNot Nothing Then
                        connection08.Dispose()
                    End If
                End Try
            End If
            '様式第九のデータ抽出
            Dim 様式第九DataAdapter1 As OleDbDataAdapter
            Dim 様式第九DataTable1 As DataTable
            Dim 様式第九Row1 As 介護給付費請求業務_H27FYTrialDataSet.様式第九Row

            '様式第九データ有無
            様式第九DataAdapter1 = New OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号=" & Val(txt整理番号.Text), accessConnection1)
            様式第九DataTable1 = New DataTable
            様式第九DataAdapter1.Fill(様式第九DataTable1)
            ' 様式第九 is checked with its own SELECT on the shared accessConnection1, which Fill
            ' opens and closes again.
            If 様式第九DataTable1.Rows.Count = 0 Then
                様式第九Row1 = Me.介護給付費請求業務_H27FYTrialDataSet.様式第九.New様式第九Row
                Try
                    With 様式第九Row1
                        .整理番号 = txt整理番号.Text
                        .退所年月日 = txt退所日.Text
                        Me.介護給付費請求業務_H27FYTrialDataSet.様式第九.Add様式第九Row(様式第九Row1)
                        提供サービス_実績フォロー.様式第九TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第九)
                    End With
                Catch ex As Exception
                    MsgBox(ex.Message, , Me.Text)
                    Exit Sub
                End Try
            Else 'データによる更新
                Dim connection09 As New System.Data.OleDb.OleDbConnection(
                "Provider=Microsoft.Jet.OLEDB.4.0;" +
                "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    Dim command09 As System.Data.OleDb.OleDbCommand = connection09.CreateCommand()
                    connection09.Open()

                    command09.CommandText =
                    "UPDATE 様式第九 SET 退所年月日=?" &
                    " WHERE 整理番号=" & Val(txt整理番号.Text)
                    command09.Parameters.AddWithValue("@退所年月日", txt退所日.Text)
                    ' Zero affected rows is not treated as an error, so nothing tells the user
                    ' whether a row was actually changed.
                    command09.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                Finally
                    If connection09 IsNot Nothing Then
                        connection09.Dispose()
                    End If
                End Try
            End If
            '様式第十のデータ抽出
            Dim 様式第十DataAdapter1 As OleDbDataAdapter
            Dim 様式第十DataTable1 As DataTable
            Dim 様式第十Row1 As 介護給付費請求業務_H27FYTrialDataSet.様式第十Row

            '様式第十データ有無
            様式第十DataAdapter1 = New OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 整理番号=" & Val(txt整理番号.Text), accessConnection1)
            様式第十DataTable1 = New DataTable
            様式第十DataAdapter1.Fill(様式第十DataTable1)
            ' 様式第十 is the final table, and nothing runs after its branch finishes.
            If 様式第十DataTable1.Rows.Count = 0 Then
                様式第十Row1 = Me.介護給付費請求業務_H27FYTrialDataSet.様式第十.New様式第十Row
                Try
                    With 様式第十Row1
                        .整理番号 = txt整理番号.Text
                        .退所年月日 = txt退所日.Text
                        Me.介護給付費請求業務_H27FYTrialDataSet.様式第十.Add様式第十Row(様式第十Row1)
                        提供サービス_実績フォロー.様式第十TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第十)
                    End With
                Catch ex As Exception
                    MsgBox(ex.Message, , Me.Text)
                    ' Exiting here changes nothing else, since this is the last table.
                    Exit Sub
                End Try
            Else 'データによる更新
                Dim connection10 As New System.Data.OleDb.OleDbConnection(
                "Provider=Microsoft.Jet.OLEDB.4.0;" +
                "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    Dim command10 As System.Data.OleDb.OleDbCommand = connection10.CreateCommand()
                    connection10.Open()

                    command10.CommandText =
                    "UPDATE 様式第十 SET 退所年月日=?" &
                    " WHERE 整理番号=" & Val(txt整理番号.Text)
                    command10.Parameters.AddWithValue("@退所年月日", txt退所日.Text)
                    ' When this completes, all seven tables hold the same discharge text for this
                    ' 整理番号, unless an earlier step failed.
                    command10.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                Finally
                    If connection10 IsNot Nothing Then
                        connection10.Dispose()
                    End If
                End Try
            End If
        End If
    End Sub
End Class
