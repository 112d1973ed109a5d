' Saves the limit amounts typed into twelve text boxes into the 種類支給限度基準額 table of a Jet database
' file, under the care-level column whose name ComboBox1 shows. The click handler reads the table
' once to learn whether it has rows, then rearranges the box texts so that box N carries the
' amount for the Nth 介護給付 service, writes the data, and finally puts the original texts back. An
' empty table is filled through the form's typed dataset and table adapter, with one new row per
' filled box. A non-empty table is changed through a separate connection: 行がなければ追加 first inserts a
' bare row for each filled service that lacks one, and only after all twelve such calls do the
' UPDATE statements run, since they can change existing rows only.
Imports System.Data.OleDb

Partial Public Class 種類支給限度基準額
    Inherits System.Windows.Forms.Form

    '----------------------------------------------
    '更新ボタンを押した時の処理
    '----------------------------------------------
    '----------------------------------------------
    '更新ボタンを押した時の処理
    '----------------------------------------------
    Private Sub cmd入力更新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd入力更新.Click
        ' Runs when the update button is clicked. Only the column named by ComboBox1's text is
        ' written, and a blank box leaves its service alone. The path chooses itself by whether
        ' the table holds any row at all. An empty table gets the typed dataset row below. A
        ' non-empty one gets one UPDATE per filled box. The database path is fixed in this string,
        ' and the update branch repeats the same string for its own connection, so both must
        ' change together.
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The table is read only to count its rows; no row values are used. Because the test is on
        ' any row at all, one existing service is enough to send every click down the UPDATE
        ' branch, which first adds a row for each filled service that has none yet.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 種類支給限度基準額", cn)
        ' dt lives only for this click and is never written back; the SELECT pulls the whole table
        ' just so dt.Rows.Count can tell the empty case from the rest. After one successful save
        ' through the empty-table path, the next click finds rows and takes the UPDATE path.
        Dim dt As New DataTable
        ' Fill opens the connection itself when it starts closed and closes it again afterwards,
        ' so cn is never opened by hand here.
        da.Fill(dt)

        ' With 予防給付 the boxes show the services their captions name (種類), while the statements
        ' below write box N to the Nth 介護給付 service: for them each service's box holds the amount
        ' shown for that service (none if no box shows it), and every box gets its own back after.
        Dim 箱() As TextBox = 限度額の箱()
        ' The snapshot is taken before any box changes. The loop below rewrites boxes one at a
        ' time, so reading box texts live could feed an already rewritten box into a later one; 表示
        ' also holds the originals that the loop after both branches restores.
        Dim 表示() As String = Array.ConvertAll(箱, Function(b) b.Text)
        ' ConvertAll keeps length and order, so 示す種類(i) is 種類 applied to the i-th entry of
        ' 介護給付の種類. The loop below reads 表示 at whatever index it finds in this array, which ties
        ' position i here to box i in 箱.
        Dim 示す種類() As String = Array.ConvertAll(介護給付の種類, AddressOf 種類)
        ' The fixed bounds 0 to 11 give one pass per box, 種類支給限度額1 to 12, so 箱 and 介護給付の種類 each
        ' need at least twelve entries, and any index found in 示す種類 must be below the length of
        ' 表示.
        For n = 0 To 11
            ' IndexOf returns the first equal position in 示す種類, or -1 when none is equal. If the
            ' n-th 介護給付 entry is found at 3, box n takes 表示(3), the text 箱(3) had before the
            ' click; with -1 box n becomes empty, and its blocks below then write nothing.
            Dim k = Array.IndexOf(示す種類, 介護給付の種類(n))
            箱(n).Text = If(k < 0, "", 表示(k))
        Next
        '↓↓データベースの行の数が０の場合実行する
        If dt.Rows.Count = 0 Then
            ' The row comes from the typed dataset's table, not from dt, which served only for the
            ' count. Each box's blocks write into the current row, which is set aside when the box
            ' is done and replaced by a fresh one, so every filled box gets its own row, holding
            ' only the care-level column picked in ComboBox1.
            Dim rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
            ' 行一覧 holds finished rows until every box has been converted. They reach the dataset
            ' table only in the loop after box 12, so if CInt throws for any box, no row from this
            ' click enters the table; rows already built are dropped along with the list.
            Dim 行一覧 As New System.Collections.Generic.List(Of DataRow)
            '更新処理をする場所を作っている
            Try
                ' Box N is tied to a fixed service name, and ComboBox1's text picks the column.
                ' The blocks run in box order 1 to 12, and each filled box fills its own row. For
                ' example, under 要介護1 with box 1 = 30000 and box 3 = 40000, one row holds 訪問介護
                ' and another 訪問看護. Combo text is matched exactly against these
                ' eight literals, so any other text, blank included, sets nothing, yet the adapter
                ' update below still runs. And evaluates both sides, which does no harm here
                ' because reading Text has no side effect.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' The name is set before the amount, and the DBNull test after the eight
                    ' blocks looks at this name, not at the amount, to decide whether the row is
                    ' kept.
                    rowInput.サービス種類 = "訪問介護"
                    ' CInt rounds fractional text half to even, so "2.5" gives 2 and "3.5" gives
                    ' 4. It throws on non-numeric text or on values past the Int32 range (above
                    ' 2147483647). Either exception goes to the Catch below, so one bad entry in
                    ' any filled box for the chosen level stops the whole save before the adapter
                    ' update is reached.
                    rowInput.要支援1 = CInt(種類支給限度額1.Text)
                End If
                ' The eight conditions compare ComboBox1.Text with eight distinct literals, so for
                ' any text at most one is true and the row gets at most one amount column. Under
                ' 要支援2 with box 1 = "5000", only this block runs: the row holds 訪問介護 and 要支援2 =
                ' 5000.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要支援2" Then
                    rowInput.サービス種類 = "訪問介護"
                    rowInput.要支援2 = CInt(種類支給限度額1.Text)
                End If
                ' The combo text must equal this literal exactly. A variant with a trailing space
                ' or with characters of a different width equals none of the eight literals, so
                ' box 1 then adds no row, and no error is shown.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    rowInput.サービス種類 = "訪問介護"
                    rowInput.経過的要介護 = CInt(種類支給限度額1.Text)
                End If
                ' 要介護1 to 要介護5 each pair a literal with the typed column of the same name. Nothing
                ' checks that pairing at run time, so two literals swapped here would store an
                ' amount under the wrong level without any message.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護1" Then
                    rowInput.サービス種類 = "訪問介護"
                    rowInput.要介護1 = CInt(種類支給限度額1.Text)
                End If
                ' Each test reads 種類支給限度額1.Text as it is now, after the remapping loop, so with
                ' 予防給付 captions the amount stored for 訪問介護 may be one the user typed into a
                ' different box than the one named here.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護2" Then
                    rowInput.サービス種類 = "訪問介護"
                    rowInput.要介護2 = CInt(種類支給限度額1.Text)
                End If
                ' CInt runs only inside the block that matches, so a bad entry in box 1 raises an
                ' error only when the combo text names one of the eight levels; under any other
                ' text the box is never converted at all.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護3" Then
                    rowInput.サービス種類 = "訪問介護"
                    rowInput.要介護3 = CInt(種類支給限度額1.Text)
                End If
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護4" Then
                    rowInput.サービス種類 = "訪問介護"
                    rowInput.要介護4 = CInt(種類支給限度額1.Text)
                End If
                ' Last of box 1's checks. At this point the row holds either one name plus one
                ' amount, or still no name, when the box was blank or the combo text matched none
                ' of the eight literals.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護5" Then
                    rowInput.サービス種類 = "訪問介護"
                    rowInput.要介護5 = CInt(種類支給限度額1.Text)
                End If
                ' A row still holding DBNull in サービス種類 is left out. It was never attached to any
                ' table, so dropping it needs no cleanup.
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                ' Each box gets its own fresh row, so box 2's values cannot mix into box 1's. The
                ' row replaced here lives on only through 行一覧, if it was listed.
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 2 pairs with 訪問入浴介護, the same pairing the UPDATE branch uses. If the two
                ' pairings ever differ, a figure lands under different services depending on
                ' whether the table was empty.
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' Every matching block writes the name again, so the stored name does not
                    ' depend on which level was picked.
                    rowInput.サービス種類 = "訪問入浴介護"
                    rowInput.要支援1 = CInt(種類支給限度額2.Text)
                End If
                ' Under 要支援2 with box 2 = "12000", this is box 2's only block to run, giving a row
                ' of 訪問入浴介護 with 要支援2 = 12000 and every other level column left at its initial
                ' value.
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要支援2" Then
                    rowInput.サービス種類 = "訪問入浴介護"
                    rowInput.要支援2 = CInt(種類支給限度額2.Text)
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    rowInput.サービス種類 = "訪問入浴介護"
                    rowInput.経過的要介護 = CInt(種類支給限度額2.Text)
                End If
                ' Only the column named by the combo text is set on this row. A later click with
                ' another level goes down the UPDATE branch, where that second column is written
                ' into the same 訪問入浴介護 row.
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護1" Then
                    rowInput.サービス種類 = "訪問入浴介護"
                    rowInput.要介護1 = CInt(種類支給限度額2.Text)
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護2" Then
                    rowInput.サービス種類 = "訪問入浴介護"
                    rowInput.要介護2 = CInt(種類支給限度額2.Text)
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護3" Then
                    rowInput.サービス種類 = "訪問入浴介護"
                    rowInput.要介護3 = CInt(種類支給限度額2.Text)
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護4" Then
                    rowInput.サービス種類 = "訪問入浴介護"
                    rowInput.要介護4 = CInt(種類支給限度額2.Text)
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護5" Then
                    rowInput.サービス種類 = "訪問入浴介護"
                    rowInput.要介護5 = CInt(種類支給限度額2.Text)
                End If
                ' Same filter as for box 1: a blank box 2, or a filled one under text that matches
                ' no literal, gives no 訪問入浴介護 row.
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 3 pairs with 訪問看護.
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' This name is also the key later clicks use: once the table holds rows, box
                    ' 3's figures reach this row only through the UPDATE branch's WHERE on '訪問看護'.
                    rowInput.サービス種類 = "訪問看護"
                    rowInput.要支援1 = CInt(種類支給限度額3.Text)
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要支援2" Then
                    rowInput.サービス種類 = "訪問看護"
                    rowInput.要支援2 = CInt(種類支給限度額3.Text)
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    rowInput.サービス種類 = "訪問看護"
                    rowInput.経過的要介護 = CInt(種類支給限度額3.Text)
                End If
                ' Under 要介護1, box 3 = "40000" becomes 40000 here. Text such as "40000円" makes CInt
                ' throw, and because every conversion comes before any row is added, the save
                ' stops with the table unchanged.
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護1" Then
                    rowInput.サービス種類 = "訪問看護"
                    rowInput.要介護1 = CInt(種類支給限度額3.Text)
                End If
                ' Under 要介護2, box 3 = "" skips all eight blocks, while box 3 = "abc" fails CInt
                ' here and stops the save, even when every other box holds a valid number.
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護2" Then
                    rowInput.サービス種類 = "訪問看護"
                    rowInput.要介護2 = CInt(種類支給限度額3.Text)
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護3" Then
                    rowInput.サービス種類 = "訪問看護"
                    rowInput.要介護3 = CInt(種類支給限度額3.Text)
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護4" Then
                    rowInput.サービス種類 = "訪問看護"
                    rowInput.要介護4 = CInt(種類支給限度額3.Text)
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護5" Then
                    rowInput.サービス種類 = "訪問看護"
                    rowInput.要介護5 = CInt(種類支給限度額3.Text)
                End If
                ' After box 3, 行一覧 holds zero to three rows, one per filled box, in box order.
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 4 pairs with 訪問リハ. Its text must match the stored service name exactly,
                ' because the UPDATE branch finds rows by this same text.
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要支援1" Then
                    rowInput.サービス種類 = "訪問リハ"
                    rowInput.要支援1 = CInt(種類支給限度額4.Text)
                End If
                ' Only the empty string counts as blank: a box holding just spaces passes the test
                ' and reaches CInt, which then decides whether the text converts.
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要支援2" Then
                    rowInput.サービス種類 = "訪問リハ"
                    rowInput.要支援2 = CInt(種類支給限度額4.Text)
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    rowInput.サービス種類 = "訪問リハ"
                    rowInput.経過的要介護 = CInt(種類支給限度額4.Text)
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護1" Then
                    ' Under 要介護1 with box 4 = "20000", this pair of assignments yields the row
                    ' 訪問リハ / 要介護1 = 20000, the same row the UPDATE branch's 訪問リハ statements would
                    ' find on later clicks.
                    rowInput.サービス種類 = "訪問リハ"
                    rowInput.要介護1 = CInt(種類支給限度額4.Text)
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護2" Then
                    rowInput.サービス種類 = "訪問リハ"
                    rowInput.要介護2 = CInt(種類支給限度額4.Text)
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護3" Then
                    rowInput.サービス種類 = "訪問リハ"
                    rowInput.要介護3 = CInt(種類支給限度額4.Text)
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護4" Then
                    rowInput.サービス種類 = "訪問リハ"
                    rowInput.要介護4 = CInt(種類支給限度額4.Text)
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護5" Then
                    rowInput.サービス種類 = "訪問リハ"
                    rowInput.要介護5 = CInt(種類支給限度額4.Text)
                End If
                ' A box 4 row is listed only if one of its blocks named it. Rows from boxes 1 to 4
                ' sit side by side in 行一覧, none of them attached to the table yet.
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 5 pairs with 通所介護.
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' Box 5 writes 通所介護. With the table empty, this is the only place that figure
                    ' is stored; the UPDATE branch's 通所介護 statements run only on later clicks.
                    rowInput.サービス種類 = "通所介護"
                    rowInput.要支援1 = CInt(種類支給限度額5.Text)
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要支援2" Then
                    rowInput.サービス種類 = "通所介護"
                    rowInput.要支援2 = CInt(種類支給限度額5.Text)
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    rowInput.サービス種類 = "通所介護"
                    rowInput.経過的要介護 = CInt(種類支給限度額5.Text)
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護1" Then
                    rowInput.サービス種類 = "通所介護"
                    ' CInt accepts any text that converts to an Int32, so "0" stores 0 and "-500"
                    ' stores -500; no range other than Int32's is applied here.
                    rowInput.要介護1 = CInt(種類支給限度額5.Text)
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護2" Then
                    rowInput.サービス種類 = "通所介護"
                    rowInput.要介護2 = CInt(種類支給限度額5.Text)
                End If
                ' Under 要介護3, box 5 = "27000" gives the row 通所介護 / 要介護3 = 27000, and "27000.5"
                ' would also store 27000, since the half rounds to the even neighbour.
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護3" Then
                    rowInput.サービス種類 = "通所介護"
                    rowInput.要介護3 = CInt(種類支給限度額5.Text)
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護4" Then
                    rowInput.サービス種類 = "通所介護"
                    rowInput.要介護4 = CInt(種類支給限度額5.Text)
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護5" Then
                    rowInput.サービス種類 = "通所介護"
                    rowInput.要介護5 = CInt(種類支給限度額5.Text)
                End If
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 6 pairs with 通所リハ.
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' Under 要支援1, box 6 = "9000" gives a row 通所リハ / 要支援1 = 9000; with box 6 blank,
                    ' no 通所リハ row is created and the table gets no entry for that service in this
                    ' click.
                    rowInput.サービス種類 = "通所リハ"
                    rowInput.要支援1 = CInt(種類支給限度額6.Text)
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要支援2" Then
                    rowInput.サービス種類 = "通所リハ"
                    rowInput.要支援2 = CInt(種類支給限度額6.Text)
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    rowInput.サービス種類 = "通所リハ"
                    rowInput.経過的要介護 = CInt(種類支給限度額6.Text)
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護1" Then
                    rowInput.サービス種類 = "通所リハ"
                    rowInput.要介護1 = CInt(種類支給限度額6.Text)
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護2" Then
                    rowInput.サービス種類 = "通所リハ"
                    rowInput.要介護2 = CInt(種類支給限度額6.Text)
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護3" Then
                    rowInput.サービス種類 = "通所リハ"
                    rowInput.要介護3 = CInt(種類支給限度額6.Text)
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護4" Then
                    rowInput.サービス種類 = "通所リハ"
                    rowInput.要介護4 = CInt(種類支給限度額6.Text)
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護5" Then
                    rowInput.サービス種類 = "通所リハ"
                    rowInput.要介護5 = CInt(種類支給限度額6.Text)
                End If
                ' Each filter runs before the next fresh row is taken, so the check always sees
                ' the row belonging to the box just processed.
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 7 pairs with 福祉用具貸与.
                If 種類支給限度額7.Text <> "" And ComboBox1.Text = "要支援1" Then
                    rowInput.サービス種類 = "福祉用具貸与"
                    rowInput.要支援1 = CInt(種類支給限度額7.Text)
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text = "要支援2" Then
                    rowInput.サービス種類 = "福祉用具貸与"
                    rowInput.要支援2 = CInt(種類支給限度額7.Text)
                End If
                ' Appending "" changes nothing in the outcome. VB string comparison already treats
                ' Nothing as empty, so these conditions behave exactly like the plain ones in the
                ' blocks above.
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    ' Under 経過的要介護, box 7 = "6000" reaches this block and stores 6000 in the
                    ' 経過的要介護 column of a new 福祉用具貸与 row.
                    rowInput.サービス種類 = "福祉用具貸与"
                    rowInput.経過的要介護 = CInt(種類支給限度額7.Text)
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    rowInput.サービス種類 = "福祉用具貸与"
                    rowInput.要介護1 = CInt(種類支給限度額7.Text)
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    rowInput.サービス種類 = "福祉用具貸与"
                    rowInput.要介護2 = CInt(種類支給限度額7.Text)
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    rowInput.サービス種類 = "福祉用具貸与"
                    rowInput.要介護3 = CInt(種類支給限度額7.Text)
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    rowInput.サービス種類 = "福祉用具貸与"
                    rowInput.要介護4 = CInt(種類支給限度額7.Text)
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    rowInput.サービス種類 = "福祉用具貸与"
                    rowInput.要介護5 = CInt(種類支給限度額7.Text)
                End If
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 8 pairs with 短期入所生活介護.
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    ' Box 8's row is built exactly like box 7's; only the service name and the
                    ' source box differ, so a change to the level-to-column mapping has to be made
                    ' in all twelve groups.
                    rowInput.サービス種類 = "短期入所生活介護"
                    rowInput.要支援1 = CInt(種類支給限度額8.Text)
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    rowInput.サービス種類 = "短期入所生活介護"
                    rowInput.要支援2 = CInt(種類支給限度額8.Text)
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    rowInput.サービス種類 = "短期入所生活介護"
                    rowInput.経過的要介護 = CInt(種類支給限度額8.Text)
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    rowInput.サービス種類 = "短期入所生活介護"
                    rowInput.要介護1 = CInt(種類支給限度額8.Text)
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    ' Under 要介護2, box 8 = "25000" gives 短期入所生活介護 / 要介護2 = 25000, while
                    ' "3000000000" lies past the Int32 range and makes CInt throw, which ends the
                    ' save for every box.
                    rowInput.サービス種類 = "短期入所生活介護"
                    rowInput.要介護2 = CInt(種類支給限度額8.Text)
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    rowInput.サービス種類 = "短期入所生活介護"
                    rowInput.要介護3 = CInt(種類支給限度額8.Text)
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    rowInput.サービス種類 = "短期入所生活介護"
                    rowInput.要介護4 = CInt(種類支給限度額8.Text)
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    rowInput.サービス種類 = "短期入所生活介護"
                    rowInput.要介護5 = CInt(種類支給限度額8.Text)
                End If
                ' Rows still lacking a name are skipped, so after box 8 the list can hold up to
                ' eight rows, each for a different service.
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 9 pairs with 短期入所療養介護(老健). The parentheses are part of the stored name and
                ' must match the UPDATE branch character for character.
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    rowInput.サービス種類 = "短期入所療養介護(老健)"
                    rowInput.要支援1 = CInt(種類支給限度額9.Text)
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    rowInput.サービス種類 = "短期入所療養介護(老健)"
                    rowInput.要支援2 = CInt(種類支給限度額9.Text)
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    rowInput.サービス種類 = "短期入所療養介護(老健)"
                    rowInput.経過的要介護 = CInt(種類支給限度額9.Text)
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    rowInput.サービス種類 = "短期入所療養介護(老健)"
                    rowInput.要介護1 = CInt(種類支給限度額9.Text)
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    rowInput.サービス種類 = "短期入所療養介護(老健)"
                    rowInput.要介護2 = CInt(種類支給限度額9.Text)
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    rowInput.サービス種類 = "短期入所療養介護(老健)"
                    rowInput.要介護3 = CInt(種類支給限度額9.Text)
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    rowInput.サービス種類 = "短期入所療養介護(老健)"
                    rowInput.要介護4 = CInt(種類支給限度額9.Text)
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    rowInput.サービス種類 = "短期入所療養介護(老健)"
                    rowInput.要介護5 = CInt(種類支給限度額9.Text)
                End If
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 10 pairs with 短期入所療養介護(療養). It differs from box 9 only inside the
                ' parentheses.
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    rowInput.サービス種類 = "短期入所療養介護(療養)"
                    rowInput.要支援1 = CInt(種類支給限度額10.Text)
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    rowInput.サービス種類 = "短期入所療養介護(療養)"
                    rowInput.要支援2 = CInt(種類支給限度額10.Text)
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    rowInput.サービス種類 = "短期入所療養介護(療養)"
                    rowInput.経過的要介護 = CInt(種類支給限度額10.Text)
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    ' Under 要介護1 with box 9 = "18000" and box 10 = "19000", two separate rows
                    ' result: 短期入所療養介護(老健) with 18000 and 短期入所療養介護(療養) with 19000, both in column
                    ' 要介護1.
                    rowInput.サービス種類 = "短期入所療養介護(療養)"
                    rowInput.要介護1 = CInt(種類支給限度額10.Text)
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    rowInput.サービス種類 = "短期入所療養介護(療養)"
                    rowInput.要介護2 = CInt(種類支給限度額10.Text)
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    rowInput.サービス種類 = "短期入所療養介護(療養)"
                    rowInput.要介護3 = CInt(種類支給限度額10.Text)
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    rowInput.サービス種類 = "短期入所療養介護(療養)"
                    rowInput.要介護4 = CInt(種類支給限度額10.Text)
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    rowInput.サービス種類 = "短期入所療養介護(療養)"
                    rowInput.要介護5 = CInt(種類支給限度額10.Text)
                End If
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row

                ' Boxes 11 and 12 follow the same pattern.
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    ' Box 11 writes 夜間対応型訪問介護 into a fresh row. Like every box, it is checked even
                    ' when all earlier boxes were blank, so a lone filled box 11 still produces
                    ' one row.
                    rowInput.サービス種類 = "夜間対応型訪問介護"
                    rowInput.要支援1 = CInt(種類支給限度額11.Text)
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    rowInput.サービス種類 = "夜間対応型訪問介護"
                    rowInput.要支援2 = CInt(種類支給限度額11.Text)
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    rowInput.サービス種類 = "夜間対応型訪問介護"
                    rowInput.経過的要介護 = CInt(種類支給限度額11.Text)
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    rowInput.サービス種類 = "夜間対応型訪問介護"
                    rowInput.要介護1 = CInt(種類支給限度額11.Text)
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    rowInput.サービス種類 = "夜間対応型訪問介護"
                    rowInput.要介護2 = CInt(種類支給限度額11.Text)
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    rowInput.サービス種類 = "夜間対応型訪問介護"
                    rowInput.要介護3 = CInt(種類支給限度額11.Text)
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    rowInput.サービス種類 = "夜間対応型訪問介護"
                    rowInput.要介護4 = CInt(種類支給限度額11.Text)
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    rowInput.サービス種類 = "夜間対応型訪問介護"
                    rowInput.要介護5 = CInt(種類支給限度額11.Text)
                End If
                ' Under 経過的要介護 with boxes 2, 7 and 11 filled, 行一覧 now holds three rows, 訪問入浴介護,
                ' 福祉用具貸与 and 夜間対応型訪問介護, each with only 経過的要介護 set.
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)
                rowInput = Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.New種類支給限度基準額Row
                ' Box 12 starts from the fresh row taken just above; as the last box, no new row
                ' follows its filter.
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    rowInput.サービス種類 = "認知症対応型通所介護"
                    rowInput.要支援1 = CInt(種類支給限度額12.Text)
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    rowInput.サービス種類 = "認知症対応型通所介護"
                    rowInput.要支援2 = CInt(種類支給限度額12.Text)
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    rowInput.サービス種類 = "認知症対応型通所介護"
                    rowInput.経過的要介護 = CInt(種類支給限度額12.Text)
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    rowInput.サービス種類 = "認知症対応型通所介護"
                    rowInput.要介護1 = CInt(種類支給限度額12.Text)
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    rowInput.サービス種類 = "認知症対応型通所介護"
                    rowInput.要介護2 = CInt(種類支給限度額12.Text)
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    rowInput.サービス種類 = "認知症対応型通所介護"
                    rowInput.要介護3 = CInt(種類支給限度額12.Text)
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    rowInput.サービス種類 = "認知症対応型通所介護"
                    rowInput.要介護4 = CInt(種類支給限度額12.Text)
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    rowInput.サービス種類 = "認知症対応型通所介護"
                    rowInput.要介護5 = CInt(種類支給限度額12.Text)
                End If
                ' This is the final filter: at most twelve rows, one per filled box, each for a
                ' different service, are now waiting in 行一覧.
                If Not IsDBNull(rowInput("サービス種類")) Then 行一覧.Add(rowInput)

                ' Rows join the table only here, after all twelve conversions have worked. Each
                ' was made by this table's own New...Row, which Rows.Add needs; a row made from
                ' another table would be refused.
                For Each 行 As DataRow In 行一覧
                    ' Added rows take the Added state, which the adapter's Update below turns into
                    ' INSERTs. With 要介護1 and boxes 1 and 3 filled, two rows are added here and two
                    ' INSERTs follow. Rows the Update fails to send stay Added in the dataset
                    ' table.
                    Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額.Rows.Add(行)
                Next

                ''データベースの表に反映させる
                Me.種類支給限度基準額TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額)

            Catch x As Exception
                ' This reports both CInt conversion failures and failures from the adapter update,
                ' with the form's title as the caption.
                MsgBox(x.Message, , Me.Text)
            End Try

        Else
            '↑↑データベースの行の数が０の場合実行する
            '↓↓データベースの行の数が１以上の場合実行する
            Dim 更新処理 As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            ' One command serves every statement in this branch. Only its CommandText and the
            ' value of its single parameter change between runs.
            Dim objOleDbCommand As OleDbCommand

            ' One Try covers creating the command, opening the connection, all twelve 行がなければ追加
            ' calls and every UPDATE, so the first failure in any of them skips everything after
            ' it in this branch. All helper calls come before the first UPDATE, and rows they
            ' inserted before a failure remain in the table.
            Try
                ' CreateCommand already ties the command to this connection, so no Connection
                ' property needs setting.
                objOleDbCommand = 更新処理.CreateCommand()
                ' OLE DB binds parameters by position, not by name, so "@限度額" is only a label that
                ' fills the single "?" in each statement. A statement given a second "?" needs a
                ' second parameter added in matching order. The type is VarWChar, so the raw box
                ' text is sent. Unlike the empty-table branch, no CInt runs here, so the text is
                ' neither checked nor rounded before it goes to the database, and any conversion
                ' to the column's type happens in Jet.
                objOleDbCommand.Parameters.Add("@限度額", OleDbType.VarWChar)
                更新処理.Open()
                行がなければ追加(更新処理, 種類支給限度額1.Text, ComboBox1.Text, "訪問介護")
                行がなければ追加(更新処理, 種類支給限度額2.Text, ComboBox1.Text, "訪問入浴介護")
                行がなければ追加(更新処理, 種類支給限度額3.Text, ComboBox1.Text, "訪問看護")
                行がなければ追加(更新処理, 種類支給限度額4.Text, ComboBox1.Text, "訪問リハ")
                行がなければ追加(更新処理, 種類支給限度額5.Text, ComboBox1.Text, "通所介護")
                行がなければ追加(更新処理, 種類支給限度額6.Text, ComboBox1.Text, "通所リハ")
                行がなければ追加(更新処理, 種類支給限度額7.Text, ComboBox1.Text, "福祉用具貸与")
                行がなければ追加(更新処理, 種類支給限度額8.Text, ComboBox1.Text, "短期入所生活介護")
                行がなければ追加(更新処理, 種類支給限度額9.Text, ComboBox1.Text, "短期入所療養介護(老健)")
                行がなければ追加(更新処理, 種類支給限度額10.Text, ComboBox1.Text, "短期入所療養介護(療養)")
                行がなければ追加(更新処理, 種類支給限度額11.Text, ComboBox1.Text, "夜間対応型訪問介護")
                行がなければ追加(更新処理, 種類支給限度額12.Text, ComboBox1.Text, "認知症対応型通所介護")
                ' The connection is opened once before all the statements. No transaction is
                ' begun, so each ExecuteNonQuery stands on its own. If one throws, the statements
                ' already run stay saved and the remaining boxes are not attempted.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' Column names in the SQL come only from these fixed literals, chosen by
                    ' comparing the combo text. The typed amount travels only as the parameter.
                    ' The SET of サービス種類 writes back the same name the WHERE matched, so the name
                    ' is left as it was. The WHERE clause matches on service name, so every row
                    ' carrying that name gets the amount. A service with no row was given one just
                    ' above, so the WHERE finds it.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 = '訪問介護', 要支援1 = ? WHERE サービス種類='訪問介護'"
                    ' Each block sets Parameters(0) just before executing, so an earlier block's
                    ' value never carries over. With 要支援1 and box 1 = "8000", the statement above
                    ' runs with the parameter bound to the text 8000, and Jet converts it for the
                    ' 要支援1 column.
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額1.Text
                    ' The affected-row count returned here is not read, so a zero-row update
                    ' passes silently.
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' As in the insert path, the eight literals are distinct, so each filled box runs
                ' at most one UPDATE per click. A box whose combo text matches none runs nothing
                ' here and, since 行がなければ追加 checks the same eight names, gets no new row either.
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 = '訪問介護', 要支援2 = ? WHERE サービス種類='訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額1.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    ' From here the SQL spaces the '=' differently from the two statements above;
                    ' Jet reads both forms the same way.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 経過的要介護 = ? WHERE サービス種類='訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額1.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護1" Then
                    ' Trace: the table has one 訪問介護 row with 要介護1 = 16000. With 要介護1 selected and
                    ' box 1 = "16765", this statement sets that row's 要介護1 to 16765 and leaves its
                    ' other level columns as they were.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護1 = ? WHERE サービス種類='訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額1.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護2 = ? WHERE サービス種類='訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額1.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護3 = ? WHERE サービス種類='訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額1.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護4" Then
                    ' SET lists サービス種類 first and the level column second, and the ? belongs to the
                    ' level column; it is the only ? in the text, so Parameters(0) binds to it.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護4 = ? WHERE サービス種類='訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額1.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額1.Text <> "" And ComboBox1.Text = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問介護', 要介護5 = ? WHERE サービス種類='訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額1.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If

                ' Box 2 updates the 訪問入浴介護 row. As in the insert path, each filled box here
                ' touches its own row, so all filled boxes take effect on one click.
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' Box 2's statements run after all of box 1's and touch only 訪問入浴介護 rows, so
                    ' the two boxes never change each other's rows.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要支援1 = ? WHERE サービス種類='訪問入浴介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額2.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要支援2" Then
                    ' Under 要支援2, box 2's amount goes to 要支援2 of the 訪問入浴介護 rows; boxes left blank
                    ' run none of their eight statements, so their rows keep every stored amount.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要支援2 = ? WHERE サービス種類='訪問入浴介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額2.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 経過的要介護 = ? WHERE サービス種類='訪問入浴介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額2.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護1" Then
                    ' Trace: the table holds only a 訪問介護 row, and box 2 = "12000" under 要介護1.
                    ' 行がなければ追加 has already inserted a 訪問入浴介護 row with just its name, and this
                    ' statement then fills its 要介護1 with 12000.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護1 = ? WHERE サービス種類='訪問入浴介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額2.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護2 = ? WHERE サービス種類='訪問入浴介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額2.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護3 = ? WHERE サービス種類='訪問入浴介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額2.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護4 = ? WHERE サービス種類='訪問入浴介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額2.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額2.Text <> "" And ComboBox1.Text = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問入浴介護', 要介護5 = ? WHERE サービス種類='訪問入浴介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額2.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 3 updates the 訪問看護 row.
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要支援1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要支援1 = ? WHERE サービス種類='訪問看護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額3.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要支援2 = ? WHERE サービス種類='訪問看護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額3.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 経過的要介護 = ? WHERE サービス種類='訪問看護'"
                    ' Parameters(0) is the @限度額 parameter added before the connection was opened;
                    ' the helper calls in between build their own commands, so this command's
                    ' parameter is still in place.
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額3.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要介護1 = ? WHERE サービス種類='訪問看護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額3.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要介護2 = ? WHERE サービス種類='訪問看護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額3.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護3" Then
                    ' This statement has no space between the comma and 要介護3, which Jet parses the
                    ' same way as the others.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護',要介護3 = ? WHERE サービス種類='訪問看護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額3.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要介護4 = ? WHERE サービス種類='訪問看護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額3.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額3.Text <> "" And ComboBox1.Text = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問看護', 要介護5 = ? WHERE サービス種類='訪問看護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額3.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 4 updates the 訪問リハ row. The name in the WHERE clause must equal the name the
                ' insert path stores, or this statement finds nothing.
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要支援1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要支援1 = ? WHERE サービス種類='訪問リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額4.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要支援2 = ? WHERE サービス種類='訪問リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額4.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    ' 経過的要介護 appears here as a bare column name in the SQL, so it must match the
                    ' table's column exactly, as must every level name in these statements.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 経過的要介護 = ? WHERE サービス種類='訪問リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額4.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護1 = ? WHERE サービス種類='訪問リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額4.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護2 = ? WHERE サービス種類='訪問リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額4.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護3 = ? WHERE サービス種類='訪問リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額4.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護4 = ? WHERE サービス種類='訪問リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額4.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額4.Text <> "" And ComboBox1.Text = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='訪問リハ', 要介護5 = ? WHERE サービス種類='訪問リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額4.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 5 updates the 通所介護 row.
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' If box 5 holds text that Jet cannot convert for the chosen column,
                    ' ExecuteNonQuery throws here, the Catch reports it, and boxes 6 to 12 are not
                    ' written, while any UPDATEs for boxes 1 to 4 stay saved.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要支援1 = ? WHERE サービス種類='通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額5.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要支援2 = ? WHERE サービス種類='通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額5.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 経過的要介護 = ? WHERE サービス種類='通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額5.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護1 = ? WHERE サービス種類='通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額5.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護2 = ? WHERE サービス種類='通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額5.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護3 = ? WHERE サービス種類='通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額5.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護4 = ? WHERE サービス種類='通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額5.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額5.Text <> "" And ComboBox1.Text = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所介護', 要介護5 = ? WHERE サービス種類='通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額5.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 6 updates the 通所リハ row.
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要支援1" Then
                    ' Box 6 statements update 通所リハ rows only. The helper call for box 6 ran before
                    ' any UPDATE, so a row exists whenever box 6 is filled under one of the eight
                    ' names.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要支援1 = ? WHERE サービス種類='通所リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額6.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要支援2 = ? WHERE サービス種類='通所リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額6.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 経過的要介護 = ? WHERE サービス種類='通所リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額6.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護1 = ? WHERE サービス種類='通所リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額6.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護2 = ? WHERE サービス種類='通所リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額6.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護3 = ? WHERE サービス種類='通所リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額6.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護4 = ? WHERE サービス種類='通所リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額6.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額6.Text <> "" And ComboBox1.Text = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='通所リハ', 要介護5 = ? WHERE サービス種類='通所リハ'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額6.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 7 updates the 福祉用具貸与 row. The appended "" in these conditions has no effect
                ' on the comparison.
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    ' Trace: 要支援1 with box 7 = "6000" writes 6000 into 要支援1 of the 福祉用具貸与 row,
                    ' leaving 要支援2 and the other level columns unchanged.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要支援1 = ? WHERE サービス種類='福祉用具貸与'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額7.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要支援2 = ? WHERE サービス種類='福祉用具貸与'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額7.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 経過的要介護 = ? WHERE サービス種類='福祉用具貸与'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額7.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護1 = ? WHERE サービス種類='福祉用具貸与'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額7.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護2 = ? WHERE サービス種類='福祉用具貸与'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額7.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護3 = ? WHERE サービス種類='福祉用具貸与'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額7.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護4 = ? WHERE サービス種類='福祉用具貸与'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額7.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額7.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='福祉用具貸与', 要介護5 = ? WHERE サービス種類='福祉用具貸与'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額7.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 8 updates the 短期入所生活介護 row.
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    ' Each UPDATE names its column in the SQL text itself, so a new care level
                    ' would need a new literal both in these groups and in 行がなければ追加's list, or the
                    ' helper would skip the insert for it.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要支援1 = ? WHERE サービス種類='短期入所生活介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額8.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要支援2 = ? WHERE サービス種類='短期入所生活介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額8.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 経過的要介護 = ? WHERE サービス種類='短期入所生活介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額8.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護1 = ? WHERE サービス種類='短期入所生活介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額8.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護2 = ? WHERE サービス種類='短期入所生活介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額8.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護3 = ? WHERE サービス種類='短期入所生活介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額8.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護4 = ? WHERE サービス種類='短期入所生活介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額8.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額8.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所生活介護', 要介護5 = ? WHERE サービス種類='短期入所生活介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額8.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 9 updates the 短期入所療養介護(老健) row. The parentheses sit inside the quoted
                ' literal and must match the stored name exactly.
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要支援1 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額9.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要支援2 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額9.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 経過的要介護 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額9.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護1 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額9.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護2 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額9.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護3 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額9.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護4 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額9.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額9.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(老健)', 要介護5 = ? WHERE サービス種類='短期入所療養介護(老健)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額9.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 10 updates the 短期入所療養介護(療養) row.
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要支援1 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額10.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要支援2 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額10.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 経過的要介護 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額10.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護1 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額10.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護2 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額10.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護3 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額10.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護4 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額10.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額10.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='短期入所療養介護(療養)', 要介護5 = ? WHERE サービス種類='短期入所療養介護(療養)'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額10.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If

                ' Box 11 updates the 夜間対応型訪問介護 row.
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    ' Box 11 is handled like the rest; its update runs only after the statements
                    ' for boxes 1 to 10 have finished without error.
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要支援1 = ? WHERE サービス種類='夜間対応型訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額11.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要支援2 = ? WHERE サービス種類='夜間対応型訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額11.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 経過的要介護 = ? WHERE サービス種類='夜間対応型訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額11.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護1 = ? WHERE サービス種類='夜間対応型訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額11.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護2 = ? WHERE サービス種類='夜間対応型訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額11.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護3 = ? WHERE サービス種類='夜間対応型訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額11.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護4 = ? WHERE サービス種類='夜間対応型訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額11.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額11.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='夜間対応型訪問介護', 要介護5 = ? WHERE サービス種類='夜間対応型訪問介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額11.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Box 12 updates the 認知症対応型通所介護 row. It is the last statement, so it runs only if
                ' every earlier one for this click succeeded.
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要支援1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要支援1 = ? WHERE サービス種類='認知症対応型通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額12.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要支援2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要支援2 = ? WHERE サービス種類='認知症対応型通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額12.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "経過的要介護" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 経過的要介護 = ? WHERE サービス種類='認知症対応型通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額12.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護1" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護1 = ? WHERE サービス種類='認知症対応型通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額12.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護2" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護2 = ? WHERE サービス種類='認知症対応型通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額12.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護3" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護3 = ? WHERE サービス種類='認知症対応型通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額12.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護4" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護4 = ? WHERE サービス種類='認知症対応型通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額12.Text
                    objOleDbCommand.ExecuteNonQuery()
                End If
                ' Under 要介護5, box 12 = "21000" sets 要介護5 of the 認知症対応型通所介護 row to 21000; this is
                ' the last statement the branch can run.
                If 種類支給限度額12.Text <> "" And ComboBox1.Text & "" = "要介護5" Then
                    objOleDbCommand.CommandText = "UPDATE 種類支給限度基準額 SET サービス種類 ='認知症対応型通所介護', 要介護5 = ? WHERE サービス種類='認知症対応型通所介護'"
                    objOleDbCommand.Parameters(0).Value = 種類支給限度額12.Text
                    ' Nothing in this branch touches the typed dataset's table, so after these
                    ' direct statements that in-memory table reflects the file only if it is
                    ' refilled somewhere else.
                    objOleDbCommand.ExecuteNonQuery()
                End If

            Catch ex As Exception
                ' Failures in opening the connection or in any statement land here. The fixed text
                ' is followed by a blank line and the exception message. Execution then continues
                ' into Finally, so the connection is still released.
                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
            Finally
                ' Dispose closes the connection if it is still open, whether the statements
                ' succeeded or failed.
                If 更新処理 IsNot Nothing Then
                    ' コネクションが閉じられていない場合ここで閉じる
                    CType(更新処理, IDisposable).Dispose()
                End If
            End Try
        End If
        ' Both branches catch their own exceptions, so this restore runs after either one
        ' finishes, whether it saved or reported an error, and 表示 gives each box back its
        ' pre-click text. While an error box is open, the remapped texts are still on screen,
        ' because the restore runs only after the dialog closes.
        For n = 0 To 11
            箱(n).Text = 表示(n)
        Next
    End Sub

    '----------------------------------------------
    'サービス種類の行がなければ追加する
    '----------------------------------------------
    Private Sub 行がなければ追加(ByVal cn As OleDbConnection, ByVal 限度額 As String, ByVal 区分 As String, ByVal サービス As String)
        ' Inserts a row carrying only the service name when none exists yet, so that the UPDATEs
        ' in the click handler have a row to change. The caller must pass an open connection; 更新処理
        ' is opened before the twelve calls. The list holds the same eight level names the UPDATE
        ' blocks compare with.
        Dim 区分一覧() As String = {"要支援1", "要支援2", "経過的要介護", "要介護1", "要介護2", "要介護3", "要介護4", "要介護5"}
        ' Or evaluates both tests, which does no harm here. The helper returns without touching
        ' the table when the amount is empty or the level text is not in the list, mirroring the
        ' conditions the UPDATE blocks test, so it adds no bare row that no statement would fill.
        If 限度額 = "" Or Array.IndexOf(区分一覧, 区分) < 0 Then Exit Sub
        ' Using disposes the command when the block ends, even if a statement throws; the
        ' exception still goes back to the caller's Catch.
        Using cmd As OleDbCommand = cn.CreateCommand()
            ' COUNT(*) gives the number of rows already carrying this name, so 0 means the service
            ' is missing, while one or more means the UPDATE will find a row.
            cmd.CommandText = "SELECT COUNT(*) FROM 種類支給限度基準額 WHERE サービス種類 = ?"
            ' The single parameter fills the one ? in the SELECT and later the one ? in the
            ' INSERT, so both statements use the same service name without a second parameter.
            cmd.Parameters.Add("@サービス種類", OleDbType.VarWChar).Value = サービス
            ' CInt turns the scalar COUNT result into an Integer. For a table with a 訪問介護 row but
            ' no 訪問看護 row, the count is 1 for 訪問介護, so nothing is inserted, and 0 for 訪問看護, which
            ' inserts.
            If CInt(cmd.ExecuteScalar()) = 0 Then
                ' Only サービス種類 is listed, so every other column of the new row takes whatever the
                ' table gives to omitted columns; the UPDATE that follows in the handler then sets
                ' the selected level.
                cmd.CommandText = "INSERT INTO 種類支給限度基準額 (サービス種類) VALUES (?)"
                ' This runs on the caller's connection with no transaction, so the insert stays
                ' saved even if a later UPDATE fails.
                cmd.ExecuteNonQuery()
            End If
        End Using
    End Sub

End Class
