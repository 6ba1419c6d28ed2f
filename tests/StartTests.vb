Imports Microsoft.Win32
Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' Checks the start screen's language handling: the registry default, relabelling on a radio click,
''' and its effect on Mainmenu and Help.
''' </summary>
<TestFixture>
Public Class StartTests
    Const KeyPath As String = "SOFTWARE\quasarix\ExcelToCSVConverter"

    <TearDown>
    Public Sub TearDown()
        ' Removes the value the first test writes, ignoring its absence; ?. skips a missing key,
        ' so later runs start without a stored language.
        Registry.LocalMachine.OpenSubKey(KeyPath, True)?.DeleteValue("Installer Language", False)
        CloseAll()
    End Sub

    <Test>
    Public Sub ProgramStartsInRegistryLanguageAndExitEndsEverything()
        ' The stored "de_de" must make the start screen open in German.
        Registry.LocalMachine.CreateSubKey(KeyPath).SetValue("Installer Language", "de_de")
        Dim seen As New List(Of String)
        Dim ticks = 0
        ' The timer drives the real message loop; after 100 ticks of 100 ms, about ten seconds, it
        ' calls Application.Exit so a hang ends the test instead of blocking it.
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ticks += 1
                                   If ticks > 100 Then Application.Exit()
                                   Dim start = Application.OpenForms.OfType(Of openscreen).FirstOrDefault()
                                   Dim main = Application.OpenForms.OfType(Of Mainmenu).FirstOrDefault()
                                   ' Until Mainmenu exists, record the start screen's caption and
                                   ' press Start.
                                   If main Is Nothing AndAlso start IsNot Nothing AndAlso start.Visible Then
                                       seen.Add(start.Button1.Text)
                                       start.Button1.PerformClick()
                                   ElseIf main IsNot Nothing AndAlso main.Visible Then
                                       ' Stopping first makes the record happen once; it holds
                                       ' Button3's caption, the hidden start screen, and the
                                       ' default semicolon and UTF-8 choices, and Button1 then
                                       ' exits.
                                       timer.Stop()
                                       seen.Add(main.Button3.Text & "|" & start.Visible & "|" & main.RadioButton1.Checked & "|" & main.CheckBox1.Checked)
                                       main.Button1.PerformClick()
                                   End If
                               End Sub
        timer.Start()
        ' Application.Run returns only when the loop ends, so the assertions run after Exit.
        App.Application.Run(New String() {})
        timer.Dispose()

        Assert.AreEqual({"Starten", "Datei umwandeln|False|True|True"}, seen.ToArray())
        ' Exit must leave no form open, the hidden start screen included.
        Assert.AreEqual(0, Application.OpenForms.Count)
    End Sub

    <Test>
    Public Sub LanguageChoiceRelabelsStartScreenAndLaterWindows()
        Dim start = App.Forms.openscreen
        start.Show()
        Assert.AreEqual("Start", start.Button1.Text)

        ' Each radio click relabels the start screen at once, and switching back restores English.
        start.RadioButton1.PerformClick()
        Assert.AreEqual({"Starten", "Excel zu CSV Konverter für das CRM System", "Excel zu CSV Konverter"},
                        {start.Button1.Text, start.Label3.Text, start.Text})
        start.RadioButton2.PerformClick()
        Assert.AreEqual({"Start", "Use at your own risk."}, {start.Button1.Text, start.Label1.Text})

        start.RadioButton1.PerformClick()
        ' Start hides the start screen and shows Mainmenu in the chosen language.
        start.Button1.PerformClick()
        Dim main = App.Forms.Mainmenu
        Assert.IsFalse(start.Visible)
        Assert.IsTrue(main.Visible)
        Assert.AreEqual({"Datei auswählen", "Semikolon", "UF8 Datei erzeugen", "*** Excel zu CSV Konverter ***"},
                        {main.Button2.Text, main.RadioButton1.Text, main.CheckBox1.Text, main.Text})
    End Sub

    <Test>
    Public Sub HelpButtonOpensHelpInChosenLanguage()
        StartMainmenu(german:=False).Button4.PerformClick()
        Dim help = Application.OpenForms.OfType(Of Help).Single()
        Assert.AreEqual("*** Excel to CSV Converter - Help ***", help.Text)
        StringAssert.Contains("500 rows", help.RichTextBox3.Text)
        Assert.IsTrue({help.Label1, help.Label2, help.Label3, help.Label5, help.RichTextBox1, help.RichTextBox2,
                       help.RichTextBox4, help.TextBox1}.All(Function(c) c.Text <> ""))
        ' CloseAll drops the default instances, so the next StartMainmenu builds new forms in
        ' German.
        CloseAll()

        StartMainmenu(german:=True).Button4.PerformClick()
        Assert.AreEqual("*** Excel zu CSV Konverter - Hilfe ***", Application.OpenForms.OfType(Of Help).Single().Text)
    End Sub
End Class
