' Saves benefit limit amounts for one chosen care level from the 利用者登録 form into the 種類支給限度基準額
' table, and picks one of two paths by whether that table holds any rows yet. For an empty table,
' 設定 builds typed dataset rows, one per filled text box, and queues each through 行を確定. It adds
' them to the form's table only after every box has converted, and then writes them with the
' form's TableAdapter. When rows already exist, it opens its own OleDb connection and inserts a
' bare row for each filled service type that has none. It then runs one UPDATE per filled box that
' sets only the selected level's column. Both paths share the same twelve-box-to-service mapping
' and read the level from ComboBox1. The DataTable filled at the start serves both as the branch
' test and as the list of names that already exist.
Option Explicit On
Option Strict On

Imports System.Data.OleDb
''' <summary>
''' Writes the benefit limit amounts entered on the 利用者登録 form into the 種類支給限度基準額 table. The table
''' is read as one row per service type, keyed by the サービス種類 name, with one amount column per care
''' level. The level chosen in ComboBox1 decides which column each text box fills.
''' </summary>
Module 種類支給限度基準額設定
    ''' <summary>
    ''' Reads all of its input from the controls of the default 利用者登録 instance, so it must run while
    ''' that form holds the values to save. Errors are shown in a message box and are not rethrown.
    ''' </summary>
    Public Sub 設定()

        ' Uses the same database file as the connection in the update branch. The row count taken
        ' through it decides which branch runs.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' This adapter and its connection serve only to count rows for the test below. Fill opens
        ' the closed connection itself and closes it again afterwards, so cn needs no Open call.
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 種類支給限度基準額", cn)
        ' dt is filled once and kept for the whole call. Besides deciding the branch, it is the
        ' lookup the update branch later uses to find service types that have no row yet. It is a
        ' snapshot of the table at this moment, so rows inserted later in this same call never
        ' appear in it.
        Dim dt As DataTable = New DataTable()
        ' Fill loads every row of the table just to learn whether any exist. An empty table leaves
        ' dt with zero rows rather than failing.
        da.Fill(dt)
        ' Any existing row, even one, sends every later save to the UPDATE branch below. Only a
        ' completely empty table takes this insert path. The count comes from a fresh read of the
        ' database file, not from the form's dataset.
        If dt.Rows.Count = 0 Then '　レコードが無い場合（登録初期）
            ' The row is created from the form's typed dataset table, but it stays detached until
            ' it is added at the end of the Try. Only then can the TableAdapter write it.
            Dim 種類支給限度基準額Row As 介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額Row
            種類支給限度基準額Row = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row()
            ' 追加行 holds finished rows in box order until every group has been read. Nothing enters
            ' the dataset table before the loop after group 12, so a CInt failure in any group
            ' leaves that table as it was, even for boxes that had already converted. Example:
            ' boxes 1 and 3 filled with 要介護1 selected queues two rows, 訪問介護 first and 訪問看護 second.
            Dim 追加行 As New System.Collections.Generic.List(Of 介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額Row)
            ' Every field is assigned before the row is added to the table. So a failing CInt, for
            ' example on letters or on a value above 2,147,483,647, jumps to the Catch with
            ' nothing added to the dataset and nothing written to the database. CInt rounds
            ' fractions to the nearest even integer: "1234.5" becomes 1234 and "1235.5" becomes
            ' 1236. The TableAdapter.Update at the end of this block sends every pending change in
            ' the form's 種類支給限度基準額 table, not only this new row.
            Try
                ' Text boxes map to service types in a fixed order: 1 訪問介護, 2 訪問入浴介護, 3 訪問看護, 4
                ' 訪問リハ, 5 通所介護, 6 通所リハ, 7 福祉用具貸与, 8 短期入所生活介護, 9 短期入所療養介護(老健), 10 短期入所療養介護(療養), 11
                ' 夜間対応型訪問介護, 12 認知症対応型通所介護. The UPDATE branch uses the same mapping, so the two
                ' must change together. The ComboBox1 text picks the column of the same name:
                ' 要支援1, 要支援2, 経過的要介護, or 要介護1 to 要介護5. An empty box skips its whole group. The
                ' combo text must equal a level name exactly, so at most one branch in each group
                ' runs.
                If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "訪問介護"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額1.Text)
                End If
                ' When the combo reads 要支援2, only this If in the group can match. It sets the name
                ' and the 要支援2 column, and no other level column of the row is assigned by this
                ' code. Example: box 1 holding "4970" with 要支援2 selected gives a 訪問介護 row whose
                ' 要支援2 is 4970.
                If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "訪問介護"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額1.Text)
                End If
                ' The combo text must be exactly 経過的要介護. A leading or trailing space in it would
                ' match none of the eight Ifs, so the group would set nothing and box 1 would
                ' produce no row.
                If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "訪問介護"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額1.Text)
                End If
                ' A box holding "0" is not empty, so with 要介護1 selected it stores 0. No range
                ' check is made here, so "-5" would likewise reach CInt and be stored as -5.
                If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "訪問介護"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額1.Text)
                End If
                ' The emptiness test compares against the empty string exactly. A box holding only
                ' a space therefore counts as filled, and its text goes on to CInt instead of
                ' being skipped.
                If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "訪問介護"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額1.Text)
                End If
                ' The level columns are typed Integer properties on the generated row, so CInt
                ' supplies the Integer they take. The name is assigned in every branch, because
                ' only a set name tells 行を確定 that the group produced a row.
                If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "訪問介護"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額1.Text)
                End If
                If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "訪問介護"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額1.Text)
                End If
                ' This is the last level check for box 1. Whether any of the eight matched is
                ' known afterwards only through サービス種類 being set on the row, which is what the
                ' following 行を確定 call tests.
                If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "訪問介護"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額1.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Group 2 writes into whatever row 行を確定 left in the variable. If box 1 was empty,
                ' that is still the first, untouched row; if box 1 was used, it is a fresh one.
                ' Example: box 1 empty and box 2 holding "1234" with 要介護2 selected gives one
                ' queued row, 訪問入浴介護 with 要介護2 = 1234.
                If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "訪問入浴介護"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額2.Text)
                End If
                If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "訪問入浴介護"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額2.Text)
                End If
                If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "訪問入浴介護"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額2.Text)
                End If
                If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "訪問入浴介護"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額2.Text)
                End If
                If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "訪問入浴介護"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額2.Text)
                End If
                If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "訪問入浴介護"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額2.Text)
                End If
                If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "訪問入浴介護"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額2.Text)
                End If
                If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "訪問入浴介護"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額2.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 3 feeds 訪問看護. The queued rows enter the table in box order, not sorted in
                ' any way, so with boxes 1 and 3 filled the 訪問介護 row is added before the 訪問看護 row.
                If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "訪問看護"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額3.Text)
                End If
                If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "訪問看護"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額3.Text)
                End If
                If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "訪問看護"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額3.Text)
                End If
                If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "訪問看護"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額3.Text)
                End If
                If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "訪問看護"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額3.Text)
                End If
                If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "訪問看護"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額3.Text)
                End If
                If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "訪問看護"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額3.Text)
                End If
                If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "訪問看護"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額3.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 4 feeds 訪問リハ. If CInt failed in an earlier group, this group never runs,
                ' because the exception leaves the Try at once and control goes straight to the
                ' Catch.
                If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "訪問リハ"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額4.Text)
                End If
                If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "訪問リハ"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額4.Text)
                End If
                If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "訪問リハ"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額4.Text)
                End If
                If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "訪問リハ"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額4.Text)
                End If
                If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "訪問リハ"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額4.Text)
                End If
                If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "訪問リハ"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額4.Text)
                End If
                If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "訪問リハ"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額4.Text)
                End If
                If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "訪問リハ"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額4.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 5 feeds 通所介護. Example: with 要支援1 selected and boxes 1, 2 and 5 filled, three
                ' rows are queued and this one is the third. Empty boxes in between do not leave
                ' gaps, because an unused row is reused for the next group.
                If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "通所介護"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額5.Text)
                End If
                If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "通所介護"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額5.Text)
                End If
                If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "通所介護"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額5.Text)
                End If
                If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "通所介護"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額5.Text)
                End If
                If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "通所介護"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額5.Text)
                End If
                If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "通所介護"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額5.Text)
                End If
                If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "通所介護"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額5.Text)
                End If
                If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "通所介護"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額5.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 6 feeds 通所リハ. A single combo value drives every group, so each row written
                ' here gets exactly one level column. Storing another level for the same service
                ' type needs a second save with that level selected. That save goes through the
                ' UPDATE branch, because the table is no longer empty.
                If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "通所リハ"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額6.Text)
                End If
                If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "通所リハ"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額6.Text)
                End If
                If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "通所リハ"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額6.Text)
                End If
                If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "通所リハ"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額6.Text)
                End If
                If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "通所リハ"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額6.Text)
                End If
                If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "通所リハ"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額6.Text)
                End If
                If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "通所リハ"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額6.Text)
                End If
                If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "通所リハ"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額6.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 7 feeds 福祉用具貸与. Here the combo text is compared without appending "". In
                ' Visual Basic a Nothing string compares equal to "", which matches none of the
                ' level names, so such a text sets nothing in this group either.
                If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "福祉用具貸与"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額7.Text)
                End If
                If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "福祉用具貸与"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額7.Text)
                End If
                If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "福祉用具貸与"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額7.Text)
                End If
                If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "福祉用具貸与"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額7.Text)
                End If
                If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "福祉用具貸与"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額7.Text)
                End If
                If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "福祉用具貸与"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額7.Text)
                End If
                If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "福祉用具貸与"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額7.Text)
                End If
                If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "福祉用具貸与"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額7.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 8 feeds 短期入所生活介護, the first of three short-stay names and the only one
                ' without a parenthesized suffix. Exact string equality keeps it distinct from the
                ' next two names.
                If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所生活介護"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額8.Text)
                End If
                If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所生活介護"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額8.Text)
                End If
                If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所生活介護"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額8.Text)
                End If
                If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所生活介護"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額8.Text)
                End If
                If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所生活介護"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額8.Text)
                End If
                If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所生活介護"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額8.Text)
                End If
                If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所生活介護"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額8.Text)
                End If
                If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所生活介護"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額8.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 9 feeds 短期入所療養介護(老健). The parentheses are part of the stored name, so the
                ' サービス種類 column receives the full string, including them.
                If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(老健)"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額9.Text)
                End If
                If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(老健)"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額9.Text)
                End If
                If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(老健)"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額9.Text)
                End If
                If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(老健)"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額9.Text)
                End If
                If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(老健)"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額9.Text)
                End If
                If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(老健)"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額9.Text)
                End If
                If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(老健)"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額9.Text)
                End If
                If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(老健)"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額9.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 10 feeds 短期入所療養介護(療養), which differs from box 9's name only inside the
                ' parentheses. Exchanging the two literals would store each amount under the other
                ' type without any error.
                If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(療養)"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額10.Text)
                End If
                If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(療養)"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額10.Text)
                End If
                If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(療養)"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額10.Text)
                End If
                If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(療養)"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額10.Text)
                End If
                If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(療養)"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額10.Text)
                End If
                If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(療養)"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額10.Text)
                End If
                If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(療養)"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額10.Text)
                End If
                If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "短期入所療養介護(療養)"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額10.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 11 feeds 夜間対応型訪問介護. Its name contains 訪問介護, but names are matched with = and
                ' never with a pattern, so it is a separate row from box 1's service type in both
                ' branches.
                If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "夜間対応型訪問介護"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額11.Text)
                End If
                If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "夜間対応型訪問介護"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額11.Text)
                End If
                If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "夜間対応型訪問介護"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額11.Text)
                End If
                If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "夜間対応型訪問介護"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額11.Text)
                End If
                If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "夜間対応型訪問介護"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額11.Text)
                End If
                If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "夜間対応型訪問介護"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額11.Text)
                End If
                If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "夜間対応型訪問介護"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額11.Text)
                End If
                If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "夜間対応型訪問介護"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額11.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Box 12 feeds 認知症対応型通所介護, the last group. The 行を確定 call after it is what queues
                ' this row. Without that final call, a filled box 12 would never be added.
                If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                    種類支給限度基準額Row.サービス種類 = "認知症対応型通所介護"
                    種類支給限度基準額Row.要支援1 = CInt(利用者登録.種類支給限度額12.Text)
                End If
                If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                    種類支給限度基準額Row.サービス種類 = "認知症対応型通所介護"
                    種類支給限度基準額Row.要支援2 = CInt(利用者登録.種類支給限度額12.Text)
                End If
                If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                    種類支給限度基準額Row.サービス種類 = "認知症対応型通所介護"
                    種類支給限度基準額Row.経過的要介護 = CInt(利用者登録.種類支給限度額12.Text)
                End If
                If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                    種類支給限度基準額Row.サービス種類 = "認知症対応型通所介護"
                    種類支給限度基準額Row.要介護1 = CInt(利用者登録.種類支給限度額12.Text)
                End If
                If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                    種類支給限度基準額Row.サービス種類 = "認知症対応型通所介護"
                    種類支給限度基準額Row.要介護2 = CInt(利用者登録.種類支給限度額12.Text)
                End If
                If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                    種類支給限度基準額Row.サービス種類 = "認知症対応型通所介護"
                    種類支給限度基準額Row.要介護3 = CInt(利用者登録.種類支給限度額12.Text)
                End If
                If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                    種類支給限度基準額Row.サービス種類 = "認知症対応型通所介護"
                    種類支給限度基準額Row.要介護4 = CInt(利用者登録.種類支給限度額12.Text)
                End If
                If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                    種類支給限度基準額Row.サービス種類 = "認知症対応型通所介護"
                    種類支給限度基準額Row.要介護5 = CInt(利用者登録.種類支給限度額12.Text)
                End If
                行を確定(種類支給限度基準額Row, 追加行)
                ' Only queued rows are added. The fresh row created by the last successful 行を確定 is
                ' never attached and is simply dropped when the method returns. If no box matched,
                ' the list is empty and the loop adds nothing. Update still runs in that case and
                ' still sends any other pending changes in the form's table.
                For Each 行 As 介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額Row In 追加行
                    利用者登録.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.Add種類支給限度基準額Row(行)
                Next
                利用者登録.種類支給限度基準額TableAdapter.Update(利用者登録.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額)
            Catch ex As Exception
                'データセットのカラムの追加に失敗
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, 利用者登録.Text)
            End Try
        Else
            ' This second connection must name the same database file as the one used for the row
            ' count. Otherwise the count and the updates would look at different tables. Using
            ' closes it when the block ends, including after the Catch has shown an error.
            Using con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                Try
                    ' This one command is reused for every UPDATE. CommandText is replaced for
                    ' each statement, but the Parameters collection is kept, which is why each
                    ' group clears and refills it before its checks.
                    Dim com = con.CreateCommand()
                    ' The connection is opened inside the Try so that a failure to open the
                    ' database file is reported through the same message box as a failed update.
                    con.Open()
                    ' A filled service type that has no row yet gets one, so its UPDATE below finds it.
                    Dim 種類名() As String = {"訪問介護", "訪問入浴介護", "訪問看護", "訪問リハ", "通所介護", "通所リハ", "福祉用具貸与", "短期入所生活介護", "短期入所療養介護(老健)", "短期入所療養介護(療養)", "夜間対応型訪問介護", "認知症対応型通所介護"}
                    ' The twelve texts are read once into 入力 for the missing-row check, in the
                    ' same order as 種類名, so 入力(i) is the box for 種類名(i). The UPDATE groups further
                    ' down read the boxes again directly rather than from this array.
                    Dim 入力() As String = {利用者登録.種類支給限度額1.Text, 利用者登録.種類支給限度額2.Text, 利用者登録.種類支給限度額3.Text, 利用者登録.種類支給限度額4.Text, 利用者登録.種類支給限度額5.Text, 利用者登録.種類支給限度額6.Text, 利用者登録.種類支給限度額7.Text, 利用者登録.種類支給限度額8.Text, 利用者登録.種類支給限度額9.Text, 利用者登録.種類支給限度額10.Text, 利用者登録.種類支給限度額11.Text, 利用者登録.種類支給限度額12.Text}
                    ' The index runs from 0 to 11, one step per service type. Example: i = 8 pairs
                    ' box 9's text with 短期入所療養介護(老健).
                    For i As Integer = 0 To 種類名.Length - 1
                        ' AndAlso skips the lookup for an empty box. The filter runs against dt in
                        ' memory, not against the database. The check ignores the combo text, so a
                        ' filled box gets a row even when no level matches. Example: box 2 holding
                        ' "100", the combo blank, and no 訪問入浴介護 row yet gives an inserted row
                        ' holding only the name, and no UPDATE follows.
                        If 入力(i) <> "" AndAlso dt.Select("[サービス種類] = '" & 種類名(i) & "'").Length = 0 Then
                            ' Clearing before each insert leaves exactly one parameter in the
                            ' list, so the single ? of the INSERT takes this service type's name.
                            com.Parameters.Clear()
                            ' As with the UPDATEs, the parameter name plays no part in binding.
                            ' The value 種類名(i) is what fills the placeholder.
                            com.Parameters.AddWithValue("@サービス種類", 種類名(i))
                            ' Only the サービス種類 column is given, so every level column of the new
                            ' row starts with whatever the table defines for it. The UPDATE for
                            ' the selected level then fills one of them.
                            com.CommandText = "INSERT INTO 種類支給限度基準額 (サービス種類) VALUES (?)"
                            ' The insert is written at once on the open connection, before any
                            ' UPDATE, so the matching UPDATE later in this call finds the row. If
                            ' an insert fails, control goes to the Catch and no UPDATE runs.
                            com.ExecuteNonQuery()
                        End If
                    Next
                    ' OleDb binds parameters by position, not by name, so the "@限度額" name is never
                    ' matched to the ? placeholder. Each UPDATE below has exactly one ?, and it
                    ' takes the first parameter in the list. Clearing first is what makes this
                    ' box's value the one that gets bound. Without the Clear, the previous box's
                    ' value would stay first and be written to this service type.
                    com.Parameters.Clear()
                    ' The value is added before the level checks, and it is added even when the
                    ' box is empty. In that case no If in the group matches, and the next group
                    ' clears it again. It is sent as the raw text box string, not passed through
                    ' CInt as the insert branch does.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額1.Text)
                    ' This uses the same box-to-service mapping and exact level matching as the
                    ' insert branch. An empty box sends nothing for its service type. The And here
                    ' evaluates both sides, and both are plain property reads, so the result
                    ' matches AndAlso.
                    If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                        ' The WHERE matches the service type name character for character. It must
                        ' stay identical to the name the insert branch writes, including the ASCII
                        ' parentheses in the two short-stay names. A filled type with no row was
                        ' given one above, so the WHERE finds it. Setting
                        ' サービス種類 to the value it is matched on leaves that column as it was, so
                        ' only the care-level column takes the new amount. Example: with 要支援1
                        ' selected and box 1 holding "5003", the 要支援1 column of the 訪問介護 row
                        ' becomes 5003.
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 = '訪問介護', 要支援1 = ? WHERE サービス種類='訪問介護'"
                        ' The count of affected rows returned by ExecuteNonQuery is not checked.
                        ' If the table holds two 訪問介護 rows, both are changed, because the WHERE
                        ' matches every row with that name.
                        com.ExecuteNonQuery()
                    End If
                    ' At most one of the eight Ifs in a group can be true, so each box sends at
                    ' most one UPDATE. With all twelve boxes filled and a valid level selected,
                    ' twelve UPDATEs run, plus any inserts made above.
                    If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 = '訪問介護', 要支援2 = ? WHERE サービス種類='訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    ' A combo holding any text outside the eight level names runs no UPDATE for
                    ' any box. Rows for missing filled types were still inserted above, since that
                    ' loop does not look at the combo.
                    If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                        ' From here on, most statements have no space between = and the quote.
                        ' Spacing does not change how the statement is parsed, so they behave like
                        ' the first one.
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 経過的要介護 = ? WHERE サービス種類='訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護1 = ? WHERE サービス種類='訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護2 = ? WHERE サービス種類='訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護3 = ? WHERE サービス種類='訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護4 = ? WHERE サービス種類='訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    ' This is the last check for box 1. The parameter added for box 1 is removed
                    ' by the Clear that follows, whether or not an UPDATE ran for it.
                    If 利用者登録.種類支給限度額1.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護5 = ? WHERE サービス種類='訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    ' Every group repeats this Clear and Add before its checks, so its ? receives
                    ' its own box's value and never a value left over from the previous group.
                    com.Parameters.Clear()
                    ' Example: box 2 holding "3000" with 要介護3 selected binds "3000" here and runs
                    ' only the 要介護3 statement for 訪問入浴介護.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額2.Text)
                    If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要支援1 = ? WHERE サービス種類='訪問入浴介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要支援2 = ? WHERE サービス種類='訪問入浴介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 経過的要介護 = ? WHERE サービス種類='訪問入浴介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護1 = ? WHERE サービス種類='訪問入浴介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護2 = ? WHERE サービス種類='訪問入浴介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護3 = ? WHERE サービス種類='訪問入浴介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護4 = ? WHERE サービス種類='訪問入浴介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額2.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護5 = ? WHERE サービス種類='訪問入浴介護'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' When box 3 is empty, an empty-string parameter is still added here. All
                    ' eight checks then fail, and no statement reads it before the next Clear.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額3.Text)
                    If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要支援1 = ? WHERE サービス種類='訪問看護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要支援2 = ? WHERE サービス種類='訪問看護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 経過的要介護 = ? WHERE サービス種類='訪問看護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要介護1 = ? WHERE サービス種類='訪問看護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要介護2 = ? WHERE サービス種類='訪問看護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                        ' This statement has no space between the comma and 要介護3. SQL needs none
                        ' there, so it updates the same column as the other statements would.
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護',要介護3 = ? WHERE サービス種類='訪問看護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要介護4 = ? WHERE サービス種類='訪問看護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額3.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要介護5 = ? WHERE サービス種類='訪問看護'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' Example: with 要支援1 selected and boxes 1 and 4 filled, two UPDATEs run. The
                    ' 訪問介護 one gets box 1's value, and this group's 訪問リハ one gets box 4's, each
                    ' bound after its own Clear.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額4.Text)
                    If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要支援1 = ? WHERE サービス種類='訪問リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要支援2 = ? WHERE サービス種類='訪問リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 経過的要介護 = ? WHERE サービス種類='訪問リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護1 = ? WHERE サービス種類='訪問リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護2 = ? WHERE サービス種類='訪問リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護3 = ? WHERE サービス種類='訪問リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護4 = ? WHERE サービス種類='訪問リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額4.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護5 = ? WHERE サービス種類='訪問リハ'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' No CInt is applied in this branch, so the check here is only for non-empty
                    ' text. If the database rejects the text for the column, ExecuteNonQuery
                    ' raises the error and the Catch at the end handles it.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額5.Text)
                    If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要支援1 = ? WHERE サービス種類='通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要支援2 = ? WHERE サービス種類='通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 経過的要介護 = ? WHERE サービス種類='通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護1 = ? WHERE サービス種類='通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護2 = ? WHERE サービス種類='通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護3 = ? WHERE サービス種類='通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護4 = ? WHERE サービス種類='通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額5.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護5 = ? WHERE サービス種類='通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' The groups run in box order. A failure in this 通所リハ group leaves the amounts
                    ' for boxes 1 to 5 already written and boxes 7 to 12 unchanged.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額6.Text)
                    If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要支援1 = ? WHERE サービス種類='通所リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要支援2 = ? WHERE サービス種類='通所リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 経過的要介護 = ? WHERE サービス種類='通所リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護1 = ? WHERE サービス種類='通所リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護2 = ? WHERE サービス種類='通所リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護3 = ? WHERE サービス種類='通所リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護4 = ? WHERE サービス種類='通所リハ'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額6.Text <> "" And 利用者登録.ComboBox1.Text = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護5 = ? WHERE サービス種類='通所リハ'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' In box 7's group, the two 要支援 checks just below still compare the combo text
                    ' directly. From the 経過的要介護 check onward, the comparisons append "" to it.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額7.Text)
                    If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要支援1 = ? WHERE サービス種類='福祉用具貸与'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要支援2 = ? WHERE サービス種類='福祉用具貸与'"
                        com.ExecuteNonQuery()
                    End If
                    ' Appending "" turns a Nothing Text into an empty string. For any other text,
                    ' the comparison gives the same result as in the groups above that do not
                    ' append it.
                    If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text & "" = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 経過的要介護 = ? WHERE サービス種類='福祉用具貸与'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護1 = ? WHERE サービス種類='福祉用具貸与'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護2 = ? WHERE サービス種類='福祉用具貸与'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護3 = ? WHERE サービス種類='福祉用具貸与'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護4 = ? WHERE サービス種類='福祉用具貸与'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額7.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護5 = ? WHERE サービス種類='福祉用具貸与'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' Box 8 is bound for 短期入所生活介護. Example: box 8 holding "12000" with 要介護5
                    ' selected runs only the last statement of this group.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額8.Text)
                    If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要支援1 = ? WHERE サービス種類='短期入所生活介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要支援2 = ? WHERE サービス種類='短期入所生活介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text & "" = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 経過的要介護 = ? WHERE サービス種類='短期入所生活介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護1 = ? WHERE サービス種類='短期入所生活介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護2 = ? WHERE サービス種類='短期入所生活介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護3 = ? WHERE サービス種類='短期入所生活介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護4 = ? WHERE サービス種類='短期入所生活介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額8.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護5 = ? WHERE サービス種類='短期入所生活介護'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' Box 9 is bound for 短期入所療養介護(老健). The parenthesized name sits inside single
                    ' quotes in each WHERE, so the parentheses are matched as ordinary characters
                    ' of the name.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額9.Text)
                    If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要支援1 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要支援2 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text & "" = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 経過的要介護 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護1 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護2 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護3 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護4 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額9.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護5 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' Box 10 is bound for 短期入所療養介護(療養). Its WHERE differs from box 9's only inside
                    ' the parentheses, so each box updates only its own row.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額10.Text)
                    If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要支援1 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要支援2 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text & "" = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 経過的要介護 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護1 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護2 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護3 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護4 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額10.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護5 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' Box 11 is bound for 夜間対応型訪問介護. Its WHERE compares the whole name with =, so
                    ' the 訪問介護 row from box 1 is never touched by these statements.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額11.Text)
                    If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要支援1 = ? WHERE サービス種類='夜間対応型訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要支援2 = ? WHERE サービス種類='夜間対応型訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text & "" = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 経過的要介護 = ? WHERE サービス種類='夜間対応型訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護1 = ? WHERE サービス種類='夜間対応型訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護2 = ? WHERE サービス種類='夜間対応型訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護3 = ? WHERE サービス種類='夜間対応型訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護4 = ? WHERE サービス種類='夜間対応型訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額11.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護5 = ? WHERE サービス種類='夜間対応型訪問介護'"
                        com.ExecuteNonQuery()
                    End If
                    com.Parameters.Clear()
                    ' Box 12 is bound for 認知症対応型通所介護, the last group. After it no Clear follows,
                    ' and the parameter simply goes away with the command.
                    com.Parameters.AddWithValue("@限度額", 利用者登録.種類支給限度額12.Text)
                    If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要支援1 = ? WHERE サービス種類='認知症対応型通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要支援2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要支援2 = ? WHERE サービス種類='認知症対応型通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text & "" = "経過的要介護" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 経過的要介護 = ? WHERE サービス種類='認知症対応型通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護1" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護1 = ? WHERE サービス種類='認知症対応型通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護2" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護2 = ? WHERE サービス種類='認知症対応型通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護3" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護3 = ? WHERE サービス種類='認知症対応型通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護4" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護4 = ? WHERE サービス種類='認知症対応型通所介護'"
                        com.ExecuteNonQuery()
                    End If
                    If 利用者登録.種類支給限度額12.Text <> "" And 利用者登録.ComboBox1.Text & "" = "要介護5" Then
                        com.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護5 = ? WHERE サービス種類='認知症対応型通所介護'"
                        ' This is the final statement. When it or the group's other checks finish
                        ' without error, the Try ends with no confirmation message, and Using then
                        ' closes the connection.
                        com.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' There is no transaction around the updates. Statements that ran before the
                    ' failing one stay written, and the remaining groups are skipped. This message
                    ' box is the only report of the failure, because the exception is not rethrown
                    ' to the caller.
                    MsgBox("更新が失敗しました" & vbNewLine & vbNewLine & ex.Message)
                End Try
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Queues a row that received a service type and starts a fresh row for the next group.
    ''' </summary>
    Private Sub 行を確定(ByRef 行 As 介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額Row, 追加行 As System.Collections.Generic.List(Of 介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額Row))
        ' A row whose name was never set is left in place for the next group to reuse, so empty or
        ' unmatched boxes create no extra rows. The parameter is ByRef so that the caller's
        ' variable receives the fresh row. Without that, the caller would keep writing into the
        ' row already queued, and the next group would overwrite its name and level column.
        If Not 行.IsNull("サービス種類") Then
            追加行.Add(行)
            行 = 利用者登録.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row()
        End If
    End Sub
End Module
