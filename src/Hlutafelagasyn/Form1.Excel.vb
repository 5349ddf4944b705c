' Exports what the form currently shows into a new, visible Excel workbook when btnExcel1 is
' clicked. Two radio buttons choose the layout. One is a company sheet built from the text boxes,
' with GridHlutafelag rows grouped under four role headings. The other is a person sheet that
' lists every counted row of GridIStjornum under column titles. A running CurrentRow counter
' places the rows, and each group's first and last cells are kept as A1-style addresses so the
' filled block can be bordered afterwards. The whole export runs inside one Try whose Finally
' restores the thread culture and the cursor.
Imports ASNA.VisualRPG.Runtime
Imports Microsoft.Office.Interop

Namespace Hlutafelagasyn
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread from start to end. The status label, wait cursor and progress bar are
    ''' set first, then the workbook is filled through the shared xlApp, xlBook, xlSheet and xlRange
    ''' fields. Then columns are autofitted, the UI is reset and a completion box is shown. There is
    ''' no Catch: any exception leaves the handler after Finally has run.
    ''' </summary>
    Private Sub btnExcel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel1.Click
        Dim strngHaus, FirstCell, LastCell As String
        Dim CurrentRow As Decimal
        Dim i As Integer
        Dim cpy_culture As System.Globalization.CultureInfo
        Dim cul As System.Globalization.CultureInfo
        ' The caller's culture is saved here and put back before AutoFit, or by Finally when the
        ' export fails. Every cell write in between runs under en-US.
        cpy_culture = System.Threading.Thread.CurrentThread.CurrentCulture
        cul = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        System.Threading.Thread.CurrentThread.CurrentCulture = cul
        Try


        ' Refresh repaints the form so the status text is visible before the Excel calls below
        ' hold the UI thread.
        LblMsg.Text = "Er að skrifa út í Excel..."
        MyBase.Refresh()

        Strik1dmy = "."
        Strik2dmy = "."
        Me.Cursor = Cursors.WaitCursor
        ' Each click starts a new Excel instance with a fresh workbook. It is made visible at
        ' once, so the user watches the cells fill in.
        xlApp = New Excel.ApplicationClass
        xlBook = xlApp.Workbooks.Add
        xlApp.Visible = True
        ' TryCast yields Nothing if the first sheet is not a Worksheet. In that case the next
        ' member access throws and control goes to Finally.
        xlSheet = TryCast(xlBook.Sheets(1), Excel.Worksheet)

        ' If neither radio button is checked, the sheet keeps Excel's default name. Only the date
        ' and time header in row 1 is then written, because both body branches below are skipped.
        If radioHF.Checked = True Then
            xlSheet.Name = "Hlutafelag"
            strngHaus = "Hlutafélag"
        ElseIf radioTS.Checked = True Then
            xlSheet.Name = "Tengist stjornum"
            strngHaus = "Tengist stjórnum"
        End If

        ' The current day, month and four-digit year are converted to fixed-width 2, 2 and 4 digit
        ' values and merged right into Dagdmy, Mandmy and Ardmy.
        Dagdmy = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ASNA.VisualRPG.Runtime.DateTime.GetCommonDayAsDecimal(), 2, 0), Dagdmy)
        Mandmy = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ASNA.VisualRPG.Runtime.DateTime.GetCommonMonthAsDecimal(), 2, 0), Mandmy)
        Ardmy = MemUnit.MergeRight(MemUnit.DecimalToMemUnits(ASNA.VisualRPG.Runtime.DateTime.GetCommonYearAsDecimal4(), 4, 0), Ardmy)

        WDagur = Date.MinValue
        wklukkudagur = Date.Now
        ' Hour, minute and second are joined without zero padding and then fitted to 8 characters.
        ' For example, 9:05:03 becomes "9:5:3" before the length adjustment.
        Wklukka = FixedString.AdjustRightLength(wklukkudagur.Hour.ToString & ":" & wklukkudagur.Minute.ToString & ":" & wklukkudagur.Second.ToString, 8)

        ' Row 1 holds the export date in A1 and the time in C1. Both get the small 8-point Arial
        ' set just below.
        xlApp.Cells(1, 1) = dagsDMY.ToString
        xlApp.Cells(1, 3) = Wklukka
        xlRange = xlSheet.Range("A1", "C1")
        With xlRange
            .Font.Name = "Arial"
            .Font.Size = 8
        End With
        xlRange = xlSheet.Range("A3", "A3")
        With xlRange
            .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
        End With
        ' The bar is shown only while the export runs and is hidden again after AutoFit on the
        ' success path.
        progressBar1.Visible = True
        progressBar1.Minimum = 0
        progressBar1.Step = 1
        progressBar1.Value = 1

        ' Company layout: rows 2 and 3 are the merged title and subject lines, and rows 5 to 21
        ' hold label and value pairs. The board heading sits on row 23. Each later section starts
        ' two rows below the end of the one before it.
        If radioHF.Checked Then
            'setja hér inn töfluna sem geymd hefur verið og setja í viðeigandi Grid
            xlSheet.Cells(2, 1) = "Upplýsingar úr Hlutafélagaskrá"
            xlRange = xlSheet.Range("A2", "C2")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Merge()
            End With
            xlApp.Cells(3, 1) = "Upplýsingar um " & textKennitala.Text & "  " & textHlutafelag.Text

            xlRange = xlSheet.Range("A3", "C3")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Merge()
            End With


            ' Rows 2 and 3 are merged first and then styled as whole ranges. Their formats differ
            ' only in border weight.
            xlRange = xlSheet.Range("A2", "C2")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 10
                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 3
            End With

            xlRange = xlSheet.Range("A3", "C3")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 10
                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 2
            End With

            'í raðir setja inn hlutfélagsupplýsingarnar sem eru bara eitt stitk hver lína

            ' Column B is text before anything is written to it, so a kennitala keeps its leading zero.
            xlRange = xlSheet.Range("B3", "B21")
            With xlRange
                .ColumnWidth = 30
                .NumberFormat = "@"
            End With
            xlApp.Cells(5, 1) = "Kennitala"
            xlApp.Cells(5, 2) = textKennitala.Text
            ' The warning in C5 appears only while the form's groupBrottfellt panel is visible.
            If groupBrottfellt.Visible Then
                xlApp.Cells(5, 3) = "ATH:Brottfellt fyrirtæki !"
            End If
            xlApp.Cells(6, 1) = "Hlutafélag (stytt heiti)"
            xlApp.Cells(6, 2) = textHlutafelag.Text

            xlApp.Cells(7, 1) = "Fullt heiti hlutafélags"
            xlApp.Cells(7, 2) = textHFFulltNafn.Text

            xlApp.Cells(8, 1) = "Aðsetur póstfangs"
            xlApp.Cells(8, 2) = textAdsetur.Text
            xlApp.Cells(9, 1) = "Lögheimili"
            xlApp.Cells(9, 2) = textLogheimili.Text
            xlApp.Cells(10, 1) = "Rekstrarform"
            xlApp.Cells(10, 2) = textRekstarform.Text

            xlApp.Cells(11, 1) = "Ktala viðtakanda ef skráð"
            xlApp.Cells(11, 2) = textKtalaVidtak.Text

            xlApp.Cells(12, 1) = "Nafn viðtakanda"
            xlApp.Cells(12, 2) = textNafnVidtak.Text

            xlApp.Cells(13, 1) = "Rekstarform"
            xlApp.Cells(13, 2) = textRekstarform.Text

            xlApp.Cells(14, 1) = "ISAT kódi"
            xlApp.Cells(14, 2) = textISAT.Text

            ' The label carries the trimmed currency from textGjaldmidill, so the amount in B15 is
            ' read with its currency.
            xlApp.Cells(15, 1) = "Hlutafé - " & textGjaldmidill.Text.Trim
            xlApp.Cells(15, 2) = textHlutafe.Text

            xlApp.Cells(16, 1) = "Hömlur á hlutafé"
            xlApp.Cells(16, 2) = textHomlur.Text

            xlApp.Cells(17, 1) = "Firmað rita"
            xlApp.Cells(17, 2) = textFirmadRita.Text

            xlApp.Cells(18, 1) = "Lausnarskylda"
            xlApp.Cells(18, 2) = textLausnarskylda.Text

            xlApp.Cells(19, 1) = "Tilgangur"
            xlApp.Cells(19, 2) = textTilgangur.Text

            xlRange = xlSheet.Range("A5", "A21")
            With xlRange
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 9
                .Borders.LineStyle = 1
                .Borders.Weight = 1
            End With

            xlRange = xlSheet.Range("B5", "B21")
            With xlRange
                .Font.Bold = False
                .Font.Name = "Arial"
                .Font.Size = 9
                .Borders.LineStyle = 1
                .Borders.Weight = 1
            End With

            'þetta er bara til að geta verið með tvær línur í sama reitnum..
            xlRange = xlSheet.Range("B19", "B19")
            With xlRange
                .HorizontalAlignment = 1
                .WrapText = True
                .RowHeight = 60
            End With

            ' The date is built as day.month.year without padding, so day 5 and month 3 give
            ' "5.3." followed by the year. Because column B was set to text, Excel keeps it as a
            ' string and does not parse it as a date.
            WDagtest = WSvarHF.DAG_SID_BR.Day.ToString & "." & WSvarHF.DAG_SID_BR.Month.ToString & "." & WSvarHF.DAG_SID_BR.Year.ToString

            xlApp.Cells(20, 1) = "Dags. síðustu breytinga: "
            xlApp.Cells(20, 2) = WDagtest.Trim

            WDagtest = WSvarHF.DAGS_SAMTH.Day.ToString & "." & WSvarHF.DAGS_SAMTH.Month.ToString & "." & WSvarHF.DAGS_SAMTH.Year.ToString
            xlApp.Cells(21, 1) = "Dagsetning samþykkta: "
            xlApp.Cells(21, 2) = WDagtest.Trim

            WDagtest = WSvarHF.DAGS_SAMTH.Day.ToString & "." & WSvarHF.DAGS_SAMTH.Month.ToString & "." & WSvarHF.DAGS_SAMTH.Year.ToString
            ' An unset approval date (Date.MinValue) still prints "1.1.1" in row 21, but the board
            ' heading then leaves out the date.
            If WSvarHF.DAGS_SAMTH <> Date.MinValue Then
                xlApp.Cells(23, 2) = "Stjórn félagsins skipa skv. samþykktum " & WDagtest
            Else
                xlApp.Cells(23, 2) = "Stjórn félagsins skipa"
            End If

            xlRange = xlSheet.Range("A23", "C23")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Merge()
            End With
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 9

                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 2
            End With

            ' Board members go on rows 24 and below. CurrentRow always points at the last row
            ' written.
            CurrentRow = 23
            FirstCell = " "
            LastCell = " "
            ' The loop stops one row short of Rows.Count, so the grid's last row is never
            ' exported. If the grid has no rows or only one, nothing is written. Cell 1 of each
            ' grid row holds the role and selects the section. Cells 0 and 2 to 6 must all hold
            ' non-null values, or ToString throws.
            For i = 0 To GridHlutafelag.Rows.Count - 2
                If HelperFunctions.CompareStrings(GridHlutafelag.Rows(i).Cells(1).Value.ToString, "Stjórn") = 0 Then
                    CurrentRow = CurrentRow + 1
                    ' FirstCell stays " " until the first matching row. It then holds that row's A
                    ' cell and marks the top of the block to format below.
                    If HelperFunctions.CompareStrings(FirstCell, " ") = 0 Then FirstCell = "A" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                    xlApp.Cells(CurrentRow, 1) = GridHlutafelag.Rows(i).Cells(2).Value.ToString
                    xlApp.Cells(CurrentRow, 2) = GridHlutafelag.Rows(i).Cells(3).Value.ToString
                    ' Column C joins grid cells 4, 5 and 6 with spaces and adds " / " and cell 0.
                    ' The other three sections leave out that suffix.
                    xlApp.Cells(CurrentRow, 3) = GridHlutafelag.Rows(i).Cells(4).Value.ToString & " " & _
                                        GridHlutafelag.Rows(i).Cells(5).Value.ToString & " " & GridHlutafelag.Rows(i).Cells(6).Value.ToString & " / " & _
                                        GridHlutafelag.Rows(i).Cells(0).Value.ToString
                End If
            Next
            ' The block is styled only if at least one row matched. For example, two board rows at
            ' 24 and 25 give the range A24:C25.
            If HelperFunctions.CompareStrings(FirstCell, " ") <> 0 Then
                LastCell = "C" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                xlRange = xlSheet.Range(FirstCell, LastCell)
                With xlRange
                    .Font.Bold = False
                    .Font.Name = "Arial"
                    .Font.Size = 9
                    .Borders.LineStyle = 1
                    .Borders.Weight = 1
                End With
            End If
            'Nú er Framkvæmdastjórnin
            'hér er farið að bæta inn framkvæmdastjórum, prókúruhöfum og endurskoðendum
            CurrentRow = CurrentRow + 2
            ' FixedDecimal turns the row number into text so it can be joined to a column letter
            ' to form an A1-style address for Range.
            FirstCell = "A" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
            LastCell = "C" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)

            xlApp.Cells(CurrentRow, 2) = "Framkvæmdastjórn:"

            xlRange = xlSheet.Range(FirstCell, LastCell)
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Merge()
            End With

            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 9

                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 2
            End With
            ' FirstCell is reset to the " " sentinel, so the loop below can mark where this
            ' section's rows begin.
            FirstCell = " "
            LastCell = " "
            For i = 0 To GridHlutafelag.Rows.Count - 2
                If HelperFunctions.CompareStrings(GridHlutafelag.Rows(i).Cells(1).Value.ToString, "Framkvæmdastjórn") = 0 Then
                    CurrentRow = CurrentRow + 1
                    If HelperFunctions.CompareStrings(FirstCell, " ") = 0 Then FirstCell = "A" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                    xlApp.Cells(CurrentRow, 1) = GridHlutafelag.Rows(i).Cells(2).Value.ToString
                    xlApp.Cells(CurrentRow, 2) = GridHlutafelag.Rows(i).Cells(3).Value.ToString
                    xlApp.Cells(CurrentRow, 3) = GridHlutafelag.Rows(i).Cells(4).Value.ToString & " " & _
                                        GridHlutafelag.Rows(i).Cells(5).Value.ToString & " " & GridHlutafelag.Rows(i).Cells(6).Value.ToString
                End If
            Next

            If HelperFunctions.CompareStrings(FirstCell, " ") <> 0 Then
                LastCell = "C" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                xlRange = xlSheet.Range(FirstCell, LastCell)
                With xlRange
                    .Font.Bold = False
                    .Font.Name = "Arial"
                    .Font.Size = 9
                    .Borders.LineStyle = 1
                    .Borders.Weight = 1
                End With
            End If
            'hér er farið að bæta inn prókúruhöfum
            CurrentRow = CurrentRow + 2
            FirstCell = "A" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
            LastCell = "C" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)

            xlApp.Cells(CurrentRow, 2) = "Prókúruhafi:"

            ' This heading is merged before it is centered, while the others center first. The
            ' finished look is the same, because alignment is set again in the styling block that
            ' follows.
            xlRange = xlSheet.Range(FirstCell, LastCell)
            With xlRange
                .Merge()
            End With
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 9
                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 2
            End With
            'Nú er prókúran
            FirstCell = " "
            LastCell = " "
            ' Same filter and layout as the management section, selecting rows whose role cell
            ' matches "Prókúruhafi".
            For i = 0 To GridHlutafelag.Rows.Count - 2
                If HelperFunctions.CompareStrings(GridHlutafelag.Rows(i).Cells(1).Value.ToString, "Prókúruhafi") = 0 Then
                    CurrentRow = CurrentRow + 1
                    If HelperFunctions.CompareStrings(FirstCell, " ") = 0 Then FirstCell = "A" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                    xlApp.Cells(CurrentRow, 1) = GridHlutafelag.Rows(i).Cells(2).Value.ToString
                    xlApp.Cells(CurrentRow, 2) = GridHlutafelag.Rows(i).Cells(3).Value.ToString
                    xlApp.Cells(CurrentRow, 3) = GridHlutafelag.Rows(i).Cells(4).Value.ToString & " " & _
                                        GridHlutafelag.Rows(i).Cells(5).Value.ToString & " " & GridHlutafelag.Rows(i).Cells(6).Value.ToString
                End If
            Next
            If HelperFunctions.CompareStrings(FirstCell, " ") <> 0 Then
                LastCell = "C" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                xlRange = xlSheet.Range(FirstCell, LastCell)
                With xlRange
                    .Font.Bold = False
                    .Font.Name = "Arial"
                    .Font.Size = 9
                    .Borders.LineStyle = 1
                    .Borders.Weight = 1
                End With
            End If

            'hér er farið að bæta inn endurskoðendum
            CurrentRow = CurrentRow + 2
            FirstCell = "A" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
            LastCell = "C" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)

            xlApp.Cells(CurrentRow, 2) = "Endurskoðandi:"

            xlRange = xlSheet.Range(FirstCell, LastCell)
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Merge()
            End With
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 9

                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 2
            End With

            FirstCell = " "
            LastCell = " "
            ' This last role section ends CurrentRow at the final auditor row, or at the heading
            ' row when no auditors are listed.
            For i = 0 To GridHlutafelag.Rows.Count - 2
                If HelperFunctions.CompareStrings(GridHlutafelag.Rows(i).Cells(1).Value.ToString, "Endurskoðandi") = 0 Then
                    CurrentRow = CurrentRow + 1
                    If HelperFunctions.CompareStrings(FirstCell, " ") = 0 Then FirstCell = "A" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                    xlApp.Cells(CurrentRow, 1) = GridHlutafelag.Rows(i).Cells(2).Value.ToString
                    xlApp.Cells(CurrentRow, 2) = GridHlutafelag.Rows(i).Cells(3).Value.ToString
                    xlApp.Cells(CurrentRow, 3) = GridHlutafelag.Rows(i).Cells(4).Value.ToString & " " & _
                                        GridHlutafelag.Rows(i).Cells(5).Value.ToString & " " & GridHlutafelag.Rows(i).Cells(6).Value.ToString
                End If
            Next
            If HelperFunctions.CompareStrings(FirstCell, " ") <> 0 Then
                LastCell = "C" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                xlRange = xlSheet.Range(FirstCell, LastCell)
                With xlRange
                    .Font.Bold = False
                    .Font.Name = "Arial"
                    .Font.Size = 9
                    .Borders.LineStyle = 1
                    .Borders.Weight = 1
                End With
            End If

            ' The print area is limited to columns A to C, the only columns this layout uses.
            xlSheet.PageSetup.PrintArea = "$A:$C"

        ElseIf radioTS.Checked Then

            ' Person layout: six columns A to F. Rows 2 and 3 are title lines, rows 5 to 8 hold
            ' the person's details, row 10 is the section heading, row 11 has the column titles,
            ' and data starts on row 12.
            xlSheet.Cells(2, 1) = "Upplýsingar úr Hlutafélagaskrá um stjórnarsetu aðila"
            xlRange = xlSheet.Range("A2", "F2")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Merge()
            End With
            xlApp.Cells(3, 1) = "Upplýsingar um - " & textKennitala.Text & "  " & textHlutafelag.Text

            xlRange = xlSheet.Range("A3", "F3")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Merge()
            End With

            ' Both merged title rows are styled as one A2:F3 range. Unlike the company layout,
            ' they share the same border weight.
            xlRange = xlSheet.Range("A2", "F3")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 10
                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 2
            End With


            xlApp.Cells(5, 1) = "Kennitala"
            xlApp.Cells(5, 2) = textKennitala.Text

            xlApp.Cells(6, 1) = "Nafn aðila"
            xlApp.Cells(6, 2) = textNafnAdila.Text

            xlApp.Cells(7, 1) = "Heimili"
            xlApp.Cells(7, 2) = textHeimiliAdila.Text

            xlApp.Cells(8, 1) = "Póstfang"
            xlApp.Cells(8, 2) = textPostfangAdila.Text


            ' Labels and values in rows 5 to 8 are bold here, while the company layout keeps the
            ' value column plain.
            xlRange = xlSheet.Range("A5", "B8")
            With xlRange
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 9
                .Borders.LineStyle = 1
                .Borders.Weight = 1
            End With

            xlApp.Cells(10, 2) = "Aðili tengist þessum stjórnum:"
            xlRange = xlSheet.Range("A10", "F10")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Merge()
            End With
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 9
                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 2

            End With


            xlApp.Cells(11, 1) = "Kennitala"
            xlApp.Cells(11, 2) = "Hlutafélag"
            xlApp.Cells(11, 3) = "Lýsing"
            xlApp.Cells(11, 4) = "Póstfang"
            xlApp.Cells(11, 5) = "Fellt"
            xlApp.Cells(11, 6) = "Fellt þann"

            xlRange = xlSheet.Range("A11", "F11")
            With xlRange
                .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                .Font.Bold = True
                .Font.Name = "Arial"
                .Font.Size = 9
                .Interior.ColorIndex = 15
                .Interior.Pattern = 1
                .Borders.LineStyle = 1
                .Borders.Weight = 1
            End With

            'nú er lúppan
            CurrentRow = 11
            FirstCell = " "
            LastCell = " "
            For i = 0 To GridIStjornum.Rows.Count - 2
                CurrentRow = CurrentRow + 1
                If HelperFunctions.CompareStrings(FirstCell, " ") = 0 Then FirstCell = "A" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                xlApp.Cells(CurrentRow, 1) = GridIStjornum.Rows(i).Cells(0).Value.ToString
                xlApp.Cells(CurrentRow, 2) = GridIStjornum.Rows(i).Cells(1).Value.ToString
                ' A description cell that compares equal to " " gives just cell 3. Otherwise the
                ' text becomes cell 3, " - " and cell 2.
                If HelperFunctions.CompareStrings(GridIStjornum.Rows(i).Cells(2).Value.ToString, " ") = 0 Then
                    xlApp.Cells(CurrentRow, 3) = GridIStjornum.Rows(i).Cells(3).Value.ToString
                Else
                    xlApp.Cells(CurrentRow, 3) = GridIStjornum.Rows(i).Cells(3).Value.ToString & " - " & GridIStjornum.Rows(i).Cells(2).Value.ToString
                End If
                ' Column D joins cells 4 and 5 with a space and adds " / " and cell 6.
                xlApp.Cells(CurrentRow, 4) = GridIStjornum.Rows(i).Cells(4).Value.ToString & " " & GridIStjornum.Rows(i).Cells(5).Value.ToString & " / " & GridIStjornum.Rows(i).Cells(6).Value.ToString
                xlApp.Cells(CurrentRow, 5) = GridIStjornum.Rows(i).Cells(7).Value.ToString
                ' When the flag in column E is "N", the date column is left blank. Any other flag
                ' value copies the date from cell 8.
                If HelperFunctions.CompareStrings(GridIStjornum.Rows(i).Cells(7).Value.ToString, "N") = 0 Then
                    xlApp.Cells(CurrentRow, 6) = " "
                Else
                    xlApp.Cells(CurrentRow, 6) = GridIStjornum.Rows(i).Cells(8).Value.ToString
                End If
            Next
            ' With no rows, FirstCell stays " " and rows from 12 down are left unformatted.
            If HelperFunctions.CompareStrings(FirstCell, " ") <> 0 Then
                ' The data block spans columns A to F here, against A to C in the company layout.
                LastCell = "F" & FixedDecimal.ConvertToString(CurrentRow, 5, 0, False)
                xlRange = xlSheet.Range(FirstCell, LastCell)
                With xlRange
                    .Font.Bold = False
                    .Font.Name = "Arial"
                    .Font.Size = 9
                    .Borders.LineStyle = 1
                    .Borders.Weight = 1
                End With
            End If
            ' The print area matches the six columns written in this layout.
            xlSheet.PageSetup.PrintArea = "$A:$F"

        End If
        ' The culture is put back here, before AutoFit. Finally sets it again, which is harmless
        ' on the success path.
        System.Threading.Thread.CurrentThread.CurrentCulture = cpy_culture
        ' AutoFit runs over every column of the sheet, so the widths follow what the chosen layout
        ' actually wrote.
        xlRange = xlSheet.Columns
        xlRange.AutoFit()

        progressBar1.Visible = False
        Me.Cursor = Cursors.Default

        xlApp.Visible = True
        ' The completion box is only reached when no call above threw. On failure, the user gets
        ' no message from this handler.
        MessageBox.Show(Me, "Yfirfærslu í Excel lauk eðlilega", _
             "Hlutafélagasýn - Excel yfirfærslu lokið", MessageBoxButtons.OK, _
                            MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' Focus moves to the exit button once the export is done.
        BtnExit.Focus()
        Finally
            ' Runs on success and on failure. It restores the culture saved at the start and
            ' clears the wait cursor. The progress bar and the Excel instance are left as they
            ' are.
            System.Threading.Thread.CurrentThread.CurrentCulture = cpy_culture
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class

End Namespace
