' Fills one worksheet of an Excel service-provision form for the person and month selected on
' 提供サービス_実績フォロー. It reads a row from the サービス提供票 table and a 認定 value from 共通項目 in an Access
' database. Values are written into cells, often one character per cell, and choices are marked by
' drawing unfilled ovals over positions on the template. The workbook is saved as an .xlsx in the
' user's Documents folder, named after the person and month. Excel is created before the Try, so
' the Finally block can always quit and release it.
Imports excel = Microsoft.Office.Interop.Excel
Partial Module 帳票サービス提供票作成

    Public Sub サービス提供票1()

        ' The output path is built from the 氏名 and cbo実施年月 text and deleted first. If the save
        ' below is never reached, no report from an earlier run remains under that name.
        If System.IO.File.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供票(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx") = True Then
            Kill(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供票(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        提供サービス_実績フォロー.Cursor = Cursors.WaitCursor
        ' Excel starts here, outside the Try. Everything after this line is guarded, so an
        ' exception still reaches the Quit in Finally.
        Dim xlApp As New excel.Application
        Try
        Dim xlBooks As excel.Workbooks = xlApp.Workbooks
        ' The template path is fixed. SaveAs later writes the filled book under a new name, and
        ' the template itself is never saved.
        Dim fileName As String = "C:\介護給付費請求業務体験版\サービス提供票.xltx"
        Dim xlBook As excel.Workbook = xlBooks.Open(fileName)
        Dim xlSheets As excel.Sheets = xlBook.Worksheets

        Dim wSheet1 As excel.Worksheet = xlSheets.Item(1)

        ' Excel stays hidden while the sheet is filled, so the user only sees the wait cursor.
        xlApp.Visible = False
        ' Jet OLEDB 4.0 can only be loaded by a 32-bit process. The database file sits in the same
        ' fixed folder as the template.
        Dim ACCESS_CON_STR As String = ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\" & "介護給付費請求業務_H27FYTrial.mdb")
        Dim ACCESS_CON As New System.Data.OleDb.OleDbConnection(ACCESS_CON_STR)
        If ACCESS_CON.State = ConnectionState.Open Then
            ACCESS_CON.Close()
        End If
        ACCESS_CON.Open()
        ' 整理番号 goes into the SQL as a number through Val, so non-numeric text becomes 0. 実施年月 is
        ' passed as the single ? parameter. OleDb binds parameters by position, not by the name
        ' given on the next line.
        Dim ACCESS_DA As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス提供票 WHERE 実施年月=?" & " AND 整理番号= " & Val(提供サービス_実績フォロー.txt整理番号.Text), ACCESS_CON)
        ACCESS_DA.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim ACCESS_DT As New System.Data.DataTable
        ' Only the first returned row is used below. With no rows, the template is saved with
        ' nothing filled in.
        ACCESS_DA.Fill(ACCESS_DT)
        If ACCESS_DT.Rows.Count > 0 Then
            With wSheet1

                '基本情報
                .Cells(1, 22) = IIf(IsDBNull(ACCESS_DT(0)("実施年月").ToString), "", Mid(ACCESS_DT(0)("実施年月").ToString, 2, 2))
                ' The month cells take two characters from position 2 of 実施年月 into column 22, and
                ' the last two characters into column 24. A DBNull field becomes an empty string
                ' through ToString, so Mid and Right then write empty cells.
                .Cells(1, 24) = IIf(IsDBNull(ACCESS_DT(0)("実施年月").ToString), "", Microsoft.VisualBasic.Right(ACCESS_DT(0)("実施年月").ToString, 2))

                ' 保険者番号 is split one character per cell across columns 6 to 9, then 11 and 12;
                ' column 10 is skipped. For 123456 this gives 1, 2, 3, 4, then 5 and 6. Only six
                ' characters are placed: the last cell always takes the final character, so any
                ' extra middle characters are dropped.
                .Cells(3, 6) = IIf(IsDBNull(ACCESS_DT(0)("保険者番号").ToString), "", Microsoft.VisualBasic.Left(ACCESS_DT(0)("保険者番号").ToString, 1))
                .Cells(3, 7) = IIf(IsDBNull(ACCESS_DT(0)("保険者番号").ToString), "", Mid(ACCESS_DT(0)("保険者番号").ToString, 2, 1))
                .Cells(3, 8) = IIf(IsDBNull(ACCESS_DT(0)("保険者番号").ToString), "", Mid(ACCESS_DT(0)("保険者番号").ToString, 3, 1))
                .Cells(3, 9) = IIf(IsDBNull(ACCESS_DT(0)("保険者番号").ToString), "", Mid(ACCESS_DT(0)("保険者番号").ToString, 4, 1))
                .Cells(3, 11) = IIf(IsDBNull(ACCESS_DT(0)("保険者番号").ToString), "", Mid(ACCESS_DT(0)("保険者番号").ToString, 5, 1))
                .Cells(3, 12) = IIf(IsDBNull(ACCESS_DT(0)("保険者番号").ToString), "", Microsoft.VisualBasic.Right(ACCESS_DT(0)("保険者番号").ToString, 1))
                .Cells(4, 17) = IIf(IsDBNull(ACCESS_DT(0)("保険者名").ToString), "", ACCESS_DT(0)("保険者名").ToString)
                ' 被保険者番号 is spread the same way over ten cells, columns 2 to 9 then 11 and 12.
                ' Characters 1 to 9 come from Left and Mid, and the last cell comes from Right.
                .Cells(6, 2) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Microsoft.VisualBasic.Left(ACCESS_DT(0)("被保険者番号").ToString, 1))
                .Cells(6, 3) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Mid(ACCESS_DT(0)("被保険者番号").ToString, 2, 1))
                .Cells(6, 4) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Mid(ACCESS_DT(0)("被保険者番号").ToString, 3, 1))
                .Cells(6, 5) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Mid(ACCESS_DT(0)("被保険者番号").ToString, 4, 1))
                .Cells(6, 6) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Mid(ACCESS_DT(0)("被保険者番号").ToString, 5, 1))
                .Cells(6, 7) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Mid(ACCESS_DT(0)("被保険者番号").ToString, 6, 1))
                .Cells(6, 8) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Mid(ACCESS_DT(0)("被保険者番号").ToString, 7, 1))
                .Cells(6, 9) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Mid(ACCESS_DT(0)("被保険者番号").ToString, 8, 1))
                .Cells(6, 11) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Mid(ACCESS_DT(0)("被保険者番号").ToString, 9, 1))
                .Cells(6, 12) = IIf(IsDBNull(ACCESS_DT(0)("被保険者番号").ToString), "", Microsoft.VisualBasic.Right(ACCESS_DT(0)("被保険者番号").ToString, 1))
                .Cells(6, 17) = IIf(IsDBNull(ACCESS_DT(0)("フリガナ").ToString), "", ACCESS_DT(0)("フリガナ").ToString)
                .Cells(7, 17) = IIf(IsDBNull(ACCESS_DT(0)("被保険者氏名").ToString), "", ACCESS_DT(0)("被保険者氏名").ToString)
                .Cells(5, 32) = IIf(IsDBNull(ACCESS_DT(0)("居宅介護支援事業者事業所名").ToString), "", ACCESS_DT(0)("居宅介護支援事業者事業所名").ToString)
                .Cells(6, 32) = IIf(IsDBNull(ACCESS_DT(0)("担当者名").ToString), "", ACCESS_DT(0)("担当者名").ToString)
                ' Dates are cut at fixed positions, after a leading letter. For a value laid out
                ' like S27.04.01, Mid(2,2) gives 27, Mid(5,2) gives 04, and Right gives 01,
                ' written to columns 49, 52 and 55.
                .Cells(4, 49) = IIf(IsDBNull(ACCESS_DT(0)("作成年月日").ToString), "", Mid(ACCESS_DT(0)("作成年月日").ToString, 2, 2))
                .Cells(4, 52) = IIf(IsDBNull(ACCESS_DT(0)("作成年月日").ToString), "", Mid(ACCESS_DT(0)("作成年月日").ToString, 5, 2))
                .Cells(4, 55) = IIf(IsDBNull(ACCESS_DT(0)("作成年月日").ToString), "", Microsoft.VisualBasic.Right(ACCESS_DT(0)("作成年月日").ToString, 2))
                .Cells(7, 49) = IIf(IsDBNull(ACCESS_DT(0)("届出年月日").ToString), "", Mid(ACCESS_DT(0)("届出年月日").ToString, 2, 2))
                .Cells(7, 52) = IIf(IsDBNull(ACCESS_DT(0)("届出年月日").ToString), "", Mid(ACCESS_DT(0)("届出年月日").ToString, 5, 2))
                .Cells(7, 55) = IIf(IsDBNull(ACCESS_DT(0)("届出年月日").ToString), "", Microsoft.VisualBasic.Right(ACCESS_DT(0)("届出年月日").ToString, 2))

                ' Inside this block a bare .AddShape refers to the sheet's Shapes collection.
                ' Cells must therefore be reached through wSheet1 explicitly.
                With .Shapes
                    '被保険者　生年月日
                    '生年月日　元号
                    If Microsoft.VisualBasic.Left(ACCESS_DT(0)("生年月日").ToString, 1) = "M" Then
                        ' Each mark is a 12 by 12 point oval with no fill and a thin scheme-colour
                        ' outline, placed over a printed choice. The era is picked from the first
                        ' character of 生年月日: M, T or S moves the oval along the same row at y
                        ' 101.25. Any other letter draws nothing.
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 43.5, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If Microsoft.VisualBasic.Left(ACCESS_DT(0)("生年月日").ToString, 1) = "T" Then
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 66.75, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If Microsoft.VisualBasic.Left(ACCESS_DT(0)("生年月日").ToString, 1) = "S" Then
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 90, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If

                    ' Birth year, month and day come from the same fixed positions as the other
                    ' dates: characters 2–3, 5–6 and the last two.
                    wSheet1.Cells(9, 2) = IIf(IsDBNull(ACCESS_DT(0)("生年月日").ToString), "", Mid(ACCESS_DT(0)("生年月日").ToString, 2, 2))
                    wSheet1.Cells(9, 4) = IIf(IsDBNull(ACCESS_DT(0)("生年月日").ToString), "", Mid(ACCESS_DT(0)("生年月日").ToString, 5, 2))
                    wSheet1.Cells(9, 6) = IIf(IsDBNull(ACCESS_DT(0)("生年月日").ToString), "", Microsoft.VisualBasic.Right(ACCESS_DT(0)("生年月日").ToString, 2))
                    '性別
                    If ACCESS_DT(0)("性別").ToString = "男" Then
                        ' 男 and 女 each place an oval at a different x on the y 114.75 row. Any
                        ' other value leaves both unmarked.
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 152.25, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("性別").ToString = "女" Then
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 171, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If

                    ' For the current care level, cell (8,16) gets a 要支援 or 要介護 label and an oval
                    ' marks the number. Levels 1 and 2 of both kinds share the same x positions
                    ' (303 and 314.25), so the label written to the cell tells them apart. Levels
                    ' 3 to 5 use 325.5, 339 and 350.25. A value matching no case leaves the
                    ' template's text and draws nothing.
                    If ACCESS_DT(0)("要介護状態区分").ToString = "要支援1" Then
                        wSheet1.Cells(8, 16) = "要支援　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 303, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("要介護状態区分").ToString = "要支援2" Then
                        wSheet1.Cells(8, 16) = "要支援　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 314.25, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("要介護状態区分").ToString = "要介護1" Then
                        wSheet1.Cells(8, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 303, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("要介護状態区分").ToString = "要介護2" Then
                        wSheet1.Cells(8, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 314.25, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("要介護状態区分").ToString = "要介護3" Then
                        wSheet1.Cells(8, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 325.5, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("要介護状態区分").ToString = "要介護4" Then
                        wSheet1.Cells(8, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 339, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("要介護状態区分").ToString = "要介護5" Then
                        wSheet1.Cells(8, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 350.25, 101.25, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If

                    ' The changed care level repeats the same scheme on row 9 and y 114.75. Level
                    ' 1 sits at 303.75 here instead of 303.
                    If ACCESS_DT(0)("変更後要介護状態区分").ToString = "要支援1" Then
                        wSheet1.Cells(9, 16) = "要支援　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 303.75, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("変更後要介護状態区分").ToString = "要支援2" Then
                        wSheet1.Cells(9, 16) = "要支援　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 314.25, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("変更後要介護状態区分").ToString = "要介護1" Then
                        wSheet1.Cells(9, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 303.75, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("変更後要介護状態区分").ToString = "要介護2" Then
                        wSheet1.Cells(9, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 314.25, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("変更後要介護状態区分").ToString = "要介護3" Then
                        wSheet1.Cells(9, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 325.5, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("変更後要介護状態区分").ToString = "要介護4" Then
                        wSheet1.Cells(9, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 339, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If
                    If ACCESS_DT(0)("変更後要介護状態区分").ToString = "要介護5" Then
                        wSheet1.Cells(9, 16) = "要介護　１　２　３　４　５"
                        With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 350.25, 114.75, 12, 12)
                            .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                            .Line.ForeColor.SchemeColor = 0
                            .Line.Weight = 0.75
                        End With
                    End If

                    'サービス提供票　新規認定／変更認定
                    Dim ACCESS_DA1 As New System.Data.OleDb.OleDbDataAdapter("SELECT 認定 FROM 共通項目 WHERE 整理番号= " & Val(提供サービス_実績フォロー.txt整理番号.Text), ACCESS_CON)
                    ' The 認定 value is read separately from 共通項目, using the same 整理番号 and the same
                    ' open connection.
                    Dim ACCESS_DT1 As New System.Data.DataTable
                    ACCESS_DA1.Fill(ACCESS_DT1)
                    ' No row in 共通項目 means neither oval is drawn.
                    If ACCESS_DT1.Rows.Count > 0 Then
                        ' 認定済 circles the left choice at x 13.5. Any other value, including empty,
                        ' circles the one at x 56.25.
                        If ACCESS_DT1(0)("認定").ToString = "認定済" Then
                            With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 13.5, 8.25, 12, 12)
                                .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                .Line.ForeColor.SchemeColor = 0
                                .Line.Weight = 0.75
                            End With
                        Else
                            With .AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 56.25, 8.25, 12, 12)
                                .Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                                .Line.ForeColor.SchemeColor = 0
                                .Line.Weight = 0.75
                            End With
                        End If
                    End If


                    '実績票　右側
                    wSheet1.Cells(9, 30) = IIf(IsDBNull(ACCESS_DT(0)("区分支給限度基準額").ToString), "", ACCESS_DT(0)("区分支給限度基準額").ToString)
                    ' The limit period's year is taken from the first four characters and reduced
                    ' by 1988. The month is taken as a number from characters 6–7. For 2015/04/01
                    ' this writes 27 and 4. An empty field leaves both cells blank.
                    wSheet1.Cells(8, 43) = IIf(ACCESS_DT(0)("限度額適用期間開始").ToString = "", "", Val(Microsoft.VisualBasic.Left(ACCESS_DT(0)("限度額適用期間開始").ToString, 4)) - 1988)
                    wSheet1.Cells(8, 46) = IIf(ACCESS_DT(0)("限度額適用期間開始").ToString = "", "", Val(Mid(ACCESS_DT(0)("限度額適用期間開始").ToString, 6, 2)))
                    wSheet1.Cells(10, 43) = IIf(ACCESS_DT(0)("限度額適用期間終了").ToString = "", "", Val(Microsoft.VisualBasic.Left(ACCESS_DT(0)("限度額適用期間終了").ToString, 4)) - 1988)
                    wSheet1.Cells(10, 46) = IIf(ACCESS_DT(0)("限度額適用期間終了").ToString = "", "", Val(Mid(ACCESS_DT(0)("限度額適用期間終了").ToString, 6, 2)))
                    ' Val turns the stored day count into a number for the cell; text that isn't
                    ' numeric gives 0.
                    wSheet1.Cells(9, 55) = IIf(IsDBNull(ACCESS_DT(0)("前月までの短期入所利用日数").ToString), "", Val(ACCESS_DT(0)("前月までの短期入所利用日数").ToString))
                    ' The day headers depend on how many days the DateTimePicker1 month has. Cell
                    ' (13,52) gets 29 for any month of 29 or more days. For a 28-day February all
                    ' three cells stay empty.
                    wSheet1.Cells(13, 52) = IIf(Date.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text)) = "29", "29", IIf(Date.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text)) = "30", "29", IIf(Date.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text)) = "31", "29", "")))
                    ' Cell (13,53) gets 30 for months of 30 or 31 days. For April this writes 29
                    ' and 30 in the two cells, and cell (13,55) stays empty.
                    wSheet1.Cells(13, 53) = IIf(Date.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text)) = "30", "30", IIf(Date.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text)) = "31", "30", ""))
                    ' Cell (13,55) gets 31 only in 31-day months.
                    wSheet1.Cells(13, 55) = IIf(Date.DaysInMonth(Year(提供サービス_実績フォロー.DateTimePicker1.Text), Month(提供サービス_実績フォロー.DateTimePicker1.Text)) = "31", "31", "")
                End With
                ' This clears the local variable only. The enclosing With block keeps its own
                ' reference to the sheet until End With.
                wSheet1 = Nothing

            End With
        End If
        ' The connection is closed before saving. On this path nothing reads from it after the two
        ' queries.
        ACCESS_CON.Close()

        ' Alerts are turned off so SaveAs writes the file without asking, even if a file of that
        ' name exists.
        xlApp.DisplayAlerts = False

        ' Version is compared as a number. On Excel 12 or later the book is saved as .xlsx under
        ' the same Documents path that was deleted at the start.
        If xlApp.Version >= 12 Then
            'xlsxで保存
            Dim NFN As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供票(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the template opened above, since no other book is opened in this
            ' Sub.
            xlApp.ActiveWorkbook.SaveAs(NFN)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            'エクセル終了
            xlApp.ActiveWorkbook.Close(True)

        End If

        xlApp.DisplayAlerts = True

        Finally
            ' Alerts are turned off again because Finally also runs after an exception, when the
            ' book may still be open and unsaved. Quit then exits without a save prompt.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            ' ReleaseComObject drops the .NET reference to the Excel application, so the hidden
            ' Excel process can end once Quit returns.
            If System.Runtime.InteropServices.Marshal.IsComObject(xlApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        End Try
    End Sub
End Module
