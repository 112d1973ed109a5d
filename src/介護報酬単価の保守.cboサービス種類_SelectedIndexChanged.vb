' Loads one care-fee code table from a fixed Jet database into the form's grid whenever the chosen
' service type changes, then copies the grid's first row into five text boxes. The handler builds
' a single OleDbConnection and one Select Case on the combo text. Each matching branch gives that
' connection to its own OleDbDataAdapter, fills a fresh DataTable and makes it the grid's
' DataSource. Period-based branches show Label9 and cbo適用時期 and use the period text to choose a
' "(1)" or "(2)" table; the other branches hide both controls. The reads after the Select take row
' 0 of whatever table the grid holds at that point, so they depend on this call or an earlier one
' having bound a table with data.
Imports System.Data.OleDb
Partial Public Class 介護報酬単価の保守
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the service type changes. The exact combo text picks one table of the Jet
    ''' database, which is then bound to the grid. The first grid row's five columns are then copied
    ''' into the text boxes.
    ''' </summary>
    Private Sub cboサービス種類_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboサービス種類.SelectedIndexChanged

        ' The Jet 4.0 OLE DB provider exists only as a 32-bit component, so this form must run in
        ' a 32-bit process. The database path is fixed, so the .mdb must sit at exactly that
        ' location. Fill opens and closes this connection itself, which is why there is no
        ' explicit Open or Close.
        Dim con_db As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")

        ' Matching is on the exact displayed text, including full-width parentheses and slashes. A
        ' renamed combo item silently stops matching. When no Case matches, the grid keeps its
        ' previous DataSource, and the text boxes below are refilled from that earlier table.
        Select Case cboサービス種類.Text

            ' Each single-table branch follows the same three steps: hide the period controls,
            ' fill a new DataTable from one fixed table, and bind it. Variables declared inside a
            ' Case are scoped to that Case, so the numbered names such as dad15 and dt15 do not
            ' need to differ across branches to compile.
            Case ("訪問介護")
                ' Types with a single table have no validity period, so the period selector and
                ' its label are hidden.
                Label9.Visible = False
                ' Hiding the period combo does not clear its Text. The last chosen period stays in
                ' place and is used again as soon as a period-based type is selected.
                cbo適用時期.Visible = False
                ' SELECT * returns columns in table order. The fixed Cells(0) to Cells(4) reads at
                ' the end depend on that order.
                Dim dad15 As New OleDbDataAdapter("SELECT * FROM 訪問介護 ", con_db)
                ' A new DataTable is built on every selection and nothing is cached between calls.
                ' Choosing the same type twice queries the .mdb twice, so changes written to the
                ' database appear on the next selection.
                Dim dt15 As New DataTable

                ' A missing table or database file raises an OleDbException here. Nothing in this
                ' method catches it.
                dad15.Fill(dt15)
                ' SELECT * has no ORDER BY, so the record that becomes grid row 0, and therefore
                ' fills the text boxes, is the first one in the order Jet returns.
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt15

            Case ("訪問入浴介護")
                Label9.Visible = False
                cbo適用時期.Visible = False

                Dim dad16 As New OleDbDataAdapter("SELECT * FROM 訪問入浴介護", con_db)
                Dim dt16 As New DataTable

                ' Fill adds the query's columns to the empty DataTable before loading rows, so the
                ' table's layout always comes straight from the database table.
                dad16.Fill(dt16)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt16
            Case ("訪問看護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad17 As New OleDbDataAdapter("SELECT * FROM 訪問看護", con_db)
                Dim dt17 As New DataTable

                dad17.Fill(dt17)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt17

            Case ("訪問リハビリテーション")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad18 As New OleDbDataAdapter("SELECT * FROM 訪問リハビリテーション", con_db)
                Dim dt18 As New DataTable

                dad18.Fill(dt18)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt18

            Case ("居宅療養管理指導")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad19 As New OleDbDataAdapter("SELECT * FROM 居宅療養管理指導", con_db)
                Dim dt19 As New DataTable

                dad19.Fill(dt19)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt19

            ' This branch folds both period literals into one If and uses IIf to pick the table
            ' suffix. The other period-based branches use two separate Ifs instead.
            Case ("通所介護")
                ' One table per validity period, as 更新／追加 writes them.
                Label9.Visible = True
                cbo適用時期.Visible = True
                ' Or evaluates both comparisons, which does no harm because each one only reads
                ' Text. Any text other than these two literals skips the whole block.
                If cbo適用時期.Text = "H27.04 ～ H27.07" Or cbo適用時期.Text = "H27.08 ～" Then
                    ' IIf returns the number 2 for "H27.08 ～" and 1 otherwise, and & turns it into
                    ' text. Because the enclosing If already limits the text to the two literals,
                    ' "otherwise" can only mean "H27.04 ～ H27.07". For example, "H27.08 ～"
                    ' produces SELECT * FROM 通所介護(2).
                    Dim dad20 As New OleDbDataAdapter("SELECT * FROM 通所介護(" & IIf(cbo適用時期.Text = "H27.08 ～", 2, 1) & ")", con_db)
                    Dim dt20 As New DataTable

                    dad20.Fill(dt20)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt20
                End If

            Case ("通所リハビリテーション")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad21 As New OleDbDataAdapter("SELECT * FROM 通所リハビリテーション", con_db)
                Dim dt21 As New DataTable

                dad21.Fill(dt21)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt21

            Case ("短期入所生活介護")
                ' These types have one table per validity period, so the period selector is shown
                ' and its text chooses the table.
                Label9.Visible = True
                cbo適用時期.Visible = True
                ' The period text must equal one of the two literals exactly, including spaces and
                ' the full-width tilde. If it matches neither, for example while the combo is
                ' still empty, the grid is not rebound. The text boxes then show the first row of
                ' whatever table was bound before. The period is read only at the moment the
                ' service type changes.
                If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                    ' The "(1)" suffix pairs with the first period literal and "(2)" with the
                    ' second. Every period-based branch in this handler follows this numbering.
                    Dim dad221 As New OleDbDataAdapter("SELECT * FROM 短期入所生活介護(1)", con_db)
                    Dim dt221 As New DataTable

                    dad221.Fill(dt221)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt221
                End If
                ' The two period checks are separate Ifs, not ElseIf. They cannot both be true,
                ' because the text equals at most one literal.
                If cbo適用時期.Text = "H27.08 ～" Then
                    ' The "(2)" table is chosen only when the period text equals "H27.08 ～"
                    ' exactly, with the half-width space and the full-width tilde as written.
                    Dim dad222 As New OleDbDataAdapter("SELECT * FROM 短期入所生活介護(2)", con_db)
                    Dim dt222 As New DataTable

                    dad222.Fill(dt222)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt222
                End If
            ' The combo text spells out 介護老人保健施設, while the table name uses the shorter 老健. The
            ' label and the table name are therefore kept separately, and each must match its own
            ' source exactly.
            Case ("短期入所療養介護(介護老人保健施設)")

                Label9.Visible = False
                cbo適用時期.Visible = False
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad23 As New OleDbDataAdapter("SELECT * FROM 短期入所療養介護(老健)", con_db)
                Dim dt23 As New DataTable

                dad23.Fill(dt23)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt23

            Case ("短期入所療養介護(医療施設等)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad24 As New OleDbDataAdapter("SELECT * FROM 短期入所療養介護(医療施設等)", con_db)
                Dim dt24 As New DataTable

                dad24.Fill(dt24)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt24


            ' This is a period-based type, so the "(1)" or "(2)" period suffix is appended after
            ' the "(短期利用以外)" that already ends the table name.
            Case ("特定施設入居者生活介護(短期利用以外)")
                Label9.Visible = True
                cbo適用時期.Visible = True

                ' The trailing space inside the SQL string is harmless to Jet. The table name
                ' itself, with its nested parentheses, must match the database exactly.
                If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                    Dim dad251 As New OleDbDataAdapter("SELECT * FROM 特定施設入居者生活介護(短期利用以外)(1) ", con_db)
                    Dim dt251 As New DataTable

                    dad251.Fill(dt251)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt251
                End If

                If cbo適用時期.Text = "H27.08 ～" Then
                    Dim dad252 As New OleDbDataAdapter("SELECT * FROM 特定施設入居者生活介護(短期利用以外)(2) ", con_db)
                    Dim dt252 As New DataTable

                    dad252.Fill(dt252)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt252
                End If

            ' The short-term variant has a single table, so unlike its sibling above it hides the
            ' period controls and ignores the period text.
            Case ("特定施設入居者生活介護(短期利用)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad27 As New OleDbDataAdapter("SELECT * FROM 特定施設入居者生活介護(短期利用)", con_db)
                Dim dt27 As New DataTable

                dad27.Fill(dt27)

                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt27
            Case ("福祉用具貸与")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad28 As New OleDbDataAdapter("SELECT * FROM 福祉用具貸与", con_db)
                Dim dt28 As New DataTable

                dad28.Fill(dt28)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt28

            Case ("居宅介護支援")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad29 As New OleDbDataAdapter("SELECT * FROM 居宅介護支援", con_db)
                Dim dt29 As New DataTable

                dad29.Fill(dt29)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt29

            ' This facility type has two period tables. dad30 and dad31 follow the same
            ' "(1)"/"(2)" rule as the other period-based branches.
            Case ("介護老人福祉施設")
                Label9.Visible = True
                cbo適用時期.Visible = True
                If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                    Dim dad30 As New OleDbDataAdapter("SELECT * FROM 介護老人福祉施設(1)", con_db)
                    Dim dt30 As New DataTable

                    dad30.Fill(dt30)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt30
                End If
                If cbo適用時期.Text = "H27.08 ～" Then
                    Dim dad31 As New OleDbDataAdapter("SELECT * FROM 介護老人福祉施設(2)", con_db)
                    Dim dt31 As New DataTable

                    dad31.Fill(dt31)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt31
                End If

            Case ("介護老人保健施設")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad32 As New OleDbDataAdapter("SELECT * FROM 介護老人保健施設", con_db)
                Dim dt32 As New DataTable

                dad32.Fill(dt32)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt32

            Case ("介護老人療養施設")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad33 As New OleDbDataAdapter("SELECT * FROM 介護老人療養施設", con_db)
                Dim dt33 As New DataTable

                dad33.Fill(dt33)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt33

            ' The combo text omits the サービス word that the table name carries. Renaming either side
            ' means keeping this pairing by hand.
            Case ("特定入所者介護")
                Label9.Visible = False
                cbo適用時期.Visible = False

                Dim dad34 As New OleDbDataAdapter("SELECT * FROM 特定入所者介護サービス", con_db)
                Dim dt34 As New DataTable

                dad34.Fill(dt34)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt34


            ' Every branch from here down to 介護予防支援 queries a table whose name begins with 介護予防.
            Case ("介護予防訪問介護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad35 As New OleDbDataAdapter("SELECT * FROM 介護予防訪問介護", con_db)
                Dim dt35 As New DataTable

                dad35.Fill(dt35)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt35
            Case ("介護予防訪問入浴介護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad36 As New OleDbDataAdapter("SELECT * FROM 介護予防訪問入浴介護", con_db)
                Dim dt36 As New DataTable

                dad36.Fill(dt36)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt36

            Case ("介護予防訪問看護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad37 As New OleDbDataAdapter("SELECT * FROM 介護予防訪問看護", con_db)
                Dim dt37 As New DataTable

                dad37.Fill(dt37)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt37

            Case ("介護予防訪問リハビリテーション")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad38 As New OleDbDataAdapter("SELECT * FROM 介護予防訪問リハビリテーション", con_db)
                Dim dt38 As New DataTable

                dad38.Fill(dt38)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt38

            Case ("介護予防居宅療養管理指導")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad39 As New OleDbDataAdapter("SELECT * FROM 介護予防居宅療養管理指導", con_db)
                Dim dt39 As New DataTable

                dad39.Fill(dt39)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt39


            Case ("介護予防通所介護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad40 As New OleDbDataAdapter("SELECT * FROM 介護予防通所介護", con_db)
                Dim dt40 As New DataTable

                dad40.Fill(dt40)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt40

            Case ("介護予防通所リハビリテーション")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad41 As New OleDbDataAdapter("SELECT * FROM 介護予防通所リハビリテーション", con_db)
                Dim dt41 As New DataTable

                dad41.Fill(dt41)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt41

            ' Among all branches whose label starts with 介護予防, this is the only one that shows and
            ' reads the period combo.
            Case ("介護予防短期入所生活介護")
                Label9.Visible = True
                cbo適用時期.Visible = True
                If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                    Dim dad421 As New OleDbDataAdapter("SELECT * FROM 介護予防短期入所生活介護(1)", con_db)
                    Dim dt421 As New DataTable

                    dad421.Fill(dt421)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt421

                End If

                If cbo適用時期.Text = "H27.08 ～" Then
                    Dim dad422 As New OleDbDataAdapter("SELECT * FROM 介護予防短期入所生活介護(2)", con_db)
                    Dim dt422 As New DataTable

                    dad422.Fill(dt422)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt422

                End If

            ' As in the non-preventive branch, the table name uses 老健 where the label says
            ' 介護老人保健施設.
            Case ("介護予防短期入所療養介護(介護老人保健施設)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad43 As New OleDbDataAdapter("SELECT * FROM 介護予防短期入所療養介護(老健)", con_db)
                Dim dt43 As New DataTable

                dad43.Fill(dt43)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt43

            Case ("介護予防短期入所療養介護(医療施設等)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad44 As New OleDbDataAdapter("SELECT * FROM 介護予防短期入所療養介護(医療施設等)", con_db)
                Dim dt44 As New DataTable

                dad44.Fill(dt44)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt44

            Case ("介護予防特定施設入居者生活介護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad45 As New OleDbDataAdapter("SELECT * FROM 介護予防特定施設入居者生活介護", con_db)
                Dim dt45 As New DataTable

                dad45.Fill(dt45)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt45

            Case ("介護予防福祉用具貸与")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad46 As New OleDbDataAdapter("SELECT * FROM 介護予防福祉用具貸与", con_db)
                Dim dt46 As New DataTable

                dad46.Fill(dt46)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt46


            Case ("介護予防支援")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad47 As New OleDbDataAdapter("SELECT * FROM 介護予防支援", con_db)
                Dim dt47 As New DataTable

                dad47.Fill(dt47)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt47

            ' The label has no サービス word, but both period tables are named 特定入所者介護予防サービス followed
            ' by "(1)" or "(2)".
            Case ("特定入所者介護予防")
                Label9.Visible = True
                cbo適用時期.Visible = True
                If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                    Dim dad481 As New OleDbDataAdapter("SELECT * FROM 特定入所者介護予防サービス(1)", con_db)
                    Dim dt481 As New DataTable

                    dad481.Fill(dt481)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt481

                End If

                If cbo適用時期.Text = "H27.08 ～" Then
                    Dim dad482 As New OleDbDataAdapter("SELECT * FROM 特定入所者介護予防サービス(2)", con_db)
                    Dim dt482 As New DataTable

                    dad482.Fill(dt482)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt482

                End If

            ' The combo text contains a space and the extra phrase 訪問看護, while the queried table
            ' is named only 定期巡回・随時対応型訪問介護. Select Case compares the whole text, so the space must
            ' be the same character as in the combo item.
            Case ("定期巡回・随時対応型訪問介護 訪問看護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad49 As New OleDbDataAdapter("SELECT * FROM 定期巡回・随時対応型訪問介護", con_db)
                Dim dt49 As New DataTable

                dad49.Fill(dt49)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt49

            Case ("夜間対応型訪問介護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad50 As New OleDbDataAdapter("SELECT * FROM 夜間対応型訪問介護", con_db)
                Dim dt50 As New DataTable

                dad50.Fill(dt50)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt50
            Case ("認知症対応型通所介護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad51 As New OleDbDataAdapter("SELECT * FROM 認知症対応型通所介護", con_db)
                Dim dt51 As New DataTable

                dad51.Fill(dt51)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt51
            ' From here through 地域密着型特定施設入居者生活介護(短期利用), each short-term or non-short-term variant
            ' has its own table named exactly like its label, and none of them uses the period
            ' combo.
            Case ("小規模多機能型居宅介護(短期利用以外)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad52 As New OleDbDataAdapter("SELECT * FROM 小規模多機能型居宅介護(短期利用以外)", con_db)
                Dim dt52 As New DataTable

                dad52.Fill(dt52)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt52

            Case ("小規模多機能型居宅介護(短期利用)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad53 As New OleDbDataAdapter("SELECT * FROM 小規模多機能型居宅介護(短期利用)", con_db)
                Dim dt53 As New DataTable

                dad53.Fill(dt53)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt53

            Case ("認知症対応型共同生活介護(短期利用以外)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad54 As New OleDbDataAdapter("SELECT * FROM 認知症対応型共同生活介護(短期利用以外)", con_db)
                Dim dt54 As New DataTable

                dad54.Fill(dt54)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt54

            Case ("認知症対応型共同生活介護(短期利用)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad55 As New OleDbDataAdapter("SELECT * FROM 認知症対応型共同生活介護(短期利用)", con_db)
                Dim dt55 As New DataTable

                dad55.Fill(dt55)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt55


            Case ("地域密着型特定施設入居者生活介護(短期利用以外)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad56 As New OleDbDataAdapter("SELECT * FROM 地域密着型特定施設入居者生活介護(短期利用以外)", con_db)
                Dim dt56 As New DataTable

                dad56.Fill(dt56)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt56

            Case ("地域密着型特定施設入居者生活介護(短期利用)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad57 As New OleDbDataAdapter("SELECT * FROM 地域密着型特定施設入居者生活介護(短期利用)", con_db)
                Dim dt57 As New DataTable

                dad57.Fill(dt57)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt57

            ' The label ends in 入所者生活介護, but the two period tables it reads are named
            ' 地域密着型介護老人福祉施設(1) and 地域密着型介護老人福祉施設(2).
            Case ("地域密着型介護老人福祉施設入所者生活介護")
                Label9.Visible = True
                cbo適用時期.Visible = True
                ' The Me. qualifier makes no difference here; it reads the same combo as the
                ' unqualified references in the other branches.
                If Me.cbo適用時期.Text = "H27.04 ～ H27.07" Then


                    Dim dad58 As New OleDbDataAdapter("SELECT * FROM 地域密着型介護老人福祉施設(1)", con_db)
                    Dim dt58 As New DataTable

                    dad58.Fill(dt58)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt58
                End If
                If Me.cbo適用時期.Text = "H27.08 ～" Then


                    Dim dad59 As New OleDbDataAdapter("SELECT * FROM 地域密着型介護老人福祉施設(2)", con_db)
                    Dim dt59 As New DataTable

                    dad59.Fill(dt59)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt59
                End If
            ' Both 複合型サービス branches query names that contain "(短期利用以外)" followed by a second
            ' parenthesized suffix. The SQL text must match those names exactly as they exist in
            ' the database.
            Case ("複合型サービス(短期利用以外)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad60 As New OleDbDataAdapter("SELECT * FROM 複合型サービス(短期利用以外)(短期利用以外)", con_db)
                Dim dt60 As New DataTable

                dad60.Fill(dt60)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt60

            Case ("複合型サービス(短期利用)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad61 As New OleDbDataAdapter("SELECT * FROM 複合型サービス(短期利用以外)(短期利用)", con_db)
                Dim dt61 As New DataTable

                dad61.Fill(dt61)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt61

            Case ("地域密着型通所介護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad62 As New OleDbDataAdapter("SELECT * FROM 地域密着型通所介護", con_db)
                Dim dt62 As New DataTable

                dad62.Fill(dt62)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt62
            ' The 介護予防 branches from here on are single-table types, each reading a table named
            ' exactly like its label.
            Case ("介護予防認知症対応型通所介護")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad63 As New OleDbDataAdapter("SELECT * FROM 介護予防認知症対応型通所介護", con_db)
                Dim dt63 As New DataTable

                dad63.Fill(dt63)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt63

            Case ("介護予防小規模多機能型居宅介護(短期利用以外)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad64 As New OleDbDataAdapter("SELECT * FROM 介護予防小規模多機能型居宅介護(短期利用以外)", con_db)
                Dim dt64 As New DataTable

                dad64.Fill(dt64)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt64

            Case ("介護予防小規模多機能型居宅介護(短期利用)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad65 As New OleDbDataAdapter("SELECT * FROM 介護予防小規模多機能型居宅介護(短期利用)", con_db)
                Dim dt65 As New DataTable

                dad65.Fill(dt65)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt65


            Case ("介護予防認知症対応型共同生活介護(短期利用以外)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad66 As New OleDbDataAdapter("SELECT * FROM 介護予防認知症対応型共同生活介護(短期利用以外)", con_db)
                Dim dt66 As New DataTable

                dad66.Fill(dt66)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt66

            Case ("介護予防認知症対応型共同生活介護(短期利用)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad67 As New OleDbDataAdapter("SELECT * FROM 介護予防認知症対応型共同生活介護(短期利用)", con_db)
                Dim dt67 As New DataTable

                dad67.Fill(dt67)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt67

            ' Period-based like 特定入所者介護予防: "H27.04 ～ H27.07" selects the "(1)" table and "H27.08
            ' ～" selects the "(2)" table, with the "(地域密着型)" suffix kept in between.
            Case ("特定入所者介護(地域密着型)")
                Label9.Visible = True
                cbo適用時期.Visible = True
                If cbo適用時期.Text = "H27.04 ～ H27.07" Then
                    Dim dad681 As New OleDbDataAdapter("SELECT * FROM 特定入所者介護(地域密着型)(1)", con_db)
                    Dim dt681 As New DataTable

                    dad681.Fill(dt681)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt681
                End If

                If cbo適用時期.Text = "H27.08 ～" Then
                    Dim dad682 As New OleDbDataAdapter("SELECT * FROM 特定入所者介護(地域密着型)(2)", con_db)
                    Dim dt682 As New DataTable

                    dad682.Fill(dt682)
                    Me.介護給付費単位数サービスコードDataGridView.DataSource = dt682
                End If

            Case ("訪問型サービス(みなし)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                ' All of the comprehensive-support service types share one table. Rows are split
                ' by the first two characters of サービスコード. Through OLE DB, Jet treats % as the
                ' multi-character wildcard, so 'A1%' matches codes starting with A1, such as
                ' A1xxxx. Each label below owns one prefix, from A1 through A9 and then AA through
                ' AF. Adding a type means choosing a prefix not yet used.
                Dim dad69 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A1%'", con_db)
                Dim dt69 As New DataTable

                dad69.Fill(dt69)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt69

            ' Prefix A2. The Like pattern is the only link between this combo item and its rows,
            ' so a code whose first two characters differ never appears under this label.
            Case ("訪問型サービス(独自)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad70 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A2%'", con_db)
                Dim dt70 As New DataTable

                dad70.Fill(dt70)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt70
            Case ("訪問型サービス(独自／定率)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad71 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A3%'", con_db)
                Dim dt71 As New DataTable

                dad71.Fill(dt71)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt71

            ' The label text here must match the combo item character for character, or this
            ' branch never runs.
            Case ("訪問型サービス(独自／定額)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad72 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A4%'", con_db)
                Dim dt72 As New DataTable

                dad72.Fill(dt72)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt72
            ' The 通所型 labels take A5 through A8 in the same order, みなし, 独自, 定率 and 定額, that the
            ' 訪問型 labels use for A1 through A4.
            Case ("通所型サービス(みなし)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad73 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A5%'", con_db)
                Dim dt73 As New DataTable

                dad73.Fill(dt73)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt73
            Case ("通所型サービス(独自)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad74 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A6%'", con_db)
                Dim dt74 As New DataTable

                dad74.Fill(dt74)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt74
            Case ("通所型サービス(独自／定率)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad75 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A7%'", con_db)
                Dim dt75 As New DataTable

                dad75.Fill(dt75)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt75
            Case ("通所型サービス(独自／定額)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad76 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A8%'", con_db)
                Dim dt76 As New DataTable

                dad76.Fill(dt76)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt76
            ' The その他 labels take prefixes in 定率/定額 pairs for each kind: 配食 takes A9 and AA, 見守り
            ' takes AB and AC, and その他 takes AD and AE.
            Case ("その他の生活支援サービス(配食／定率)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad77 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A9%'", con_db)
                Dim dt77 As New DataTable

                dad77.Fill(dt77)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt77
            Case ("その他の生活支援サービス(配食／定額)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                ' After A9 the prefixes continue with letters (AA, AB, and so on), not A10. The
                ' Like pattern always compares exactly two leading characters.
                Dim dad78 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AA%'", con_db)
                Dim dt78 As New DataTable

                dad78.Fill(dt78)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt78


            Case ("その他の生活支援サービス(見守り／定率)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad79 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AB%'", con_db)
                Dim dt79 As New DataTable

                dad79.Fill(dt79)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt79
            Case ("その他の生活支援サービス(見守り／定額)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad80 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AC%'", con_db)
                Dim dt80 As New DataTable

                dad80.Fill(dt80)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt80


            Case ("その他の生活支援サービス(その他／定率)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad81 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AD%'", con_db)
                Dim dt81 As New DataTable

                dad81.Fill(dt81)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt81
            Case ("その他の生活支援サービス(その他／定額)")
                Label9.Visible = False
                cbo適用時期.Visible = False
                Dim dad82 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AE%'", con_db)
                Dim dt82 As New DataTable

                dad82.Fill(dt82)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt82


            ' 介護予防ケアマネージメント takes the last prefix used here, AF, and like the other prefix
            ' branches it reads the shared 介護予防日常生活支援総合事業費 table.
            Case ("介護予防ケアマネージメント")
                Label9.Visible = False
                cbo適用時期.Visible = False
                ' When no code starts with the prefix, Fill returns an empty table rather than
                ' raising an error, and that empty table is still bound to the grid.
                Dim dad83 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AF%'", con_db)
                Dim dt83 As New DataTable

                dad83.Fill(dt83)
                Me.介護給付費単位数サービスコードDataGridView.DataSource = dt83



        End Select

        ' Rows(0) must exist, so the bound table needs at least one record. Columns are read by
        ' position: 0 code, 1 description, 2 item, 3 unit price, 4 unit. Reordering table columns
        ' changes what each text box shows.
        Me.TXTサービスコード.Text = Me.介護給付費単位数サービスコードDataGridView.Rows(0).Cells(0).Value
        ' This cell is assigned without a DBNull check. Converting DBNull to String fails, so this
        ' column must not be null in the first row.
        Me.txサービス内容.Text = Me.介護給付費単位数サービスコードDataGridView.Rows(0).Cells(1).Value
        ' Same rule as above: the item column of the first row must not be null.
        Me.TXT算定項目.Text = Me.介護給付費単位数サービスコードDataGridView.Rows(0).Cells(2).Value
        ' Only the unit price is null-checked, so an unpriced code shows an empty box. IIf
        ' evaluates both branches before choosing one. Any conversion added to the false branch
        ' would run even when the cell is DBNull.
        Me.TXT介護報酬単価.Text = IIf(IsDBNull(Me.介護給付費単位数サービスコードDataGridView.Rows(0).Cells(3).Value), "", Me.介護給付費単位数サービスコードDataGridView.Rows(0).Cells(3).Value)

        ' The unit column has no DBNull check, so it must hold a value in the first row.
        Me.TXT算定単位.Text = Me.介護給付費単位数サービスコードDataGridView.Rows(0).Cells(4).Value

    End Sub


End Class
