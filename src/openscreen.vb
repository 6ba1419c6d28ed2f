' A start screen that picks German or English from an installer language value in the registry,
' sets the thread's UI culture to match, and fills its labels from the shared resource strings.
' RadioButton2 marks English and toggles between the two cultures, relabelling the form each time.
' The start button hides this screen and shows Mainmenu.
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Threading
Imports System

Public Class openscreen
    Private LocRM As Resources.ResourceManager = New Resources.ResourceManager("ExcelToCSVConverter.WinFormStrings", GetType(openscreen).Assembly)

    Private Sub openscreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pfad As String = "SOFTWARE\quasarix\ExcelToCSVConverter"

        ' Only an exact "de_de" gives German. A missing key or any other value falls through to
        ' English.
        If RegWertFrage(pfad, "Installer Language") = "de_de" Then

            Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("de-DE")

        Else

            Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-US")
            ' Checking RadioButton2 can raise RadioButton2_CheckedChanged, which sets the same
            ' culture and relabels the same controls.
            RadioButton2.Checked = True

        End If


        Label1.Text = LocRM.GetString("openscreen_systemsusage")
        Label3.Text = LocRM.GetString("openscreen_headline")
        ' Label4 is built from the current year on each load and is not localized, so it is left
        ' out of the relabelling on toggle.
        Label4.Text = "Copyright 2004-" & Year(Now) & " quasarix GmbH"
        Label5.Text = LocRM.GetString("openscreen_usage")
        Button1.Text = LocRM.GetString("openscreen_button_start")
        Me.Text = LocRM.GetString("openscreen_header")


    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' This runs on both check and uncheck, so unchecking falls back to German.
        If RadioButton2.Checked = True Then
            Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-US")
        Else

            Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("de-DE")

        End If

        Label1.Text = LocRM.GetString("openscreen_systemsusage")
        Label3.Text = LocRM.GetString("openscreen_headline")
        Me.Text = LocRM.GetString("openscreen_header")
        Label5.Text = LocRM.GetString("openscreen_usage")
        Button1.Text = LocRM.GetString("openscreen_button_start")

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        Mainmenu.Show()

    End Sub

    ''' <summary>
    ''' Reads a value under HKEY_LOCAL_MACHINE. It returns an empty string when the subkey is
    ''' absent.
    ''' </summary>
    Function RegWertFrage(ByVal pfad As String, ByVal wert As String) As String

        Dim key As RegistryKey
        key = Registry.LocalMachine
        Dim reg As RegistryKey

        reg = key.OpenSubKey(pfad)

        If reg IsNot Nothing Then
            RegWertFrage = reg.GetValue(wert)
            reg.Close()
        Else
            RegWertFrage = ""
        End If

        key.Close()

    End Function
End Class
