' Saves one edited service-code row of the care fee unit data. The handler reads the code,
' description, calculation item, units, unit and service type from the form's text boxes and
' combo. It writes them with a single positional UPDATE into the Jet (.mdb) table that the
' service-type combo selects, then copies the same values into the grid's current row. The steps
' run in a fixed order: open the connection, add the seven parameters once, let the Select Case
' set CommandText and execute it, and only then touch the grid. Eight of the service types are
' stored in two tables split by period, and for those the period combo must also be chosen before
' anything is written. Besides the database, the handler reads and writes only the form's controls
' and grid, and it creates its connection and command anew on each click.
Option Explicit On
Imports System.Data.OleDb

Partial Public Class 介護報酬単価の保守
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the edited fields of one service code to the table for the chosen service type, then
    ''' copies the same fields into the grid's current row. Service types that are split by validity
    ''' period also need cbo適用時期, which picks the (1) or (2) table.
    ''' </summary>
    Private Sub cmd更新追加_Click(sender As System.Object, e As System.EventArgs) Handles cmd更新追加.Click

        ' Microsoft.Jet.OLEDB.4.0 exists only as a 32-bit provider, so a connection built from a
        ' string like this opens only when the process runs as 32-bit. Otherwise Open reports that
        ' the provider is not registered.
        Dim 介護給付単位ソース As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付不費請求業務_H27FYRev\介護給付費単位数等サービスコード_H27FYRev.mdb"
        ' Constructing an OleDbConnection only stores and parses the string; the file named in it
        ' is not touched until Open is called on that object.
        Dim 介護給付単位接続 As New OleDbConnection(介護給付単位ソース)

        ' This second connection is the one opened and used by the command, so edits go to the
        ' file at this absolute path. If that file is missing, Open throws and the Catch reports
        ' it.
        Dim 介護給付単位ソース2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb"
        ' Created before the Try so that the Finally can reach it. Because the constructor runs
        ' outside the Try, a string with invalid syntax would raise its exception past the Catch
        ' instead of showing the failure message.
        Dim 介護給付単位接続2 As New OleDbConnection(介護給付単位ソース2)

        ' One command serves every branch. The parameter list is built once, and only CommandText
        ' changes per service type.
        Dim ttlcmd As OleDbCommand

        ' One Try guards every step from Open to the last grid cell, so the user sees the same
        ' failure message whether the database, the SQL or the grid raised the error; only the
        ' appended exception text tells them apart.
        Try

            ' Each of i1 to i59 gets the current row index in exactly one branch. None of them
            ' carries a value between branches or from one click to the next.
            Dim i1 As Integer
            Dim i2 As Integer
            Dim i3 As Integer
            Dim i4 As Integer
            Dim i5 As Integer
            Dim i6 As Integer
            Dim i7 As Integer
            Dim i8 As Integer
            Dim i9 As Integer
            Dim i10 As Integer
            Dim i11 As Integer
            Dim i12 As Integer
            Dim i13 As Integer
            Dim i14 As Integer
            Dim i15 As Integer
            Dim i16 As Integer
            Dim i17 As Integer
            Dim i18 As Integer
            Dim i19 As Integer
            Dim i20 As Integer
            Dim i21 As Integer
            Dim i22 As Integer
            Dim i23 As Integer
            Dim i24 As Integer
            Dim i25 As Integer
            Dim i26 As Integer
            Dim i27 As Integer
            Dim i28 As Integer
            Dim i29 As Integer
            Dim i30 As Integer
            Dim i31 As Integer
            Dim i32 As Integer
            Dim i33 As Integer
            Dim i34 As Integer
            Dim i35 As Integer
            Dim i36 As Integer
            Dim i37 As Integer
            Dim i38 As Integer
            Dim i39 As Integer
            Dim i40 As Integer
            Dim i41 As Integer
            Dim i42 As Integer
            Dim i43 As Integer
            Dim i44 As Integer
            Dim i45 As Integer
            Dim i46 As Integer
            Dim i47 As Integer
            Dim i48 As Integer
            Dim i49 As Integer
            Dim i50 As Integer
            Dim i51 As Integer
            Dim i52 As Integer
            Dim i53 As Integer
            Dim i54 As Integer
            Dim i55 As Integer
            Dim i56 As Integer
            Dim i57 As Integer
            Dim i58 As Integer
            Dim i59 As Integer

            ' CreateCommand returns a new command already tied to connection 2, with an empty
            ' Parameters collection. Because a fresh command is made on every click, the seven
            ' AddWithValue calls below never pile up across clicks. CreateCommand does not need
            ' the connection to be open, so it can come before Open.
            ttlcmd = 介護給付単位接続2.CreateCommand

            介護給付単位接続2.Open()

            ' OleDb binds parameters by position, not by name. These seven AddWithValue calls must
            ' stay in the same order as the ? marks in every UPDATE below: the six SET columns
            ' first, then the WHERE key. The @ names only help the reader.
            ttlcmd.Parameters.AddWithValue("@サービスコード", txtサービスコード.Text)
            ' Second ? (サービス内容略称). AddWithValue infers a text parameter from the String, so an
            ' empty text box is sent as an empty string, not as Null.
            ttlcmd.Parameters.AddWithValue("@サービス内容略称", txサービス内容.Text)
            ' Third ? (算定項目), taken straight from the text box with no trimming, so leading or
            ' trailing spaces are stored exactly as typed.
            ttlcmd.Parameters.AddWithValue("@算定項目", txt算定項目.Text)
            ' The grid click shows the units with a leading "\"; the stored value is the number, as
            ' the grid copy below shows it. Every parameter is passed as a string, so the
            ' database has to convert it to the column's type. Text it cannot convert makes
            ' ExecuteNonQuery throw into the Catch.
            ttlcmd.Parameters.AddWithValue("@合成単位数", IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text))
            ' Fifth ? (算定単位). Like the other text fields, its length is not checked here; text
            ' longer than the column allows makes ExecuteNonQuery fail, and the Catch reports it.
            ttlcmd.Parameters.AddWithValue("@算定単位", txt算定単位.Text)
            ' The sixth ? stores the service-type label itself. Since this is the same text the
            ' Select Case matches, the column receives the combo label rather than the table name.
            ' For example, picking 短期入所療養介護(介護老人保健施設) writes that label even though the row lives
            ' in 短期入所療養介護(老健).
            ttlcmd.Parameters.AddWithValue("@介護の種類", cboサービス種類.Text)
            ' Both the SET サービスコード value and this WHERE key come from txtサービスコード, so the key
            ' column is rewritten with the value it already has. The row found is the one whose
            ' code equals the text box, which need not be the row selected in the grid.
            ttlcmd.Parameters.AddWithValue("@条件サービスコード", txtサービスコード.Text)

            ' Each Case string must equal the combo item text exactly, including full-width
            ' characters and spaces. If a service type has no matching Case, nothing is written,
            ' the grid is not changed and no message is shown. Several labels differ from their
            ' table names, so the Case text and the table name must be kept in step by hand.
            Select Case cboサービス種類.Text

                ' A single-table type. The period combo is never read in this branch, so whatever
                ' it shows has no effect on where the row goes.
                Case "訪問介護"
                    ' Every branch uses the same column list. A table that lacks one of these
                    ' columns, or has a different name, fails at ExecuteNonQuery; the Catch
                    ' message then appears and the grid stays unchanged.
                    ttlcmd.CommandText = "UPDATE 訪問介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ' The returned row count is not checked. When no row in this table has the
                    ' code, nothing is written, yet the grid row below is still overwritten.
                    ttlcmd.ExecuteNonQuery()

                    ' The grid changes only after ExecuteNonQuery returns, so a failed write
                    ' leaves it as it was. Cell indexes 0 to 4 assume the grid columns are code,
                    ' description, calculation item, units and unit, in that order. Cell 3 drops
                    ' one leading "\": "\1,234" shows as "1,234", "120" stays "120", and an empty
                    ' box stays empty. If the grid has no current row, CurrentRow is Nothing. The
                    ' exception then comes after the database write, so the failure message
                    ' appears even though the row was saved.
                    i1 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i1).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i1).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i1).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i1).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i1).Cells(4).Value = txt算定単位.Text

                    ' Set only after both the write and the grid copy succeed. After an exception
                    ' the button keeps whatever visibility it had before.
                    cmd更新追加.Visible = True

                ' Single table, no period check. The pattern set by 訪問介護 repeats: set the
                ' statement, execute it, then copy the values to the grid's current row.
                Case "訪問入浴介護"

                    ' Assigning CommandText leaves the Parameters collection as built, so the
                    ' seven values bind in order to this statement's seven ? marks. The table name
                    ' is the only part that differs from other branches.
                    ttlcmd.CommandText = "UPDATE 訪問入浴介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ' No transaction is opened, so the UPDATE is final once this call returns, and
                    ' an error in the grid copy that follows cannot roll it back. If several rows
                    ' in the table share the code, every one of them receives the same values.
                    ttlcmd.ExecuteNonQuery()

                    ' In the units copy below, IIf evaluates both Mid(text, 2) and the plain text
                    ' before choosing. Mid with a start of 2 returns an empty string for a
                    ' one-character text, so a box holding just "\" yields an empty cell rather
                    ' than an error.
                    i2 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i2).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i2).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i2).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i2).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i2).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Select Case compares whole strings, so the later label that ends in 訪問看護 (the
                ' 定期巡回 one) never lands here. Only an item that reads exactly 訪問看護 does.
                Case "訪問看護"

                    ' Each branch joins its table name to the same SET ... WHERE text. A column
                    ' added to one table must be added to this text in every branch, with its
                    ' AddWithValue call inserted at the matching position before the WHERE key.
                    ttlcmd.CommandText = "UPDATE 訪問看護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ' The statement runs on connection 2, which was opened once before the Select.
                    ' At most one UPDATE runs per click, because only one Case, and within a split
                    ' type only one period If, can match.
                    ttlcmd.ExecuteNonQuery()

                    ' CurrentRow is read only now, after the write, so the values land in
                    ' whichever row is current at the click. That row need not be the one the text
                    ' boxes were filled from.
                    i3 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i3).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i3).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i3).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i3).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i3).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Here the label equals the table name, yet both must still be edited together.
                ' Changing only the Case text makes the item fall through silently, and changing
                ' only the table text makes the UPDATE fail.
                Case "訪問リハビリテーション"

                    ttlcmd.CommandText = "UPDATE 訪問リハビリテーション" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ' Example: the grid row shows code A and the user types code B into
                    ' txtサービスコード. The UPDATE looks for B. If the table has a row B, that row is
                    ' overwritten, and the grid row that showed A now shows B.
                    ttlcmd.ExecuteNonQuery()

                    ' Cells(0) to Cells(4) are fixed positions. With fewer than five grid columns,
                    ' Cells(4) throws after the first four cells have been set and after the
                    ' write, so the grid row ends up partly updated and the failure message
                    ' appears.
                    i4 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i4).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i4).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i4).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i4).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i4).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' First of the period-split types: its rows live in 通所介護(1) and 通所介護(2), and
                ' cbo適用時期 picks one. The code in txtサービスコード is not compared with the period, so
                ' the same code is written to whichever table the period names.
                Case "通所介護"

                    ' Types stored in two period tables need a period. An empty choice stops here
                    ' before any write. Exit Sub inside the Try still runs the Finally, which
                    ' disposes the connection.
                    If cbo適用時期.Text = "" Then
                        ' The MsgBox is modal, so the handler waits here until OK is pressed. The
                        ' combos and text boxes keep their contents, so the user can choose a
                        ' period and click again without retyping.
                        MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                        Exit Sub
                    End If

                    ' The two period checks are separate Ifs, not ElseIf. Since the text cannot
                    ' equal both strings, at most one runs. Any other non-empty text matches
                    ' neither, so nothing is written, the grid is untouched and no message is
                    ' shown. These strings must match the combo items exactly, including the
                    ' full-width "～" and the spaces.
                    If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                        ' "H27.04 ～ H27.07" selects the (1) table.
                        ttlcmd.CommandText = "UPDATE 通所介護(1)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ' Only the (1) table is updated. A row with the same code in 通所介護(2), if
                        ' present, keeps its old values, so an edit meant for both periods needs
                        ' two clicks, one with each period chosen.
                        ttlcmd.ExecuteNonQuery()

                        ' The grid copy is the same as in the single-table branches, so the grid
                        ' row does not show which of the two period tables received the values.
                        i5 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i5).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i5).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i5).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i5).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i5).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True
                    End If

                    If cbo適用時期.Text = "H27.08 ～" Then
                        ' "H27.08 ～" selects the (2) table.
                        ttlcmd.CommandText = "UPDATE 通所介護(2)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ' The same binding as in the (1) case applies: the parameters added before
                        ' the Select are reused unchanged, and only the table name in CommandText
                        ' now points at the (2) table.
                        ttlcmd.ExecuteNonQuery()

                        i6 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i6).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i6).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i6).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i6).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i6).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True
                    End If

                ' Not period-split, unlike 通所介護 just above. The period combo is ignored even if it
                ' still holds a value from an earlier selection.
                Case "通所リハビリテーション"

                    ttlcmd.CommandText = "UPDATE 通所リハビリテーション" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i7 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i7).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i7).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i7).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i7).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i7).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Single table. Its 介護予防 counterpart further down is a separate Case with a
                ' separate table, so an edit here does not reach 介護予防福祉用具貸与.
                Case "福祉用具貸与"

                    ttlcmd.CommandText = "UPDATE 福祉用具貸与" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ' Jet fills the ? marks left to right: the six SET values first, then the
                    ' WHERE key, following the order of the AddWithValue calls. Swapping two SET
                    ' columns in the statement text without swapping their calls would store each
                    ' value in the other's column.
                    ttlcmd.ExecuteNonQuery()

                    i8 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i8).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i8).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i8).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i8).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i8).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Period-split type backed by 短期入所生活介護(1) and (2). Its empty-period guard is a
                ' copy of the one in 通所介護, so a change to the guard or its message has to be
                ' repeated in all eight split branches.
                Case "短期入所生活介護"

                    ' Same period rule as 通所介護: an empty choice stops with a message, and unknown
                    ' text does nothing.
                    If cbo適用時期.Text = "" Then
                        ' Every split branch shows the same message and title, so the box does not
                        ' tell the user which service type asked for the period.
                        MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                        Exit Sub
                    End If

                    If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                        ttlcmd.CommandText = "UPDATE 短期入所生活介護(1)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ' Writes only to 短期入所生活介護(1); the row with the same code in the (2) table
                        ' is left as it was.
                        ttlcmd.ExecuteNonQuery()

                        i9 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i9).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i9).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i9).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i9).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i9).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                    If cbo適用時期.Text = "H27.08 ～" Then
                        ttlcmd.CommandText = "UPDATE 短期入所生活介護(2)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i10 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i10).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i10).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i10).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i10).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i10).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                ' This label writes to 短期入所療養介護(老健), not to a table named after the label.
                Case "短期入所療養介護(介護老人保健施設)"

                    ' The parenthesized 老健 is part of the table name, while the Case label spells
                    ' out 介護老人保健施設 in full. A text search for either string alone therefore finds
                    ' only one side of this mapping.
                    ttlcmd.CommandText = "UPDATE 短期入所療養介護(老健)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i11 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i11).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i11).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i11).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i11).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i11).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Unlike the 介護老人保健施設 case above, the label and the table name are identical here.
                Case "短期入所療養介護(医療施設等)"

                    ttlcmd.CommandText = "UPDATE 短期入所療養介護(医療施設等)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ' Worked example: units 120 reach the 合成単位数 column as the text 120, and the
                    ' provider converts them. Text such as abc cannot be converted, so the call
                    ' stops here with the failure message before the grid is touched.
                    ttlcmd.ExecuteNonQuery()

                    i12 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i12).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i12).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i12).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i12).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i12).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Single table named like the label. As in every branch, the WHERE key is the code
                ' in the text box, so the edit reaches the table only if that code already exists
                ' there; an UPDATE never inserts a row.
                Case "居宅介護支援"

                    ttlcmd.CommandText = "UPDATE 居宅介護支援" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()
                    ' The grid copy follows the write directly here, as in the other branches.
                    ' Moving it above ExecuteNonQuery would show values that may never have been
                    ' saved.
                    i13 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i13).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i13).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i13).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i13).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i13).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "居宅療養管理指導"

                    ttlcmd.CommandText = "UPDATE 居宅療養管理指導" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()
                    ' The index is taken from CurrentRow and then used through Rows(i14). Both
                    ' refer to the same row, so all five cell writes below go to that one row.
                    i14 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i14).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i14).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i14).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i14).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i14).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Period-split type. The (1)/(2) suffix comes after the existing (短期利用以外) in the
                ' table name.
                Case "特定施設入居者生活介護(短期利用以外)"

                    ' Same empty-period guard as the other split types. It runs before any write,
                    ' so a blank period never changes the database or the grid.
                    If cbo適用時期.Text = "" Then
                        MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                        Exit Sub
                    End If

                    If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                        ttlcmd.CommandText = "UPDATE 特定施設入居者生活介護(短期利用以外)(1)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i15 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i15).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i15).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i15).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i15).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i15).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                    If cbo適用時期.Text = "H27.08 ～" Then
                        ttlcmd.CommandText = "UPDATE 特定施設入居者生活介護(短期利用以外)(2)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i16 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i16).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i16).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i16).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i16).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i16).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                ' The short-term variant is a single table with no period split, while its
                ' (短期利用以外) sibling above is split. The two labels differ only in 以外, and Select
                ' Case tells them apart by comparing the whole string.
                Case "特定施設入居者生活介護(短期利用)"

                    ttlcmd.CommandText = "UPDATE 特定施設入居者生活介護(短期利用)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i17 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i17).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i17).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i17).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i17).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i17).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Period-split type backed by 介護老人福祉施設(1) and (2). The community-based type
                ' 地域密着型介護老人福祉施設入所者生活介護 further down is a separate Case with its own pair of
                ' tables.
                Case "介護老人福祉施設"

                    ' Same period rule: empty stops with a message, and unknown text writes
                    ' nothing.
                    If cbo適用時期.Text = "" Then
                        MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                        Exit Sub
                    End If

                    If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                        ttlcmd.CommandText = "UPDATE 介護老人福祉施設(1)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i18 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i18).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i18).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i18).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i18).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i18).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                    If cbo適用時期.Text = "H27.08 ～" Then
                        ttlcmd.CommandText = "UPDATE 介護老人福祉施設(2)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i19 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i19).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i19).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i19).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i19).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i19).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                ' Single table named like the label. The short-stay 老健 tables above are separate,
                ' so an edit here does not touch them even for the same code.
                Case "介護老人保健施設"

                    ttlcmd.CommandText = "UPDATE 介護老人保健施設" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i20 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i20).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i20).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i20).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i20).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i20).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Single table named like the label, with no period check.
                Case "介護老人療養施設"

                    ttlcmd.CommandText = "UPDATE 介護老人療養施設" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i21 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i21).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i21).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i21).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i21).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i21).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' This label writes to 特定入所者介護サービス.
                Case "特定入所者介護"

                    ' The table name adds サービス to the label. The 介護予防 and 地域密着型 variants further
                    ' down use other names, with (1)/(2) suffixes.
                    ttlcmd.CommandText = "UPDATE 特定入所者介護サービス" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i22 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i22).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i22).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i22).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i22).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i22).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Every label that begins with 介護予防 maps to a table whose name also begins with
                ' 介護予防. An edit here therefore leaves the 訪問介護 row with the same code unchanged.
                Case "介護予防訪問介護"

                    ttlcmd.CommandText = "UPDATE 介護予防訪問介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i23 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i23).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i23).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i23).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i23).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i23).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防訪問入浴介護"

                    ttlcmd.CommandText = "UPDATE 介護予防訪問入浴介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i24 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i24).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i24).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i24).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i24).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i24).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' If this combo item lost its 介護予防 prefix, it would match the 訪問看護 case instead
                ' and update that table.
                Case "介護予防訪問看護"

                    ttlcmd.CommandText = "UPDATE 介護予防訪問看護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i25 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i25).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i25).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i25).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i25).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i25).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防訪問リハビリテーション"

                    ttlcmd.CommandText = "UPDATE 介護予防訪問リハビリテーション" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i26 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i26).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i26).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i26).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i26).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i26).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Single table, unlike 通所介護, which is period-split; the period combo has no effect
                ' here.
                Case "介護予防通所介護"

                    ttlcmd.CommandText = "UPDATE 介護予防通所介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i27 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i27).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i27).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i27).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i27).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i27).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防通所リハビリテーション"

                    ttlcmd.CommandText = "UPDATE 介護予防通所リハビリテーション" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i28 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i28).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i28).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i28).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i28).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i28).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防福祉用具貸与"

                    ttlcmd.CommandText = "UPDATE 介護予防福祉用具貸与" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i29 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i29).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i29).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i29).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i29).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i29).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Period-split, backed by 介護予防短期入所生活介護(1) and (2). It is the only label beginning
                ' with 介護予防 that is split by period.
                Case "介護予防短期入所生活介護"

                    ' Same period rule as the other split types.
                    If cbo適用時期.Text = "" Then
                        MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                        Exit Sub
                    End If

                    If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                        ttlcmd.CommandText = "UPDATE 介護予防短期入所生活介護(1)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i30 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i30).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i30).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i30).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i30).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i30).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                    If cbo適用時期.Text = "H27.08 ～" Then
                        ttlcmd.CommandText = "UPDATE 介護予防短期入所生活介護(2)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i31 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i31).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i31).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i31).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i31).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i31).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                ' This label writes to 介護予防短期入所療養介護(老健).
                Case "介護予防短期入所療養介護(介護老人保健施設)"

                    ttlcmd.CommandText = "UPDATE 介護予防短期入所療養介護(老健)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i32 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i32).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i32).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i32).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i32).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i32).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防短期入所療養介護(医療施設等)"

                    ttlcmd.CommandText = "UPDATE 介護予防短期入所療養介護(医療施設等)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i33 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i33).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i33).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i33).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i33).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i33).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防支援"

                    ttlcmd.CommandText = "UPDATE 介護予防支援" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()
                    i34 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i34).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i34).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i34).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i34).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i34).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防居宅療養管理指導"

                    ttlcmd.CommandText = "UPDATE 介護予防居宅療養管理指導" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()
                    i35 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i35).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i35).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i35).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i35).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i35).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Single table. The non-予防 特定施設入居者生活介護 is split into 短期利用以外 and 短期利用 labels, and
                ' the first of those also by period. Neither of those Cases matches this label.
                Case "介護予防特定施設入居者生活介護"

                    ttlcmd.CommandText = "UPDATE 介護予防特定施設入居者生活介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i36 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i36).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i36).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i36).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i36).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i36).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' This label writes to 特定入所者介護予防サービス(1) or (2), chosen by period.
                Case "特定入所者介護予防"

                    ' Same period rule: empty stops with a message, and unknown text writes
                    ' nothing.
                    If cbo適用時期.Text = "" Then
                        MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                        Exit Sub
                    End If

                    If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                        ttlcmd.CommandText = "UPDATE 特定入所者介護予防サービス(1)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ' Only 特定入所者介護予防サービス(1) changes. The grid copy that follows is the same
                        ' for both periods, so after this click the grid shows the new values
                        ' whatever the (2) table still holds.
                        ttlcmd.ExecuteNonQuery()

                        i37 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i37).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i37).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i37).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i37).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i37).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                    If cbo適用時期.Text = "H27.08 ～" Then
                        ttlcmd.CommandText = "UPDATE 特定入所者介護予防サービス(2)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i38 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i38).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i38).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i38).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i38).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i38).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                ' The label ends with a space and 訪問看護, but the table is 定期巡回・随時対応型訪問介護. The Case
                ' text must keep that space for the match to succeed.
                Case "定期巡回・随時対応型訪問介護 訪問看護"

                    ttlcmd.CommandText = "UPDATE 定期巡回・随時対応型訪問介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i39 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i39).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i39).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i39).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i39).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i39).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' The 夜間対応型 and 定期巡回 types use separate tables, so an edit here leaves the 定期巡回
                ' table untouched even for the same code.
                Case "夜間対応型訪問介護"

                    ttlcmd.CommandText = "UPDATE 夜間対応型訪問介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i40 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i40).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i40).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i40).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i40).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i40).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Single table. Its 介護予防 counterpart is its own Case further down and writes to
                ' its own table.
                Case "認知症対応型通所介護"

                    ttlcmd.CommandText = "UPDATE 認知症対応型通所介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i41 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i41).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i41).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i41).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i41).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i41).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' The (短期利用以外) and (短期利用) labels each have their own table, and neither is split
                ' by period, unlike 特定施設入居者生活介護(短期利用以外).
                Case "小規模多機能型居宅介護(短期利用以外)"

                    ttlcmd.CommandText = "UPDATE 小規模多機能型居宅介護(短期利用以外)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i42 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i42).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i42).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i42).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i42).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i42).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "小規模多機能型居宅介護(短期利用)"

                    ttlcmd.CommandText = "UPDATE 小規模多機能型居宅介護(短期利用)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i43 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i43).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i43).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i43).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i43).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i43).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Same pairing as 小規模多機能型居宅介護: two labels, two tables, no period check.
                Case "認知症対応型共同生活介護(短期利用以外)"

                    ttlcmd.CommandText = "UPDATE 認知症対応型共同生活介護(短期利用以外)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i44 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i44).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i44).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i44).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i44).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i44).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "認知症対応型共同生活介護(短期利用)"

                    ttlcmd.CommandText = "UPDATE 認知症対応型共同生活介護(短期利用)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i45 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i45).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i45).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i45).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i45).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i45).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Unlike the non-地域密着型 (短期利用以外) label, this one is not period-split, so the period
                ' combo is ignored.
                Case "地域密着型特定施設入居者生活介護(短期利用以外)"

                    ttlcmd.CommandText = "UPDATE 地域密着型特定施設入居者生活介護(短期利用以外)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i46 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i46).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i46).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i46).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i46).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i46).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "地域密着型特定施設入居者生活介護(短期利用)"

                    ttlcmd.CommandText = "UPDATE 地域密着型特定施設入居者生活介護(短期利用)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i47 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i47).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i47).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i47).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i47).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i47).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' This label writes to 地域密着型介護老人福祉施設(1) or (2), chosen by period.
                Case "地域密着型介護老人福祉施設入所者生活介護"

                    ' Same period rule: empty stops with a message, and unknown text writes
                    ' nothing.
                    If cbo適用時期.Text = "" Then
                        MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                        Exit Sub
                    End If

                    If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                        ttlcmd.CommandText = "UPDATE 地域密着型介護老人福祉施設(1)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i48 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i48).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i48).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i48).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i48).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i48).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True
                    End If
                    If cbo適用時期.Text = "H27.08 ～" Then
                        ttlcmd.CommandText = "UPDATE 地域密着型介護老人福祉施設(2)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i49 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i49).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i49).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i49).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i49).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i49).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True
                    End If

                Case "複合型サービス(短期利用以外)"

                    ' This label writes to the table 複合型サービス(短期利用以外)(短期利用以外). Because the Case
                    ' text and the table text differ, both must be changed together.
                    ttlcmd.CommandText = "UPDATE 複合型サービス(短期利用以外)(短期利用以外)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i50 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i50).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i50).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i50).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i50).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i50).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "複合型サービス(短期利用)"

                    ' The short-term label writes to 複合型サービス(短期利用以外)(短期利用), a different table from
                    ' the one in the Case above.
                    ttlcmd.CommandText = "UPDATE 複合型サービス(短期利用以外)(短期利用)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i51 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i51).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i51).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i51).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i51).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i51).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Single table, separate from 通所介護. There is no period check here, even though
                ' 通所介護 has one.
                Case "地域密着型通所介護"

                    ttlcmd.CommandText = "UPDATE 地域密着型通所介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i52 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i52).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i52).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i52).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i52).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i52).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Placed after the 地域密着型 cases, but the order of Cases does not change the outcome
                ' here. Every label is distinct, so only the one exact match runs.
                Case "介護予防認知症対応型通所介護"

                    ttlcmd.CommandText = "UPDATE 介護予防認知症対応型通所介護" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i53 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i53).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i53).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i53).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i53).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i53).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防小規模多機能型居宅介護(短期利用以外)"

                    ttlcmd.CommandText = "UPDATE 介護予防小規模多機能型居宅介護(短期利用以外)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i54 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i54).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i54).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i54).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i54).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i54).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防小規模多機能型居宅介護(短期利用)"

                    ttlcmd.CommandText = "UPDATE 介護予防小規模多機能型居宅介護(短期利用)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i55 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i55).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i55).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i55).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i55).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i55).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防認知症対応型共同生活介護(短期利用以外)"

                    ttlcmd.CommandText = "UPDATE 介護予防認知症対応型共同生活介護(短期利用以外)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i56 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i56).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i56).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i56).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i56).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i56).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                Case "介護予防認知症対応型共同生活介護(短期利用)"

                    ttlcmd.CommandText = "UPDATE 介護予防認知症対応型共同生活介護(短期利用)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                    ttlcmd.ExecuteNonQuery()

                    i57 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                    介護給付費単位数サービスコードDataGridView.Rows(i57).Cells(0).Value = txtサービスコード.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i57).Cells(1).Value = txサービス内容.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i57).Cells(2).Value = txt算定項目.Text
                    介護給付費単位数サービスコードDataGridView.Rows(i57).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                    介護給付費単位数サービスコードDataGridView.Rows(i57).Cells(4).Value = txt算定単位.Text

                    cmd更新追加.Visible = True

                ' Last split type. Its tables 特定入所者介護(地域密着型)(1) and (2) are separate from
                ' 特定入所者介護サービス, which the plain 特定入所者介護 label updates.
                Case "特定入所者介護(地域密着型)"

                    ' Same period rule as the other split types.
                    If cbo適用時期.Text = "" Then
                        MsgBox("適用時期が選択されていません", vbOKOnly, "1適用時期")
                        Exit Sub
                    End If

                    ' The (1)/(2) suffix comes after the existing (地域密着型) in the table name.
                    If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                        ttlcmd.CommandText = "UPDATE 特定入所者介護(地域密着型)(1)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i58 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i58).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i58).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i58).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i58).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i58).Cells(4).Value = txt算定単位.Text

                        cmd更新追加.Visible = True

                    End If

                    If cbo適用時期.Text = "H27.08 ～" Then
                        ttlcmd.CommandText = "UPDATE 特定入所者介護(地域密着型)(2)" & " SET サービスコード =?, サービス内容略称=?, 算定項目=?, 合成単位数=?, 算定単位=?, 介護の種類=? WHERE サービスコード =?"

                        ttlcmd.ExecuteNonQuery()

                        i59 = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
                        介護給付費単位数サービスコードDataGridView.Rows(i59).Cells(0).Value = txtサービスコード.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i59).Cells(1).Value = txサービス内容.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i59).Cells(2).Value = txt算定項目.Text
                        介護給付費単位数サービスコードDataGridView.Rows(i59).Cells(3).Value = IIf(Strings.Left(txt介護報酬単価.Text, 1) = "\", Mid(txt介護報酬単価.Text, 2), txt介護報酬単価.Text)
                        介護給付費単位数サービスコードDataGridView.Rows(i59).Cells(4).Value = txt算定単位.Text

                        ' Last statement of the last branch. After End Select, control passes to
                        ' the Finally, which disposes the connection whether or not any branch
                        ' matched.
                        cmd更新追加.Visible = True

                    End If
            End Select

        Catch ex As Exception
            ' Reached for any failure after the Try starts. This includes Open failing, a wrong
            ' table or column name, a value the database cannot convert, or a missing current row.
            ' In the last case the row has already been written. ex.Message is shown after a blank
            ' line.
            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
        Finally
            ' Runs on normal completion, on Exit Sub and after the Catch. Dispose closes the
            ' connection that Open left open, so the database file is not held between clicks.
            If 介護給付単位接続2 IsNot Nothing Then 介護給付単位接続2.Dispose()
        End Try
    End Sub

End Class
