' Fills the service-code grid on the 提供サービス_実績フォロー form with the rows of one table from a Jet
' database. The table is picked from the care type chosen in the combo box of the 利用者登録 form. For
' each recognised care type, the matching toggle on the target form is checked, an
' OleDbDataAdapter runs a SELECT * on that type's table, the resulting DataTable becomes
' DataGridView1's DataSource, and full-row selection is switched on. For a few types the table
' also depends on the 実施年月 month text, which splits the choice between an earlier and a later
' table. Finally the first six grid columns get fixed widths, so 表示 must run only when both forms
' exist and the bound table has at least six columns.
Imports System.Data.OleDb

Module 介護の種類別DGV表示
    ''' <summary>
    ''' Takes no parameters and returns nothing. All input comes from controls on the two forms and
    ''' all output goes back onto the target form, so callers refresh the grid by calling this after
    ''' the care type, and where it matters the month, have been chosen.
    ''' </summary>
    Sub 表示()


        ' This one connection object serves every branch below and is never opened here.
        ' OleDbDataAdapter.Fill opens a closed connection for the length of the query and closes
        ' it again afterwards. Because the Jet 4.0 provider and the file path are fixed, the .mdb
        ' file must exist at that exact location. Otherwise Fill throws before any DataSource is
        ' assigned, and the column-width lines at the end are never reached.
        Dim OleDbCon2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb") '-- DB Loadチェックボックス


        ' Every member reference starting with a dot inside this block belongs to this form's
        ' default instance. The grid, the toggles, the month combo box and the radio button all
        ' live on the same form that receives the data.
        With 提供サービス_実績フォロー


            ' The branch is chosen by the exact combo box text, including the parentheses, middle
            ' dots and spaces inside some labels. A text that matches no Case runs no branch. The
            ' grid then keeps whatever DataSource it already had, and only the column widths at
            ' the end are applied again.
            Select Case My.Forms.利用者登録.cbo介護の種類.Text


                ' First of the single-table branches: one care-type label maps to one table in the
                ' same database, with no dependence on the month.
                Case "訪問介護"


                    ' The toggle is checked before the query runs, so it shows the chosen type
                    ' even if the fill that follows throws.
                    .tgl訪問介護.Checked = True
                    ' SELECT * returns every column in the table's stored order. The fixed widths
                    ' after the Select Case rely on that order for the first six columns.
                    Dim crsr3 As New OleDbDataAdapter("SELECT * FROM 訪問介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt3 As New DataTable
                    ' Fill builds the DataTable's columns from the query schema and loads all
                    ' rows. An empty table still yields columns, so the grid shows headers with no
                    ' rows.
                    crsr3.Fill(dt3)
                    ' Assigning a new DataTable replaces the previous binding. When the grid
                    ' generates its columns automatically it rebuilds them from this table, which
                    ' is why widths are set only after the Select Case and not inside each branch.
                    .DataGridView1.DataSource = dt3

                    ' Full-row selection makes a click on any cell select the whole service-code
                    ' row. It is set again in every branch, so it holds whichever type was chosen.
                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                ' Same four steps as the 訪問介護 branch, namely toggle, adapter, fill and bind, with
                ' only the toggle and table name changed. Most branches below follow this same
                ' pattern.
                Case "訪問入浴介護"


                    .tgl訪問入浴介護.Checked = True
                    Dim crsr4 As New OleDbDataAdapter("SELECT * FROM 訪問入浴介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt4 As New DataTable
                    crsr4.Fill(dt4)
                    .DataGridView1.DataSource = dt4

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                Case "訪問看護"


                    .tgl訪問看護.Checked = True
                    Dim crsr6 As New OleDbDataAdapter("SELECT * FROM 訪問看護", OleDbCon2) ' 1-1  バインド２
                    Dim dt6 As New DataTable
                    crsr6.Fill(dt6)
                    .DataGridView1.DataSource = dt6

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                Case "訪問リハビリテーション"


                    .tgl訪問リハ.Checked = True
                    Dim crsr7 As New OleDbDataAdapter("SELECT * FROM 訪問リハビリテーション", OleDbCon2) ' 1-1  バインド２
                    Dim dt7 As New DataTable
                    crsr7.Fill(dt7)
                    .DataGridView1.DataSource = dt7

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                Case "通所介護"


                    .tgl通所介護.Checked = True
                    Dim crsr8 As New OleDbDataAdapter("SELECT * FROM 通所介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt8 As New DataTable
                    crsr8.Fill(dt8)
                    .DataGridView1.DataSource = dt8

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                Case "通所リハビリテーション"


                    .tgl通所リハ.Checked = True
                    Dim crsr9 As New OleDbDataAdapter("SELECT * FROM 介通所リハビリテーション", OleDbCon2) ' 1-1  バインド２
                    Dim dt9 As New DataTable
                    crsr9.Fill(dt9)
                    .DataGridView1.DataSource = dt9

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    '-----------------------------------------
                Case "福祉用具貸与"

                    .tgl福祉用具貸与.Checked = True
                    Dim crsr10 As New OleDbDataAdapter("SELECT * FROM 介福祉用具貸与", OleDbCon2) ' 1-1  バインド２
                    Dim dt10 As New DataTable
                    crsr10.Fill(dt10)
                    .DataGridView1.DataSource = dt10
                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect



                ' One of the branches whose table depends on the month text as well as on the care
                ' type.
                Case "短期入所生活介護"


                    .tgl短期入所生活.Checked = True
                    ' The month text is compared as a string, character by character, so the
                    ' ranges work only while every entry has the same "Hnn.mm" shape. For
                    ' "H27.05", the first five characters "H27.0" equal those of both bounds, and
                    ' "5" lies between "4" and "7", so the (1) table is loaded. For "H27.09", the
                    ' "9" is above "7", so only the later condition can match.
                    If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                        ' Square brackets are needed because the table name contains parentheses,
                        ' which Jet SQL would otherwise read as syntax.
                        Dim crsr11 As New OleDbDataAdapter("SELECT * FROM [短期入所生活介護(1)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt11 As New DataTable
                        crsr11.Fill(dt11)
                        .DataGridView1.DataSource = dt11

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    End If
                    ' This is a separate If, not an ElseIf, yet both ranges can never hold at
                    ' once, since any text at or above "H27.08" is above "H27.07". "H28.01" lands
                    ' here because "8" beats "7" at the fourth character. A text below "H27.04",
                    ' including an empty combo box, matches neither test, so no table is loaded
                    ' and the grid keeps its previous rows.
                    If .cbo実施年月.Text >= "H27.08" Then

                        ' The (2) table is used for every month text at or after "H27.08".
                        Dim crsr12 As New OleDbDataAdapter("SELECT * FROM [短期入所生活介護(2)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt12 As New DataTable
                        crsr12.Fill(dt12)
                        .DataGridView1.DataSource = dt12

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    End If


                ' The label must match the combo box entry character for character, parentheses
                ' included. The table name below is bracketed for the same reason as the
                ' month-split tables.
                Case "短期入所療養介護(介護老人保健施設)"


                    '-----------------------------------------
                    .tgl介護老人保健施設.Checked = True

                    Dim crsr13 As New OleDbDataAdapter("SELECT * FROM [短期入所療養介護(老健)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt13 As New DataTable
                    crsr13.Fill(dt13)
                    .DataGridView1.DataSource = dt13

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                Case "短期入所療養介護(医療施設等)"


                    .tgl介護老人療養施設.Checked = True
                    Dim crsr14 As New OleDbDataAdapter("SELECT * FROM [短期入所療養介護(医療施設等)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt14 As New DataTable
                    crsr14.Fill(dt14)
                    .DataGridView1.DataSource = dt14

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                Case "居宅介護支援"


                    .tgl居宅介護支援.Checked = True
                    Dim crsr15 As New OleDbDataAdapter("SELECT * FROM 居宅介護支援", OleDbCon2) ' 1-1  バインド２
                    Dim dt15 As New DataTable
                    crsr15.Fill(dt15)
                    .DataGridView1.DataSource = dt15

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                Case "居宅療養管理指導"


                    .tgl居宅療養管理指導.Checked = True
                    Dim crsr16 As New OleDbDataAdapter("SELECT * FROM 居宅療養管理指導", OleDbCon2) ' 1-1  バインド２
                    Dim dt16 As New DataTable
                    crsr16.Fill(dt16)
                    .DataGridView1.DataSource = dt16

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    '' -----------------------------------------
                Case "特定施設入居者生活介護(短期利用以外)"


                    .tgl特定施設入居者生活介護短期利用以外.Checked = True
                    Dim crsr17 As New OleDbDataAdapter("SELECT * FROM [特定施設入居者生活介護(短期利用以外)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt17 As New DataTable
                    crsr17.Fill(dt17)
                    .DataGridView1.DataSource = dt17

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


                ' Same steps as the previous branch, but the query reads the short-use table.
                Case "特定施設入居者生活介護(短期利用)"


                    .tgl特定施設入居者生活介護短期利用以外.Checked = True
                    Dim crsr18 As New OleDbDataAdapter("SELECT * FROM [特定施設入居者生活介護(短期利用)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt18 As New DataTable
                    crsr18.Fill(dt18)
                    .DataGridView1.DataSource = dt18

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    '---------介護老人福祉施設------------
                Case "介護老人福祉施設"

                    .tgl介護老人福祉施設.Checked = True
                    ' Same month split as 短期入所生活介護: "H27.04" to "H27.07" loads the (1) table,
                    ' "H27.08" and later load the (2) table, and anything earlier loads nothing.
                    If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                        Dim crsr19 As New OleDbDataAdapter("SELECT * FROM [介護老人福祉施設(1)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt19 As New DataTable
                        crsr19.Fill(dt19)
                        .DataGridView1.DataSource = dt19

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    End If

                    ' Only month texts at or after "H27.08" reach the (2) table here.
                    If .cbo実施年月.Text >= "H27.08" Then

                        Dim crsr20 As New OleDbDataAdapter("SELECT * FROM [介護老人福祉施設(2)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt20 As New DataTable
                        crsr20.Fill(dt20)
                        .DataGridView1.DataSource = dt20

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    End If
                    '------介護老人保健施設---------
                Case "介護老人保健施設"


                    .tgl介護老人保健施設.Checked = True
                    Dim crsr21 As New OleDbDataAdapter("SELECT * FROM 介護老人保健施設", OleDbCon2) ' 1-1  バインド２
                    Dim dt21 As New DataTable
                    crsr21.Fill(dt21)
                    .DataGridView1.DataSource = dt21

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    '---------介護老人療養施設--
                Case "介護老人療養施設"


                    .tgl介護老人療養施設.Checked = True
                    Dim crsr22 As New OleDbDataAdapter("SELECT * FROM 介護老人療養施設", OleDbCon2) ' 1-1  バインド２
                    Dim dt22 As New DataTable
                    crsr22.Fill(dt22)
                    .DataGridView1.DataSource = dt22

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    '---------特定入所者介護サービス---------------
                Case "特定入所者介護"

                    ' The names crsr19 and dt19 also appear in the 介護老人福祉施設 branch. This compiles
                    ' because each Case block and each If block opens its own scope, so these are
                    ' separate variables.
                    .tgl特定入所者介護.Checked = True
                    Dim crsr19 As New OleDbDataAdapter("SELECT * FROM 特定入所者介護サービス", OleDbCon2) ' 1-1  バインド２
                    Dim dt19 As New DataTable
                    crsr19.Fill(dt19)
                    .DataGridView1.DataSource = dt19

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    '---------予防----------訪問介護
                Case "介護予防訪問介護"


                    .tgl介護予防訪問介護.Checked = True
                    Dim crsr23 As New OleDbDataAdapter("SELECT * FROM 介護予防訪問介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt23 As New DataTable
                    crsr23.Fill(dt23)
                    .DataGridView1.DataSource = dt23

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    '-----訪問入浴介護----
                Case "介護予防訪問入浴介護"


                    .tgl介護予防訪問入浴介護.Checked = True
                    Dim crsr24 As New OleDbDataAdapter("SELECT * FROM 介護予防訪問入浴介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt24 As New DataTable
                    crsr24.Fill(dt24)
                    .DataGridView1.DataSource = dt24

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    '------訪問看護-------
                Case "介護予防訪問看護"


                    .tgl介護予防訪問看護.Checked = True
                    Dim crsr25 As New OleDbDataAdapter("SELECT * FROM 介護予防訪問看護", OleDbCon2) ' 1-1  バインド２
                    Dim dt25 As New DataTable
                    crsr25.Fill(dt25)
                    .DataGridView1.DataSource = dt25

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    '------訪問リハ-----
                Case "介護予防訪問リハビリテーション"


                    .tgl介護予防訪問リハ.Checked = True
                    Dim crsr26 As New OleDbDataAdapter("SELECT * FROM 介護予防訪問リハビリテーション", OleDbCon2) ' 1-1  バインド２
                    Dim dt26 As New DataTable
                    crsr26.Fill(dt26)
                    .DataGridView1.DataSource = dt26

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    '-----局宅療養管理指導--------
                Case "介護予防居宅療養管理指導"


                    .tgl介護予防療養管理指導.Checked = True
                    Dim crsr27 As New OleDbDataAdapter("SELECT * FROM 介護予防居宅療養管理指導", OleDbCon2) ' 1-1  バインド２
                    Dim dt27 As New DataTable
                    crsr27.Fill(dt27)
                    .DataGridView1.DataSource = dt27

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    '-------通所介護---
                Case "介護予防通所介護"


                    .tgl介護予防通所介護.Checked = True
                    Dim crsr28 As New OleDbDataAdapter("SELECT * FROM 介護予防通所介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt28 As New DataTable
                    crsr28.Fill(dt28)
                    .DataGridView1.DataSource = dt28

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    '-----通所リハ------
                Case "介護予防介護予防通所リハビリテーション"


                    .tgl介護予防通所リハ.Checked = True
                    Dim crsr29 As New OleDbDataAdapter("SELECT * FROM 介護予防介護予防通所リハビリテーション", OleDbCon2) ' 1-1  バインド２
                    Dim dt29 As New DataTable
                    crsr29.Fill(dt29)
                    .DataGridView1.DataSource = dt29

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    '----福祉用貸与-------------
                Case "介護予防福祉用具貸与"
                    ' Single-table branch with no month dependence, laid out without the blank
                    ' lines the other branches use.
                    .tgl介護予防福祉用具貸与.Checked = True
                    Dim crsr30 As New OleDbDataAdapter("SELECT * FROM 介護予防福祉用具貸与", OleDbCon2) ' 1-1  バインド２
                    Dim dt30 As New DataTable
                    crsr30.Fill(dt30)
                    .DataGridView1.DataSource = dt30
                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    '-----短期入所生活介護------------
                Case "介護予防短期入所生活介護"


                    .tgl介護予防短期入所生活介護.Checked = True
                    ' crsr11, dt11, crsr12 and dt12 reuse the names from the 短期入所生活介護 branch;
                    ' block scoping keeps them independent. The month ranges are the same:
                    ' "H27.04" to "H27.07" for (1).
                    If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                        Dim crsr11 As New OleDbDataAdapter("SELECT * FROM [介護予防短期入所生活介護(1)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt11 As New DataTable
                        crsr11.Fill(dt11)
                        .DataGridView1.DataSource = dt11

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    End If
                    ' "H27.08" and later load the (2) table for this preventive short-stay type.
                    If .cbo実施年月.Text >= "H27.08" Then
                        Dim crsr12 As New OleDbDataAdapter("SELECT * FROM [介護予防短期入所生活介護(2)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt12 As New DataTable
                        crsr12.Fill(dt12)
                        .DataGridView1.DataSource = dt12

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    End If

                    ' Only this branch sets the 予防給付 radio button. It runs after the two month
                    ' tests, so it is set even when neither test matched and no table was bound.
                    .rdb予防給付.Checked = True
                ' From here on, each branch runs its toggle, adapter, fill, bind and selection
                ' steps back to back.
                Case "介護予防短期入所療養介護(介護老人保健施設)"
                    .tgl介護予防短期入所療養老健.Checked = True
                    Dim crsr31 As New OleDbDataAdapter("SELECT * FROM [介護予防短期入所療養介護(老健)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt31 As New DataTable
                    crsr31.Fill(dt31)
                    .DataGridView1.DataSource = dt31
                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "介護予防短期入所療養介護(医療施設等)"
                    .tgl介護予防短期入所療養医療施設.Checked = True
                    Dim crsr32 As New OleDbDataAdapter("SELECT * FROM [介護予防短期入所療養介護(医療施設等)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt32 As New DataTable
                    crsr32.Fill(dt32)
                    .DataGridView1.DataSource = dt32
                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "介護予防支援"
                    .tgl介護予防支援.Checked = True
                    Dim crsr33 As New OleDbDataAdapter("SELECT * FROM 介護予防支援", OleDbCon2) ' 1-1  バインド２
                    Dim dt33 As New DataTable
                    crsr33.Fill(dt33)
                    .DataGridView1.DataSource = dt33
                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "介護予防特定施設入居者生活介護"
                    .tgl介護予防特定施設入居者生活介護.Checked = True
                    Dim crsr34 As New OleDbDataAdapter("SELECT * FROM 介護予防特定施設入居者生活介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt34 As New DataTable
                    crsr34.Fill(dt34)
                    .DataGridView1.DataSource = dt34

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "特定入所者介護予防"
                    .tgl特定入所者介護予防.Checked = True
                    ' Same two-range month test as the other split branches, choosing between the
                    ' (1) and (2) tables of this service.
                    If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                        Dim crsr35 As New OleDbDataAdapter("SELECT * FROM [特定入所者介護予防サービス(1)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt35 As New DataTable
                        crsr35.Fill(dt35)
                        .DataGridView1.DataSource = dt35

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    End If
                    ' At or after "H27.08" the (2) table replaces the (1) table.
                    If .cbo実施年月.Text >= "H27.08" Then
                        Dim crsr36 As New OleDbDataAdapter("SELECT * FROM [特定入所者介護予防サービス(2)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt36 As New DataTable
                        crsr36.Fill(dt36)
                        .DataGridView1.DataSource = dt36

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    End If

                ' The middle dot in the label and in the table name is part of the text, and the
                ' brackets keep the table name as one identifier for Jet SQL.
                Case "定期巡回・随時対応型訪問介護 訪問看護"
                    .tgl定期巡回随時対応訪問介護訪問看護.Checked = True
                    Dim crsr37 As New OleDbDataAdapter("SELECT * FROM [定期巡回・随時対応型訪問介護]", OleDbCon2) ' 1-1  バインド２
                    Dim dt37 As New DataTable
                    crsr37.Fill(dt37)
                    .DataGridView1.DataSource = dt37

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "夜間対応型訪問介護"
                    .tgl夜間対応型訪問介護.Checked = True
                    ' No brackets are needed here because the table name has no parentheses or
                    ' other special characters.
                    Dim crsr38 As New OleDbDataAdapter("SELECT * FROM 夜間対応型訪問介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt38 As New DataTable
                    crsr38.Fill(dt38)
                    .DataGridView1.DataSource = dt38

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "認知症対応型通所介護"
                    .tgl認知症対応型通所介護.Checked = True
                    Dim crsr39 As New OleDbDataAdapter("SELECT * FROM 認知症対応型通所介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt39 As New DataTable
                    crsr39.Fill(dt39)
                    .DataGridView1.DataSource = dt39

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "小規模多機能型居宅介護(短期利用以外)"
                    .tgl小規模多機能型居宅介護短期利用以外.Checked = True
                    ' Short-use and non-short-use variants are separate Case labels, each bound to
                    ' its own table.
                    Dim crsr40 As New OleDbDataAdapter("SELECT * FROM [小規模多機能型居宅介護(短期利用以外)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt40 As New DataTable
                    crsr40.Fill(dt40)
                    .DataGridView1.DataSource = dt40

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "小規模多機能型居宅介護(短期利用)"
                    .tgl小規模多機能型居宅介護短期利用.Checked = True
                    Dim crsr41 As New OleDbDataAdapter("SELECT * FROM [小規模多機能型居宅介護(短期利用)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt41 As New DataTable
                    crsr41.Fill(dt41)
                    .DataGridView1.DataSource = dt41

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "認知症対応型共同生活介護(短期利用以外)"
                    .tgl認知症対応型共同生活介護短期利用以外.Checked = True
                    Dim crsr42 As New OleDbDataAdapter("SELECT * FROM [認知症対応型共同生活介護(短期利用以外)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt42 As New DataTable
                    crsr42.Fill(dt42)
                    .DataGridView1.DataSource = dt42

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "認知症対応型共同生活介護(短期利用)"
                    .tgl認知症対応型共同生活介護短期利用.Checked = True
                    Dim crsr43 As New OleDbDataAdapter("SELECT * FROM [認知症対応型共同生活介護(短期利用)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt43 As New DataTable
                    crsr43.Fill(dt43)
                    .DataGridView1.DataSource = dt43

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "地域密着型特定施設入居者生活介護(短期利用以外)"
                    .tgl地域密着型特定施設入居者生活介護短期利用以外.Checked = True
                    Dim crsr44 As New OleDbDataAdapter("SELECT * FROM [地域密着型特定施設入居者生活介護(短期利用以外)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt44 As New DataTable
                    crsr44.Fill(dt44)
                    .DataGridView1.DataSource = dt44

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "地域密着型特定施設入居者生活介護(短期利用)"
                    .tgl地域密着型特定施設入居者生活介護短期利用.Checked = True
                    Dim crsr45 As New OleDbDataAdapter("SELECT * FROM [地域密着型特定施設入居者生活介護(短期利用)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt45 As New DataTable
                    crsr45.Fill(dt45)
                    .DataGridView1.DataSource = dt45

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "地域密着型介護老人福祉施設入所者生活介護"
                    .tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True
                    ' Month split again: "H27.04" through "H27.07" selects the (1) table of the
                    ' community-based facility.
                    If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                        Dim crsr46 As New OleDbDataAdapter("SELECT * FROM [地域密着型介護老人福祉施設(1)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt46 As New DataTable
                        crsr46.Fill(dt46)
                        .DataGridView1.DataSource = dt46

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    End If
                    ' "H27.08" and later select the (2) table. An earlier month text binds
                    ' nothing.
                    If .cbo実施年月.Text >= "H27.08" Then
                        Dim crsr47 As New OleDbDataAdapter("SELECT * FROM [地域密着型介護老人福祉施設(2)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt47 As New DataTable
                        crsr47.Fill(dt47)
                        .DataGridView1.DataSource = dt47

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    End If

                ' The short-use and non-short-use variants of this service each have their own
                ' label and table, as in the earlier pairs.
                Case "複合型サービス(短期利用以外)"

                    .tgl複合型サービス短期利用以外.Checked = True
                    Dim crsr48 As New OleDbDataAdapter("SELECT * FROM [複合型サービス(短期利用以外)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt48 As New DataTable
                    crsr48.Fill(dt48)
                    .DataGridView1.DataSource = dt48

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "複合型サービス(短期利用)"
                    .tgl複合型サービス短期利用.Checked = True
                    Dim crsr49 As New OleDbDataAdapter("SELECT * FROM [複合型サービス(短期利用)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt49 As New DataTable
                    crsr49.Fill(dt49)
                    .DataGridView1.DataSource = dt49

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                Case "地域密着型通所介護"
                    .tgl複合型サービス短期利用.Checked = True
                    Dim crsr50 As New OleDbDataAdapter("SELECT * FROM 地域密着型通所介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt50 As New DataTable
                    crsr50.Fill(dt50)
                    .DataGridView1.DataSource = dt50

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                ' The preventive variants below follow the same single-table pattern as their
                ' non-preventive counterparts.
                Case "介護予防小規模多機能型居宅介護(短期利用以外)"
                    .tgl介護予防小規模多機能型居宅介護短期利用以外.Checked = True
                    Dim crsr51 As New OleDbDataAdapter("SELECT * FROM [介護予防小規模多機能型居宅介護(短期利用以外)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt51 As New DataTable
                    crsr51.Fill(dt51)
                    .DataGridView1.DataSource = dt51

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "介護予防小規模多機能型居宅介護(短期利用)"
                    .tgl介護予防小規模多機能型居宅介護短期利用.Checked = True
                    Dim crsr52 As New OleDbDataAdapter("SELECT * FROM [介護予防小規模多機能型居宅介護(短期利用)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt52 As New DataTable
                    crsr52.Fill(dt52)
                    .DataGridView1.DataSource = dt52

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "介護予防認知症対応型通所介護"
                    .tgl認知症対応型通所介護.Checked = True
                    Dim crsr53 As New OleDbDataAdapter("SELECT * FROM 介護予防認知症対応型通所介護", OleDbCon2) ' 1-1  バインド２
                    Dim dt53 As New DataTable
                    crsr53.Fill(dt53)
                    .DataGridView1.DataSource = dt53

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "介護予防認知症対応型共同生活介護(短期利用以外)"
                    .tgl認知症対応型共同生活介護短期利用以外.Checked = True
                    Dim crsr54 As New OleDbDataAdapter("SELECT * FROM [介護予防認知症対応型共同生活介護(短期利用以外)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt54 As New DataTable
                    crsr54.Fill(dt54)
                    .DataGridView1.DataSource = dt54

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                Case "介護予防認知症対応型共同生活介護(短期利用)"
                    .tgl認知症対応型共同生活介護短期利用.Checked = True
                    Dim crsr55 As New OleDbDataAdapter("SELECT * FROM [介護予防認知症対応型共同生活介護(短期利用)]", OleDbCon2) ' 1-1  バインド２
                    Dim dt55 As New DataTable
                    crsr55.Fill(dt55)
                    .DataGridView1.DataSource = dt55

                    .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                ' This label and the table names below contain the parentheses exactly as written.
                ' Both the combo box text and the database table names must match them as they
                ' stand.
                Case "特定入所者介護(地域密着型"
                    .tgl特定入所者介護地域密着型.Checked = True
                    ' Same month ranges as the other split branches: "H27.04" to "H27.07" loads
                    ' the (1) table.
                    If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                        Dim crsr59 As New OleDbDataAdapter("SELECT * FROM [特定入所者介護(地域密着型(1)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt59 As New DataTable
                        crsr59.Fill(dt59)
                        .DataGridView1.DataSource = dt59

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

                    End If
                    ' At or after "H27.08" the (2) table is bound instead.
                    If .cbo実施年月.Text >= "H27.08" Then
                        Dim crsr60 As New OleDbDataAdapter("SELECT * FROM [特定入所者介護(地域密着型(2)]", OleDbCon2) ' 1-1  バインド２
                        Dim dt60 As New DataTable
                        crsr60.Fill(dt60)
                        .DataGridView1.DataSource = dt60

                        .DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    End If


            End Select

            ' These widths are applied after every call, whichever branch ran, and even when none
            ' did. Columns(0) through Columns(5) are addressed by position, so a grid with fewer
            ' than six columns makes these lines throw. Any columns past the sixth keep the widths
            ' the grid gave them.
            .DataGridView1.Columns(0).Width = 100
            .DataGridView1.Columns(1).Width = 200
            ' The third column gets the widest slot, 400 pixels, twice the second. The six widths
            ' add up to 100 + 200 + 400 + 100 + 100 + 150 = 1050 pixels, so the grid needs at
            ' least that much width to show all six without horizontal scrolling.
            .DataGridView1.Columns(2).Width = 400
            .DataGridView1.Columns(3).Width = 100
            .DataGridView1.Columns(4).Width = 100
            ' Last fixed width. Nothing after this line touches the grid, so a caller sees the new
            ' binding, selection mode and widths together once 表示 returns.
            .DataGridView1.Columns(5).Width = 150

        End With
    End Sub

End Module
