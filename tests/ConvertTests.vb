Imports System.Text

''' <summary>
''' Drives Mainmenu end to end through Dialogs.Run: each test opens the main window via the start
''' screen, points it at a fresh copy of a workbook from tests/data, and checks the CSV files
''' written beside it plus the message boxes and windows raised.
''' </summary>
<TestFixture>
Public Class ConvertTests
    ''' <summary>
    ''' Expected lines of the one-sheet workbook with the default semicolon delimiter: every field
    ''' is quoted, the headerless third column is named F3, and empty cells stay as "" rather than
    ''' being dropped.
    ''' </summary>
    ReadOnly oneSheet As String() = {"""Groesse"";""Name"";""F3"";""UEbermass""", """1.5"";""Müller"";""x"";""""", """2"";""Schmidt"";"""";""ja"""}

    <TearDown>
    Public Sub TearDown()
        ' CloseAll disposes every open form and clears the default instances, so each test gets a
        ' new start screen and Mainmenu.
        CloseAll()
    End Sub

    ''' <summary>Chooses the file through Button2's open dialog, as a user types its name there.</summary>
    Private Sub Choose(ByVal main As Mainmenu, ByVal file As String)
        ' Button2 opens a modal file dialog; the Dialogs timer hands that dialog form to the
        ' lambda below to answer it.
        Dialogs.Run(AddressOf main.Button2.PerformClick,
                    Sub(f)
                        ' Breadth-first walk: the list grows while it is indexed, and the Exit For
                        ' ends the loop once the index passes the last collected control, so
                        ' nested controls are gathered too.
                        Dim controls As New List(Of Control)({f})
                        For i = 0 To Integer.MaxValue
                            If i >= controls.Count Then Exit For
                            controls.AddRange(controls(i).Controls.Cast(Of Control))
                        Next
                        ' The exact type check skips derived combo boxes; the first plain,
                        ' editable one is taken as the file-name box and gets the path typed in.
                        controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                        ' Pressing the accept button closes the dialog as a confirmed choice, so
                        ' Button2's handler reads the typed name.
                        CType(f.AcceptButton, Button).PerformClick()
                    End Sub)
    End Sub

    <Test>
    Public Sub ChooseFileAcceptsOnlyExcelExtensions()
        Dim main = StartMainmenu(german:=False)
        Dim xlsx = Workbook("one.xlsx")
        Choose(main, xlsx)
        ' A workbook extension fills TextBox1 and enables Button3 with no message.
        Assert.AreEqual(xlsx, main.TextBox1.Text)
        Assert.IsTrue(main.Button3.Enabled)
        Assert.IsEmpty(Messages)

        Dim text = Path.ChangeExtension(xlsx, ".txt")
        File.WriteAllText(text, "no workbook")
        ' Choosing a .txt file after a good choice shows the No Excel file message, disables
        ' Button3 and clears TextBox1.
        Choose(main, text)
        Assert.AreEqual({"No Excel file|Please choose an Excel file (*.xls or *.xlsx)."}, Messages)
        Assert.IsFalse(main.Button3.Enabled)
        Assert.AreEqual("", main.TextBox1.Text)
    End Sub

    <Test>
    Public Sub ConvertWritesQuotedCsvBesideXlsxWorkbook()
        Dim main = StartMainmenu(german:=False)
        main.TextBox1.Text = Workbook("one.xlsx")
        ' Running Convert inside Dialogs.Run lets the timer close the success window, which Shown
        ' then records.
        Dialogs.Run(AddressOf main.Button3.PerformClick)

        ' The CSV lands beside the workbook, named after the workbook, an underscore and the
        ' sheet: one.xlsx with sheet Daten gives one_Daten.csv.
        Dim csv = Path.Combine(Path.GetDirectoryName(main.TextBox1.Text), "one_Daten.csv")
        Assert.AreEqual(oneSheet, File.ReadAllLines(csv, Encoding.UTF8))
        ' The label's backslashes are turned into slashes before comparing, so the check matches a
        ' path built with "/" separators.
        Assert.AreEqual(csv, CType(Shown.Single(), Message).Label2.Text.Replace("\", "/"))
        Assert.AreEqual({Path.GetDirectoryName(csv), "one_Daten.csv"}, {main.TextBox2.Text, main.TextBox3.Text})
        Assert.IsEmpty(Messages)

        ' A quote in a cell or a column name is doubled, so the fields stay apart.
        Dim quotes = Workbook("quotes.xlsx")
        Choose(main, quotes)
        Dialogs.Run(AddressOf main.Button3.PerformClick)
        ' A quote inside a cell is doubled within the quoted field: the cell Monitor "Pro" becomes
        ' "Monitor ""Pro""", and 24" becomes "24""".
        Assert.AreEqual({"""Artikel"";""Groesse """"Zoll""""""", """Monitor """"Pro"""""";""24"""""""},
                        File.ReadAllLines(Path.Combine(Path.GetDirectoryName(quotes), "quotes_Daten.csv")))
    End Sub

    <Test>
    Public Sub ConvertReadsXlsWorkbookWithCommaDelimiter()
        Dim main = StartMainmenu(german:=True)
        ' RadioButton2 selects the comma delimiter; the expected lines are the semicolon ones with
        ' each ";" between quoted fields swapped for ",".
        main.RadioButton2.PerformClick()
        main.TextBox1.Text = Workbook("one.xls")
        Dialogs.Run(AddressOf main.Button3.PerformClick)

        Dim csv = Path.Combine(Path.GetDirectoryName(main.TextBox1.Text), "one_Daten.csv")
        Assert.AreEqual(oneSheet.Select(Function(l) l.Replace(""";""", """,""")), File.ReadAllLines(csv, Encoding.UTF8))
        ' German was chosen on the start screen, so the success window shows German text.
        Assert.AreEqual("Ihre Datei wurde erfolgreich umgewandelt und unter dem folgenden Namen auf Ihrem Computer gespeichert:",
                        CType(Shown.Single(), Message).Label1.Text)
    End Sub

    <Test>
    Public Sub ConvertWithoutFileOrWorkbookShowsMessage()
        Dim main = StartMainmenu(german:=False)
        ' With TextBox1 empty, Convert shows the same message as a wrong extension.
        Dialogs.Run(AddressOf main.Button3.PerformClick)
        Assert.AreEqual({"No Excel file|Please choose an Excel file (*.xls or *.xlsx)."}, Messages)

        Dim bad = Path.Combine(Path.GetDirectoryName(Workbook("one.xlsx")), "bad.xlsx")
        ' bad.xlsx passes the extension check but is no workbook, so opening it fails.
        File.WriteAllText(bad, "no workbook")
        main.TextBox1.Text = bad
        Dialogs.Run(AddressOf main.Button3.PerformClick)
        Assert.AreEqual(1, Messages.Count)
        ' Expects a title without "|", then "Error: ", a CRLF and a non-empty reason, the reason
        ' text being whatever the reader threw.
        StringAssert.IsMatch("^[^|]*\|Error: " & vbCrLf & ".+", Messages(0))
        Assert.IsEmpty(Shown)
        Assert.AreEqual({"", "", ""}, {main.TextBox1.Text, main.TextBox2.Text, main.TextBox3.Text})
        ' The failed run writes nothing: the folder still holds only the two workbooks.
        Assert.AreEqual({"bad.xlsx", "one.xlsx"}, Directory.GetFiles(Path.GetDirectoryName(bad)).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))

        ' A run that fails after reading the sheet names, here on a folder named as the CSV, leaves
        ' no names behind: the next run converts the one sheet without asking.
        Dim book = Workbook("one.xlsx")
        Dim csv = Path.Combine(Path.GetDirectoryName(book), "one_Daten.csv")
        ' A directory at the CSV path makes the write fail after the sheet names were read.
        Directory.CreateDirectory(csv)
        Choose(main, book)
        Dialogs.Run(AddressOf main.Button3.PerformClick)
        Assert.AreEqual(1, Messages.Count)
        Directory.Delete(csv)
        Choose(main, book)
        Dialogs.Run(AddressOf main.Button3.PerformClick)
        ' The second run succeeds without a sheet chooser: Shown holds only the success Message.
        Assert.IsInstanceOf(Of Message)(Shown.Single())
        Assert.AreEqual(oneSheet, File.ReadAllLines(csv, Encoding.UTF8))
    End Sub

    <Test>
    Public Sub SeveralSheetsConvertTheChosenOneOrNothing()
        Dim main = StartMainmenu(german:=False)
        Dim book = Workbook("several.xlsx")
        Dim folder = Path.GetDirectoryName(book)
        Dim listed As String() = Nothing
        ' Answer for Dialogs.Run: any window other than the sheet chooser is closed; in the
        ' chooser the listed sheet names are recorded, "Second" is picked and Button1 confirms.
        Dim chooseSecond As Action(Of Form) =
            Sub(f)
                Dim sheets = TryCast(f, worksheetdisplay)
                If sheets Is Nothing Then
                    f.Close()
                    Return
                End If
                Dim radios = sheets.Panel1.Controls.OfType(Of RadioButton)
                listed = radios.Select(Function(r) r.Text).ToArray()
                radios.Single(Function(r) r.Text = "Second").PerformClick()
                sheets.Button1.PerformClick()
            End Sub

        ' Alternating passes check that neither a chosen sheet nor a closed chooser leaves state
        ' behind: each choose pass after a close still lists all three sheets.
        For Each pass In {"choose", "close", "choose", "close"}
            ' Old CSVs are deleted so each pass's folder check sees only its own output.
            For Each csv In Directory.GetFiles(folder, "*.csv")
                File.Delete(csv)
            Next
            Choose(main, book)
            ' With Nothing as the answer, Run closes the sheet chooser without a choice.
            Dialogs.Run(AddressOf main.Button3.PerformClick, If(pass = "choose", chooseSecond, Nothing))
            If pass = "choose" Then
                Assert.AreEqual({"First", "Second", "Third"}, listed)
                Assert.AreEqual({"""B""", """second"""}, File.ReadAllLines(Path.Combine(folder, "several_Second.csv")))
                Assert.IsEmpty(Messages)
            Else
                Assert.AreEqual({"No worksheet|No worksheet was chosen; nothing was converted."}, Messages)
                Assert.IsInstanceOf(Of worksheetdisplay)(Shown.Single())
                ' After a closed chooser, only the workbook remains, so no CSV was written.
                Assert.AreEqual({"several.xlsx"}, Directory.GetFiles(folder).Select(AddressOf Path.GetFileName))
            End If
        Next
    End Sub

    <Test>
    Public Sub UncheckedUtf8BoxRewritesInDefaultEncodingWithCrLf()
        Dim main = StartMainmenu(german:=False)
        ' Unchecked, the program rewrites the CSV in Encoding.Default.
        main.CheckBox1.Checked = False
        main.TextBox1.Text = Workbook("one.xlsx")
        Dialogs.Run(AddressOf main.Button3.PerformClick)

        Dim folder = Path.GetDirectoryName(main.TextBox1.Text)
        ' Expected bytes: the default encoding's preamble, then the lines joined by CRLF with a
        ' final CRLF.
        Dim expected = Encoding.Default.GetPreamble().Concat(Encoding.Default.GetBytes(String.Join(vbCrLf, oneSheet) & vbCrLf))
        Assert.AreEqual(expected, File.ReadAllBytes(Path.Combine(folder, "one_Daten.csv")))
        ' Only the workbook and the CSV remain, so the rewrite leaves no other file behind.
        Assert.AreEqual(2, Directory.GetFiles(folder).Length)
    End Sub

    <Test>
    Public Sub SplitCutsCsvIntoPartsOf500RowsWithHeader()
        Dim main = StartMainmenu(german:=False)
        main.CheckBox2.Checked = True
        ' Checking CheckBox2 also checks CheckBox3.
        Assert.IsTrue(main.CheckBox3.Checked)
        main.TextBox1.Text = Workbook("split.xlsx")
        Dialogs.Run(AddressOf main.Button3.PerformClick)

        Dim parts = Path.Combine(Path.GetDirectoryName(main.TextBox1.Text), "split_Rows")
        ' 1001 data rows plus one header line give 1002 lines.
        Assert.AreEqual(1002, File.ReadAllLines(parts & ".csv").Length)
        Dim header = """Nr"";""Text"""
        Dim part0 = File.ReadAllLines(Path.Combine(parts, "file_0.csv"))
        Dim part500 = File.ReadAllLines(Path.Combine(parts, "file_500.csv"))
        ' Parts go into a folder named like the CSV without its extension; each file_N.csv starts
        ' at zero-based row offset N and repeats the header, so 1001 rows give file_0 and file_500
        ' with 501 lines each and file_1000 with row 1001 alone.
        Assert.AreEqual({501, 501}, {part0.Length, part500.Length})
        Assert.AreEqual({header, """1"";""row 1""", header, """501"";""row 501"""}, {part0(0), part0(1), part500(0), part500(1)})
        Assert.AreEqual({header, """1001"";""row 1001"""}, File.ReadAllLines(Path.Combine(parts, "file_1000.csv")))
        Assert.AreEqual(3, Directory.GetFiles(parts).Length)

        Assert.AreEqual({"*** Excel to CSV Converter ***|1001 rows were written to the part files."}, Messages)
        Assert.AreEqual({parts & "\", "file_0.csv, file_500.csv, ... (500 rows each)"}, {main.TextBox2.Text, main.TextBox3.Text})

        ' With the UTF-8 box unchecked, parts are read in the default encoding that the CSV was
        ' rewritten in; here that is Windows' ANSI code page, as on a Windows or Latin-1 system.
        Dim defaultEncoding = GetType(Encoding).GetField("defaultEncoding", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim systemDefault = Encoding.Default
        ' Reflection replaces Encoding's private static defaultEncoding with code page 1252, so
        ' Encoding.Default returns it; the Finally restores it for later tests.
        defaultEncoding.SetValue(Nothing, Encoding.GetEncoding(1252))
        Try
            main.CheckBox1.Checked = False
            Dim book = Workbook("one.xlsx")
            Choose(main, book)
            Dialogs.Run(AddressOf main.Button3.PerformClick)
            ' Müller only survives if the parts are read in the code page the CSV was rewritten
            ' in; the part file itself is expected in UTF-8.
            Assert.AreEqual(oneSheet, File.ReadAllLines(Path.Combine(Path.GetDirectoryName(book), "one_Daten", "file_0.csv"), Encoding.UTF8))
        Finally
            defaultEncoding.SetValue(Nothing, systemDefault)
        End Try
    End Sub
End Class
