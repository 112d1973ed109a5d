' Handles input events on the user-registration form, with every handler reading or writing the
' same Jet database file. When the admission-date box loses focus, the date is written to seven
' form tables keyed by the record number. For each table, a missing row is inserted through this
' form's typed dataset and a table adapter on the 提供サービス_実績フォロー form, and an existing row is
' updated with a parameterized UPDATE. Other handlers open the calendar dialog, fill the
' care-support office fields from the provider table, empty the 公費給付 table, and on Enter call the
' 登録 routines before moving on.
Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one insert-or-update step per table, in a fixed order: 三, 四, 五, 六, 八, 九, 十. Each step
    ''' first queries the table by the record number to decide which branch to take. The shared
    ''' Connection is only used by the adapters, and Fill opens and closes it for each query.
    ''' </summary>
    Private Sub txt入所日_Leave(sender As Object, e As EventArgs) Handles txt入所日.Leave

        Dim Connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' An empty record number skips every table, so nothing is written until that box has a
        ' value.
        If Not txt整理番号.Text = "" Then

            ' Val reads the leading digits of the text, so "0012" matches 12 and "12a" also
            ' matches 12. Text with no leading digit becomes 0.
            Dim Adapter3 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 整理番号=" & Val(txt整理番号.Text), Connection)
            Dim Table3 As New DataTable
            Adapter3.Fill(Table3)

            ' No row for this record number means the form row does not exist yet, so it is
            ' created here. Otherwise only its admission date is overwritten.
            If Table3.Rows.Count = 0 Then

                ' The new row goes into this form's dataset table, but it is saved through the
                ' adapter that belongs to the 提供サービス_実績フォロー form. Update sends every pending
                ' change in that table, so an added row that failed to save earlier is sent again
                ' on the next save.
                Dim NewRow003 As 介護給付費請求業務_H27FYTrialDataSet.様式第三Row = Me.介護給付費請求業務_H27FYTrialDataSet.様式第三.New様式第三Row
                Try
                    'Set the newly created row's fields to the input values
                    NewRow003.整理番号 = txt整理番号.Text
                    NewRow003.入所年月日 = txt入所日.Text
                    'Add new row to the DataTable
                    Me.介護給付費請求業務_H27FYTrialDataSet.様式第三.Add様式第三Row(NewRow003)
                    'Save the changes
                    提供サービス_実績フォロー.様式第三TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第三)

                Catch UpdateException As Exception
                    MsgBox(UpdateException.Message, , Me.Text)
                    ' A failed insert stops the whole handler, so the later tables are not touched
                    ' on this Leave.
                    Exit Sub
                End Try

            Else
                ' A separate connection in a Using block is closed even when the UPDATE throws.
                Using conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDb.OleDbCommand = conn.CreateCommand()
                        ''クエリーを実行する()
                        conn.Open()
                        ' OleDb binds ? placeholders by position, so the parameter name added
                        ' below does not affect matching. The date is passed as the box's text,
                        ' and the database converts it to the column's type.
                        cmd.CommandText = "UPDATE 様式第三 SET 入所年月日=? WHERE 整理番号=" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("入所年月日", txt入所日.Text)
                        cmd.ExecuteNonQuery()
                    Catch oExcept1 As Exception
                        ' Unlike a failed insert, a failed update only shows a message, and the
                        ' handler goes on to the next table.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & oExcept1.Message)
                    End Try
                End Using
            End If

            ' Same step for 様式第四, again keyed by Val of the record number.
            Dim Adapter4 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号=" & Val(txt整理番号.Text), Connection)
            Dim Table4 As New DataTable
            Adapter4.Fill(Table4)

            If Table4.Rows.Count = 0 Then

                Dim NewRow004 As 介護給付費請求業務_H27FYTrialDataSet.様式第四Row = Me.介護給付費請求業務_H27FYTrialDataSet.様式第四.New様式第四Row
                Try
                    'Set the newly created row's fields to the input values
                    NewRow004.整理番号 = txt整理番号.Text
                    NewRow004.入所年月日 = txt入所日.Text
                    'Add new row to the DataTable
                    Me.介護給付費請求業務_H27FYTrialDataSet.様式第四.Add様式第四Row(NewRow004)
                    'Save the changes
                    提供サービス_実績フォロー.様式第四TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第四)

                Catch UpdateException As Exception
                    MsgBox(UpdateException.Message, , Me.Text)
                    ' Exiting here leaves 様式第五 onward without the new date.
                    Exit Sub
                End Try

            Else
                Using conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDb.OleDbCommand = conn.CreateCommand()
                        ''クエリーを実行する()
                        conn.Open()
                        cmd.CommandText = "UPDATE 様式第四 SET 入所年月日=? WHERE 整理番号=" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("入所年月日", txt入所日.Text)
                        cmd.ExecuteNonQuery()
                    Catch oExcept1 As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & oExcept1.Message)
                    End Try
                End Using
            End If

            ' Same step for 様式第五.
            Dim Adapter5 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 整理番号=" & Val(txt整理番号.Text), Connection)
            Dim Table5 As New DataTable
            Adapter5.Fill(Table5)

            If Table5.Rows.Count = 0 Then

                Dim NewRow005 As 介護給付費請求業務_H27FYTrialDataSet.様式第五Row = Me.介護給付費請求業務_H27FYTrialDataSet.様式第五.New様式第五Row
                Try
                    'Set the newly created row's fields to the input values
                    NewRow005.整理番号 = txt整理番号.Text
                    NewRow005.入所年月日 = txt入所日.Text
                    'Add new row to the DataTable
                    Me.介護給付費請求業務_H27FYTrialDataSet.様式第五.Add様式第五Row(NewRow005)
                    'Save the changes
                    提供サービス_実績フォロー.様式第五TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第五)

                Catch UpdateException As Exception
                    MsgBox(UpdateException.Message, , Me.Text)
                    Exit Sub
                End Try

            Else
                Using conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDb.OleDbCommand = conn.CreateCommand()
                        ''クエリーを実行する()
                        conn.Open()
                        cmd.CommandText = "UPDATE 様式第五 SET 入所年月日=? WHERE 整理番号=" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("入所年月日", txt入所日.Text)
                        cmd.ExecuteNonQuery()
                    Catch oExcept1 As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & oExcept1.Message)
                    End Try
                End Using
            End If

            ' Same step for 様式第六.
            Dim Adapter6 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第六 WHERE 整理番号=" & Val(txt整理番号.Text), Connection)
            Dim Table6 As New DataTable
            Adapter6.Fill(Table6)

            If Table6.Rows.Count = 0 Then

                Dim NewRow006 As 介護給付費請求業務_H27FYTrialDataSet.様式第六Row = Me.介護給付費請求業務_H27FYTrialDataSet.様式第六.New様式第六Row
                Try
                    'Set the newly created row's fields to the input values
                    NewRow006.整理番号 = txt整理番号.Text
                    NewRow006.入所年月日 = txt入所日.Text
                    'Add new row to the DataTable
                    Me.介護給付費請求業務_H27FYTrialDataSet.様式第六.Add様式第六Row(NewRow006)
                    'Save the changes
                    提供サービス_実績フォロー.様式第六TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第六)

                Catch UpdateException As Exception
                    MsgBox(UpdateException.Message, , Me.Text)
                    Exit Sub
                End Try

            Else
                Using conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDb.OleDbCommand = conn.CreateCommand()
                        ''クエリーを実行する()
                        conn.Open()
                        cmd.CommandText = "UPDATE 様式第六 SET 入所年月日=? WHERE 整理番号=" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("入所年月日", txt入所日.Text)
                        cmd.ExecuteNonQuery()
                    Catch oExcept1 As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & oExcept1.Message)
                    End Try
                End Using
            End If

            ' Same step for 様式第八; 様式第七 is not part of this sequence.
            Dim Adapter8 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 整理番号=" & Val(txt整理番号.Text), Connection)
            Dim Table8 As New DataTable
            Adapter8.Fill(Table8)

            If Table8.Rows.Count = 0 Then

                Dim NewRow008 As 介護給付費請求業務_H27FYTrialDataSet.様式第八Row = Me.介護給付費請求業務_H27FYTrialDataSet.様式第八.New様式第八Row
                Try
                    'Set the newly created row's fields to the input values
                    NewRow008.整理番号 = txt整理番号.Text
                    NewRow008.入所年月日 = txt入所日.Text
                    'Add new row to the DataTable
                    Me.介護給付費請求業務_H27FYTrialDataSet.様式第八.Add様式第八Row(NewRow008)
                    'Save the changes
                    提供サービス_実績フォロー.様式第八TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第八)

                Catch UpdateException As Exception
                    MsgBox(UpdateException.Message, , Me.Text)
                    Exit Sub
                End Try

            Else

                Using conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDb.OleDbCommand = conn.CreateCommand()
                        ''クエリーを実行する()
                        conn.Open()
                        cmd.CommandText = "UPDATE 様式第八 SET 入所年月日=? WHERE 整理番号=" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("入所年月日", txt入所日.Text)
                        cmd.ExecuteNonQuery()
                    Catch oExcept1 As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & oExcept1.Message)
                    End Try
                End Using
            End If

            ' Same step for 様式第九.
            Dim Adapter9 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 整理番号=" & Val(txt整理番号.Text), Connection)
            Dim Table9 As New DataTable
            Adapter9.Fill(Table9)

            If Table9.Rows.Count = 0 Then

                Dim NewRow009 As 介護給付費請求業務_H27FYTrialDataSet.様式第九Row = Me.介護給付費請求業務_H27FYTrialDataSet.様式第九.New様式第九Row
                Try
                    'Set the newly created row's fields to the input values
                    NewRow009.整理番号 = txt整理番号.Text
                    NewRow009.入所年月日 = txt入所日.Text
                    'Add new row to the DataTable
                    Me.介護給付費請求業務_H27FYTrialDataSet.様式第九.Add様式第九Row(NewRow009)
                    'Save the changes
                    提供サービス_実績フォロー.様式第九TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第九)

                Catch UpdateException As Exception
                    MsgBox(UpdateException.Message, , Me.Text)
                    Exit Sub
                End Try

            Else
                Using conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDb.OleDbCommand = conn.CreateCommand()
                        ''クエリーを実行する()
                        conn.Open()
                        cmd.CommandText = "UPDATE 様式第九 SET 入所年月日=? WHERE 整理番号=" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("入所年月日", txt入所日.Text)
                        cmd.ExecuteNonQuery()
                    Catch oExcept1 As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & oExcept1.Message)
                    End Try
                End Using
            End If

            ' Same step for 様式第十, the last table written.
            Dim Adapter10 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 整理番号=" & Val(txt整理番号.Text), Connection)
            Dim Table10 As New DataTable
            Adapter10.Fill(Table10)

            If Table10.Rows.Count = 0 Then

                Dim NewRow010 As 介護給付費請求業務_H27FYTrialDataSet.様式第十Row = Me.介護給付費請求業務_H27FYTrialDataSet.様式第十.New様式第十Row
                Try
                    'Set the newly created row's fields to the input values
                    NewRow010.整理番号 = txt整理番号.Text
                    NewRow010.入所年月日 = txt入所日.Text
                    'Add new row to the DataTable
                    Me.介護給付費請求業務_H27FYTrialDataSet.様式第十.Add様式第十Row(NewRow010)
                    'Save the changes
                    提供サービス_実績フォロー.様式第十TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.様式第十)

                Catch UpdateException As Exception
                    MsgBox(UpdateException.Message, , Me.Text)
                    ' Because this is the last table, exiting here skips nothing further.
                    Exit Sub
                End Try

            Else
                Using conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDb.OleDbCommand = conn.CreateCommand()
                        ''クエリーを実行する()
                        conn.Open()
                        cmd.CommandText = "UPDATE 様式第十 SET 入所年月日=? WHERE 整理番号=" & Val(txt整理番号.Text)
                        cmd.Parameters.AddWithValue("入所年月日", txt入所日.Text)
                        cmd.ExecuteNonQuery()
                    Catch oExcept1 As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & oExcept1.Message)
                    End Try
                End Using
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each time focus enters the box, including by Tab, the calendar opens modally, and the
    ''' handler waits until it is closed.
    ''' </summary>
    Private Sub txt受給開始日_Enter(sender As Object, e As EventArgs) Handles txt受給開始日.Enter
        CalendarDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the same date picker as the other date fields.
    ''' </summary>
    Private Sub txt受給中止日_Enter(sender As Object, e As EventArgs) Handles txt受給中止日.Enter
        CalendarDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills the care-support office fields from the provider list, for the provider number picked
    ''' in the combo box.
    ''' </summary>
    Private Sub cbo介護支援事業所番号_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo介護支援事業所番号.SelectedIndexChanged

        ' The whole provider table is loaded and scanned in memory rather than filtered in SQL.
        Dim Connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim Adapter As New OleDb.OleDbDataAdapter("SELECT * FROM サービス提供事業者", Connection)
        Dim Table As New DataTable
        Adapter.Fill(Table)

        If Table.Rows.Count > 0 Then

            For i = 0 To Table.Rows.Count - 1

                ' Numbers are compared as text, so the combo text must match the stored value
                ' exactly. If several rows match, the last one fills the fields. If none matches,
                ' the fields keep their previous values.
                If Table(i)("居宅サービス業者番号").ToString = cbo介護支援事業所番号.Text Then

                    介護支援事業所.Text = Table(i)("居宅サービス業者事業所名").ToString
                    介護支援事業所郵便番号.Text = Table(i)("郵便番号").ToString
                    介護支援事業所所在地.Text = Table(i)("居宅サービス業者事業所所在地").ToString
                    介護支援事業所連絡先.Text = Table(i)("居宅サービス業者事業所連絡先").ToString

                End If

            Next i

        End If

    End Sub

    ''' <summary>
    ''' Empties the 公費給付 table. The rows are read only to control how many times the loop runs.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)

        Dim Connection1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened explicitly because ExecuteNonQuery needs an open connection.
        ' Fill leaves an already-open connection open, so both can share it.
        Connection1.Open()
        Dim Adapter As New OleDb.OleDbDataAdapter("SELECT * FROM 公費給付", Connection1)
        Dim Table As New DataTable
        Adapter.Fill(Table)

        ' The loop runs the unconditional DELETE once per row read. The first pass removes every
        ' row, so later passes affect none. With an empty table the body never runs.
        For i = 0 To Table.Rows.Count - 1

            Dim Command As OleDb.OleDbCommand = New OleDb.OleDbCommand("DELETE FROM 公費給付", Connection1)
            Command.ExecuteNonQuery()

        Next i

        ' Closed explicitly because no Using block wraps this connection.
        Connection1.Close()

    End Sub

    Private Sub txt公費日数の割合1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt公費日数の割合1.KeyPress

        ' Chr(13) is the Enter key. Any other key passes through to the box unchanged.
        If e.KeyChar = Chr(13) Then

            登録.登録2()
            公費給付適用区分.Show()

        End If

    End Sub

    Private Sub txt前月までの短期入所利用日数_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt前月までの短期入所利用日数.KeyPress
        ' On Enter, 登録.登録1 runs first, so it sees the typed value before any replacement below.
        If e.KeyChar = Chr(13) Then

            登録.登録1()

            Dim Connection4 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            ' The stored count is looked up by the same Val-converted record number used by the
            ' admission-date handler.
            Dim Adapter4 As New OleDb.OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=" & Val(txt整理番号.Text), Connection4)
            Dim Table4 As New DataTable
            Adapter4.Fill(Table4)

            If Table4.Rows.Count > 0 Then

                ' Only an exact "0" is replaced. For example, typing "0" when the first stored row
                ' holds 5 shows 5. Any other text, including "00" or an empty box, is kept. When
                ' no row exists, the "0" stays.
                If txt前月までの短期入所利用日数.Text = "0" Then

                    txt前月までの短期入所利用日数.Text = Table4(0)("前月までの短期入所利用日数").ToString

                End If

            End If

        End If
    End Sub
End Class
