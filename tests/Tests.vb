' Tests of Hlutafelagasyn: each drives the program's own Form1 as a user does, under Mono and
' Xvfb, against the registry stand-in on 127.0.0.1:8731 (App.config) serving skra.xml beside
' this file. Message boxes are closed as they open and kept in Dialogs as "caption: text".
Module Tests
    ''' <summary>
    ''' Counts of tests that returned normally and of tests that threw; Main prints both and exits
    ''' with code 1 when any test failed.
    ''' </summary>
    Private passed, failed As Integer
    ''' <summary>
    ''' CloseDialogs fills this from the timer, and Run clears it before each test, so each test
    ''' sees only the message boxes its own clicks raised.
    ''' </summary>
    Private ReadOnly Dialogs As New List(Of String)

    ''' <summary>
    ''' Windows Forms controls and message boxes need a single-threaded apartment thread.
    ''' </summary>
    <STAThread>
    Sub Main()
        ' Every test starts from one fixed folder under the temp directory, so files the form
        ' writes, such as Hlutafelagasyn.ini, land there. CreateDirectory returns the folder if it
        ' already exists.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "hlutafelagasyn-tests")).FullName
        ' A Windows Forms timer ticks on the UI thread, also inside DoEvents and inside a message
        ' box's modal loop. So a dialog that blocks a click is closed within about 100 ms, and the
        ' click can return.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
        Run("opens the main window", AddressOf OpensMainWindow)
        Run("radio buttons switch the label and the tab", AddressOf RadioButtonsSwitch)
        Run("Hreinsa blanks the kennitala and focuses it", AddressOf HreinsaBlanks)
        Run("a company lookup fills the first tab and lists its parties by section", AddressOf CompanyLookup)
        Run("a removed company shows why; one with no parties says none were found", AddressOf RemovedAndEmptyCompany)
        Run("a person lookup lists each company the person is a party to", AddressOf PersonLookup)
        Run("the service's error answer is shown for both lookups", AddressOf ErrorAnswer)
        Run("the company view is exported to Excel", AddressOf ExportsCompany)
        Run("the person view is exported to Excel", AddressOf ExportsPerson)
        Run("Loka keeps the access name in Hlutafelagasyn.ini for the next start", AddressOf KeepsAccessName)
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Environment.Exit(If(failed = 0, 0, 1))
    End Sub

    ''' <summary>
    ''' A test fails by throwing any exception, including those from Equal and the cell checks, and
    ''' the remaining tests still run. Afterwards every open form is disposed, whatever the outcome,
    ''' so the next test starts with no windows.
    ''' </summary>
    Private Sub Run(name As String, test As Action)
        Dialogs.Clear()
        Try
            test()
            passed += 1
            Console.WriteLine("ok   " & name)
        Catch ex As Exception
            failed += 1
            Console.WriteLine("FAIL " & name & ": " & ex.ToString())
        End Try
        ' The forms are copied into a list first because disposing a form removes it from
        ' Application.OpenForms, and changing that collection while enumerating it would throw.
        For Each form As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            form.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Any open form other than Form1 is treated as a message box: its caption and its non-public
    ''' msgbox_text field, read by reflection, are recorded, and it is closed. If the field is
    ''' absent, ?. yields Nothing and CStr turns it into an empty text after ": ".
    ''' </summary>
    Private Sub CloseDialogs(sender As Object, e As EventArgs)
        For Each form As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If TypeOf form Is Form1 Then Continue For
            Dim text As Object = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(form)
            Dialogs.Add(form.Text & ": " & CStr(text))
            form.Close()
        Next
    End Sub

    ''' <summary>
    ''' Object.Equals also compares types, so a boxed Integer 2 matches an Integer count, but a Date
    ''' only matches a Date, never its text.
    ''' </summary>
    Private Sub Equal(expected As Object, actual As Object)
        If Not Equals(expected, actual) Then Throw New Exception("expected <" & CStr(expected) & "> but got <" & CStr(actual) & ">")
    End Sub

    ''' <summary>
    ''' The search covers nested controls too, and index 0 throws when no control has the name,
    ''' which fails the test. It returns Object, so callers reach Text, Rows or PerformClick through
    ''' late binding.
    ''' </summary>
    Private Function Find(form As Form, name As String) As Object
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' DoEvents lets the Load handlers and pending messages run before the test reads any control.
    ''' </summary>
    Private Function Open() As Form1
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' DoEvents drains whatever the click handler queued, and it gives the timer a chance to close
    ''' a message box the click opened.
    ''' </summary>
    Private Sub Click(form As Form, name As String)
        Find(form, name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The radio button is clicked before typing, because switching it changes the label and the
    ''' tab. The kennitala is typed without a hyphen, and the form shows it formatted, for example
    ''' "4108931230" becomes "410893-1230".
    ''' </summary>
    Private Function LookUp(radio As String, user As String, kennitala As String) As Form1
        Dim form As Form1 = Open()
        Click(form, radio)
        Find(form, "TxtUser").Text = user
        Find(form, "txtKennitala").Text = kennitala
        Click(form, "BtnHlutaf")
        Return form
    End Function

    ''' <summary>
    ''' Each data row becomes its cell values joined by "|", with the new-row placeholder skipped. A
    ''' Nothing value becomes an empty string, so values A, Nothing, B read "A||B". Assigning to the
    ''' function name builds the return value.
    ''' </summary>
    Private Function Cells(form As Form, grid As String) As List(Of String)
        Cells = New List(Of String)
        For Each row As DataGridViewRow In Find(form, grid).Rows
            If Not row.IsNewRow Then Cells.Add(String.Join("|", row.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value))))
        Next
    End Function

    ''' <summary>What the Excel stand-in printed while the button was clicked, a line a cell.</summary>
    Private Function Export(form As Form) As List(Of String)
        ' Output is redirected only during the click and restored in Finally, even if the click
        ' throws. Empty lines are dropped, so each entry is one cell.
        Dim output As New StringWriter, console As TextWriter = System.Console.Out
        System.Console.SetOut(output)
        Try
            Click(form, "btnExcel1")
        Finally
            System.Console.SetOut(console)
        End Try
        Return New List(Of String)(output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    Private Sub OpensMainWindow()
        Dim form As Form1 = Open()
        Equal("Hlutafélagasýn - leit og skoðun í Hlutafélagaskrá Skattsins  (hjá Dæmahús ehf)", form.Text)
        Equal(True, Find(form, "TxtUser").Visible)
        Equal("Hlutafélag", Find(form, "radioHF").Text)
        Equal("Tengist stjórnum", Find(form, "radioTS").Text)
        Equal(2, Find(form, "tabControl1").TabPages.Count)
        ' The headers are joined in column order, so a reordered or renamed column fails this
        ' check.
        Equal("Lýsing|Staða|Kennitala|Nafn aðila|Heimili|Pónr|Póstfang", String.Join("|", CType(Find(form, "GridHlutafelag"), DataGridView).Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)))
        Equal(0, Dialogs.Count)
    End Sub

    Private Sub RadioButtonsSwitch()
        Dim form As Form1 = Open()
        Click(form, "radioTS")
        Equal("Kennitala aðila", Find(form, "labelKennitala").Text)
        Equal(1, Find(form, "tabControl1").SelectedIndex)
        Click(form, "radioHF")
        Equal("Kennitala fyrirtækis", Find(form, "labelKennitala").Text)
        Equal(0, Find(form, "tabControl1").SelectedIndex)
    End Sub

    Private Sub HreinsaBlanks()
        Dim form As Form1 = Open()
        Find(form, "txtKennitala").Text = "4108931230"
        Click(form, "btnHreinsa")
        Equal("", Find(form, "txtKennitala").Text)
        ' ActiveControl shows that focus moved to the box, not only that the box was emptied.
        Equal("txtKennitala", form.ActiveControl.Name)
    End Sub

    Private Sub CompanyLookup()
        ' The access name is lower case here, while other tests use "PRUFA", so the lookup is
        ' expected to accept either case.
        Dim form As Form1 = LookUp("radioHF", "prufa", "4108931230")
        Equal("410893-1230", Find(form, "textKennitala").Text)
        Equal("Prófunarfélagið ehf.", Find(form, "textHlutafelag").Text)
        Equal("Tjarnargata 4 - 101 -  Reykjavík", Find(form, "textAdsetur").Text)
        Equal("ehf - Einkahlutafélag", Find(form, "textRekstarform").Text)
        ' Four fields are joined with spaces so one comparison covers them all.
        Equal("750000 ISK Já Nei", Find(form, "textHlutafe").Text & " " & Find(form, "textGjaldmidill").Text & " " & Find(form, "textHomlur").Text & " " & Find(form, "textLausnarskylda").Text)
        Equal("72.19 - Rannsóknir", Find(form, "textISAT").Text)
        Equal("Stjórn m.v. dagssetningu síðustu breytinga 3.9.2024 en dagsetning samþykkta er frá 15.1.2020", Find(form, "label17").Text)
        ' The same person appears once in each section they belong to, as Framkvæmdastjórn and as
        ' Prókúruhafi, and the rows must come in this order.
        Equal("Formaður|Stjórn|230272-4569|Anna Björnsdóttir|Sólvallagata 7|101|Reykjavík," &
              "Framkvæmdastjóri|Framkvæmdastjórn|111180-1119|Gunnar Pálsson|Ægisíða 50|107|Reykjavík," &
              "Prókúruhafi|Prókúruhafi|111180-1119|Gunnar Pálsson|Ægisíða 50|107|Reykjavík," &
              "Endurskoðandi|Endurskoðandi|651004-2890|Rýnir ehf.|Borgartún 1|105|Reykjavík", String.Join(",", Cells(form, "GridHlutafelag")))
        Equal("Færslur fundust", Find(form, "LblMsg").Text)
        Equal(False, Find(form, "groupBrottfellt").Visible)
        Equal(True, Find(form, "btnExcel1").Enabled)
    End Sub

    Private Sub RemovedAndEmptyCompany()
        Dim form As Form1 = LookUp("radioHF", "PRUFA", "5209871590")
        Equal(True, Find(form, "groupBrottfellt").Visible)
        ' Only the prefix and the year are checked, which leaves the day and month format open.
        Equal(True, Find(form, "groupBrottfellt").Text.StartsWith("Brottfellt þann: ") AndAlso Find(form, "groupBrottfellt").Text.Contains("2021"))
        Equal("Gjaldþrot", Find(form, "textAstBrottf").Text)
        form = LookUp("radioHF", "PRUFA", "7001012990")
        Equal(0, Cells(form, "GridHlutafelag").Count)
        Equal("Engar færslur fundust", Find(form, "LblMsg").Text)
    End Sub

    Private Sub PersonLookup()
        Dim form As Form1 = LookUp("radioTS", "PRUFA", "2302724569")
        Equal("Anna Björnsdóttir|Sólvallagata 7|101 - Reykjavík", Find(form, "textNafnAdila").Text & "|" & Find(form, "textHeimiliAdila").Text & "|" & Find(form, "textPostfangAdila").Text)
        Dim rows As List(Of String) = Cells(form, "GridIStjornum")
        Equal(2, rows.Count)
        ' The last cell of each row is cut off at the final "|". For row 1 it is checked below as
        ' a Date at column index 8.
        Equal("410893-1230|Prófunarfélagið ehf.|Formaður|Stjórn|Tjarnargata 4|101|Reykjavík|N", rows(0).Substring(0, rows(0).LastIndexOf("|")))
        Equal("520987-1590|Lokaða búðin hf.||Stjórn|Hafnargata 2|230|Reykjanesbær|J", rows(1).Substring(0, rows(1).LastIndexOf("|")))
        ' #4/30/2021# is a month/day/year literal for 30 April 2021, and the cell must hold a Date
        ' value, not text.
        Equal(#4/30/2021#, CType(Find(form, "GridIStjornum"), DataGridView).Rows(1).Cells(8).Value)
        Equal("Færslur fundust", Find(form, "LblMsg").Text)
    End Sub

    Private Sub ErrorAnswer()
        Dim form As Form1 = LookUp("radioHF", "ANNAR", "4108931230")
        ' Entries are "caption: text", so a caption ending in ":" yields the double colon.
        Equal("Upp hefur komið villa:: Aðgangsnafnið ANNAR er ekki gilt", String.Join(",", Dialogs))
        Equal("Leiðréttið innslátt og reynið aftur", Find(form, "LblMsg").Text)
        ' The list is cleared so the next assertion sees only the person lookup's dialog.
        Dialogs.Clear()
        form = LookUp("radioTS", "PRUFA", "0101019999")
        Equal("Upp hefur komið villa:: Kennitalan 0101019999 finnst ekki í skránni", String.Join(",", Dialogs))
        Equal("Leiðréttið innslátt og reynið aftur", Find(form, "LblMsg").Text)
    End Sub

    Private Sub ExportsCompany()
        Dim cells As List(Of String) = Export(LookUp("radioHF", "PRUFA", "4108931230"))
        ' The first line carries today's date as dd.MM.yyyy, so the expected value follows the
        ' clock.
        Equal("Hlutafelag!A1: " & Date.Today.ToString("dd.MM.yyyy"), cells(0))
        ' Only membership is checked for these cells; the first and the last lines are the only
        ' ones checked by position.
        For Each cell As String In {"A2: Upplýsingar úr Hlutafélagaskrá", "A3: Upplýsingar um 410893-1230  Prófunarfélagið ehf.", "B5: 410893-1230",
                                    "A14: ISAT kódi", "B14: 72.19 - Rannsóknir", "A15: Hlutafé - ISK", "B21: 15.1.2020", "B23: Stjórn félagsins skipa skv. samþykktum 15.1.2020",
                                    "A24: 230272-4569", "B24: Anna Björnsdóttir", "C24: Sólvallagata 7 101 Reykjavík / Formaður",
                                    "B26: Framkvæmdastjórn:", "A27: 111180-1119", "C27: Ægisíða 50 107 Reykjavík",
                                    "B29: Prókúruhafi:", "A30: 111180-1119", "B32: Endurskoðandi:", "A33: 651004-2890", "B33: Rýnir ehf."}
            If Not cells.Contains("Hlutafelag!" & cell) Then Throw New Exception("no cell " & cell & " in " & String.Join(" / ", cells))
        Next
        Equal("Hlutafelag!C33: Borgartún 1 105 Reykjavík", cells(cells.Count - 1))
        ' A finished export must raise exactly one completion message and no other.
        Equal("Hlutafélagasýn - Excel yfirfærslu lokið: Yfirfærslu í Excel lauk eðlilega", String.Join(",", Dialogs))
    End Sub

    Private Sub ExportsPerson()
        Dim cells As List(Of String) = Export(LookUp("radioTS", "PRUFA", "2302724569"))
        ' "F12:  " expects a blank value for the company that has no removal date.
        For Each cell As String In {"B6: Anna Björnsdóttir", "B8: 101 - Reykjavík", "F11: Fellt þann",
                                    "A12: 410893-1230", "B12: Prófunarfélagið ehf.", "C12: Stjórn - Formaður", "D12: Tjarnargata 4 101 / Reykjavík", "E12: N", "F12:  ",
                                    "A13: 520987-1590", "C13: Stjórn", "E13: J"}
            If Not cells.Contains("Tengist stjornum!" & cell) Then Throw New Exception("no cell " & cell & " in " & String.Join(" / ", cells))
        Next
        ' The last cell written must be F13, holding the second company's 2021 date.
        Equal(True, cells(cells.Count - 1).StartsWith("Tengist stjornum!F13: ") AndAlso cells(cells.Count - 1).Contains("2021"))
        Equal("Hlutafélagasýn - Excel yfirfærslu lokið: Yfirfærslu í Excel lauk eðlilega", String.Join(",", Dialogs))
    End Sub

    Private Sub KeepsAccessName()
        ' Each name starts in a new empty folder, so no earlier ini file exists and TxtUser opens
        ' blank.
        For Each name As String In {"abcd", "abcdefghij"}
            Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
            Dim form As Form1 = Open()
            Equal("", Find(form, "TxtUser").Text)
            Find(form, "TxtUser").Text = name
            Click(form, "btnBuid")
            ' The relative path resolves against the folder just set as the current directory.
            Dim lines() As String = File.ReadAllLines("Hlutafelagasyn.ini")
            ' The file must have 16 lines with "USER:" as its first. The count and the first line
            ' are joined so one message reports both.
            Equal("16 USER:", lines.Length & " " & lines(0))
            ' A second Form1 opened in the same folder must show the name upper-cased, for example
            ' "abcd" as "ABCD", read back from the file.
            Equal(name.ToUpper(), Find(Open(), "TxtUser").Text)
        Next
        ' Saving and reopening, for both names, must raise no message box.
        Equal(0, Dialogs.Count)
    End Sub
End Module
