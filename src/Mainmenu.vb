Imports System.Data.OleDb
Public Class Mainmenu

    ''' <summary>
    ''' Strings are looked up by key in the assembly that contains openscreen.
    ''' </summary>
    Dim Translation As New Resources.ResourceManager("ExcelToCSVConverter.WinFormStrings", GetType(openscreen).Assembly)
    
    ''' <summary>
    ''' exceptionsmessenger is set during a run, and every Finally copies it into exceptionoccured.
    ''' Button3_Click resets it first, so a flag from an earlier run is overwritten when a new
    ''' conversion starts.
    ''' </summary>
    Dim exceptionoccured As Boolean = False
    Dim exceptionsmessenger As Boolean = False
    Dim listExelsheets As ArrayList = New ArrayList()

    ''' <summary>
    ''' ExcelToCSV reads this after the sheet selection dialog closes and takes it as the chosen
    ''' sheet name.
    ''' </summary>
    Public Shared Property SetReceiveExcelsheet As String


#Region "Initialisation"

    Private Sub Mainmenu_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = Translation.GetString("mainmenu_header")
        Label1.Text = Translation.GetString("mainmenu_label1")
        Label2.Text = Translation.GetString("mainmenu_label2")
        Label3.Text = Translation.GetString("mainmenu_label3")
        Label4.Text = Translation.GetString("mainmenu_label4")

        Button1.Text = Translation.GetString("mainmenu_button1")
        Button2.Text = Translation.GetString("mainmenu_button2")
        Button3.Text = Translation.GetString("mainmenu_button3")
        Button4.Text = Translation.GetString("mainmenu_button4")

        RichTextBox1.Text = Translation.GetString("mainmenu_richtextbox1")

        RadioButton1.Text = Translation.GetString("mainmenu_RadioButton1")
        RadioButton2.Text = Translation.GetString("mainmenu_RadioButton2")
        CheckBox1.Text = Translation.GetString("mainmenu_checkbox1label")
        CheckBox1.Checked = True
        CheckBox2.Text = Translation.GetString("mainmenu_checkbox2label")
        CheckBox3.Text = Translation.GetString("mainmenu_checkbox3label")

        ' Semicolon is the default delimiter.
        RadioButton1.Checked = True

        'Im Notfall Auskommentieren weil es ist nicht getestet 
        Me.Cursor = Cursors.Default

    End Sub

#End Region

#Region "Control Buttons"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'Für den Fall das der openScreen noch offen ist
        openscreen.Close()
        'Das geöffnete MSGfenster schließen
        Message.Close()
        'Das Hilfefenster schließen 
        Help.Close()
        worksheetdisplay.Close()
        'Und zum Schluss das Mainmenu schließen
        Me.Close()

    End Sub

#End Region

#Region "Open File Dialog to choose excel file"
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Dim openFileDialog As OpenFileDialog = New OpenFileDialog()
        Dim strExtension As String
        Dim strPathName As String

        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""

        openFileDialog.Filter = Translation.GetString("mainmenu_openfilefilter")

        openFileDialog.Title = Translation.GetString("mainmenu_openfiledialog")
        ' The dialog result is not checked. On cancel FileName is empty, the extension test fails,
        ' and Button3 is disabled again.
        openFileDialog.ShowDialog()
        Button3.Enabled = True

        strPathName = openFileDialog.FileName
        strExtension = System.IO.Path.GetExtension(strPathName)

        ' Only these four exact spellings pass. A mixed-case extension such as ".Xlsx" is
        ' rejected.
        If strExtension <> ".xls" And strExtension <> ".xlsx" _
            And strExtension <> ".XLS" And strExtension <> ".XLSX" Then
            Button3.Enabled = False
            TextBox2.Text = ""
            TextBox3.Text = ""
            MsgBox(Translation.GetString("mainmenu_error1content"), MsgBoxStyle.Exclamation, Translation.GetString("mainmenu_error1header"))
            'Im Notfall Auskommentieren weil es ist nicht getestet 
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        TextBox1.Text = openFileDialog.FileName
    End Sub
#End Region

#Region "Function to convert the selected *.xls to *.csv"

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click

        Dim strPathName As String = TextBox1.Text
        Dim splittedCSV As String = ""
        Dim newCSVname As String

        'nur zur Sicherheit leeren damit die fehler nicht doppelt bzw. falsch angezeigt werden
        TextBox2.Text = ""
        TextBox3.Text = ""
        exceptionsmessenger = False

        Try
            If strPathName = String.Empty Then
                MsgBox(Translation.GetString("mainmenu_error1content"), MsgBoxStyle.Information, Translation.GetString("mainmenu_error1header"))
                TextBox1.Focus()
            Else
                ' Button3 stays disabled after a run until Button2 enables it again with a new
                ' file selection.
                Button3.Enabled = False
                newCSVname = ExcelToCSV(strPathName)

                ' Re-encoding runs only when CheckBox1 is unchecked. CheckBox1 starts checked, so
                ' by default the file stays UTF-8.
                If CheckBox1.Checked = False And newCSVname <> "" Then
                    subConvertFromUTF8(newCSVname)
                End If

                ' ExcelToCSV returns Nothing on failure. In VB, Nothing <> "" is False, so
                ' failures take the clearing branch. exceptionoccured here also reflects the
                ' re-encoding step above it.
                If newCSVname <> "" And exceptionoccured = False Then
                    If CheckBox2.Checked Then
                        'If a split has to be done then perform split
                        splittedCSV = splitCSV(newCSVname)
                    End If

                    Dim messenger As New Message
                    messenger.FormBorderStyle = FormBorderStyle.FixedDialog

                    ' splittedCSV is the directory of the parts, so the dialog shows it with a
                    ' trailing backslash.
                    If splittedCSV <> "" Then
                        messenger.Label2.Text = splittedCSV & "\"
                        messenger.ShowDialog()
                        TextBox2.Text = splittedCSV & "\"
                        TextBox3.Text = Translation.GetString("mainmenu_splitCSVstring")
                    Else
                        messenger.Label2.Text = newCSVname
                        messenger.ShowDialog()
                        TextBox2.Text = System.IO.Path.GetDirectoryName(newCSVname)
                        TextBox3.Text = System.IO.Path.GetFileName(newCSVname)
                    End If
                Else
                    'Alle Felder leeren
                    TextBox1.Text = ""
                    TextBox2.Text = ""
                    TextBox3.Text = ""
                End If
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(Translation.GetString("mainmenu_commonerror") & ": " & vbCrLf & ex.Message)
            exceptionsmessenger = True
        Finally
            exceptionoccured = exceptionsmessenger
        End Try
    End Sub

#End Region

#Region "Convert UTF8 to normal ASCII"
    Sub subConvertFromUTF8(ByVal strPathName As String)
        'The filenames of the original input csv file and the temp file for the first conversion
        Dim strPathNameTMP As String = System.IO.Path.GetDirectoryName(strPathName) & "\" & Replace(System.IO.Path.GetFileName(strPathName), ".csv", "-noutf8.csv")

        'Delete the temp file if it exists
        Try
            If System.IO.File.Exists(strPathNameTMP) Then
                System.IO.File.Delete(strPathNameTMP)
            End If
        Catch e As Exception
            Me.Cursor = Cursors.Default
            MsgBox(Translation.GetString("mainmenu_deleteerrorcontent"), MsgBoxStyle.Exclamation, Translation.GetString("mainmenu_deleteerrorheader"))
            exceptionsmessenger = True
        Finally
            exceptionoccured = exceptionsmessenger
        End Try

        'Read from input file uft-8 and write to temp file
        Dim sr As New System.IO.StreamReader(strPathName, System.Text.Encoding.UTF8)
        ' The append flag is True, so the temp file is deleted first. Otherwise old content would
        ' stay ahead of the new lines.
        Dim sw As New System.IO.StreamWriter(strPathNameTMP, True, System.Text.Encoding.Default)
        While sr.Peek >= 0
            ' Every line is rewritten with vbCrLf, so the output always uses CRLF line endings.
            Dim byteArray() As Byte = System.Text.Encoding.Default.GetBytes(sr.ReadLine() & vbCrLf)
            Dim strLine As String = System.Text.Encoding.Default.GetString(byteArray)
            sw.Write(strLine)
        End While
        sr.Close()
        sw.Close()

        'After that delete original file and rename the temp file
        Try
            If System.IO.File.Exists(strPathName) Then
                System.IO.File.Delete(strPathName)
            End If
            ' Rename fails if the target exists, so the original is deleted before the temp file
            ' takes its name.
            Rename(strPathNameTMP, strPathName)
        Catch e As Exception
            Me.Cursor = Cursors.Default
            MsgBox(Translation.GetString("mainmenu_commonerror") & ": " & vbCrLf & e.Message)
            exceptionsmessenger = True
        Finally
            exceptionoccured = exceptionsmessenger
        End Try
    End Sub
#End Region

#Region "Button 4 Call Help-Screen"
    'SUB FOR HELPBUTTON CALLS HELP FORM
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Help.Show()
    End Sub
#End Region

#Region "Functions to convert Excel to CSV"
    'Funktion zur Konvertierung einer XLS zu einer CSV Datei
    Private Function ExcelToCSV(ByVal strPathName)

        'Variablen Initialisieren
        Dim oleDBDataAdapter As New OleDbDataAdapter
        Dim dsData As New DataSet
        Dim dtSheetName As DataTable

        ' Excel Verbindungsstring (2007 extra 12.0)
        Dim excelConnectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "Data Source=" + strPathName + ";Extended Properties=""Excel 12.0 Xml;HDR=YES"""

        'Excel Verbindung wird aufgebaut
        Dim objConnection As New OleDbConnection(excelConnectionString)

        'Funktionsvariable
        Dim strSheetToBeExported As String
        Dim dr As DataRow

        'Neue Verbindung aufbauen
        Try
            objConnection.Open()

            If objConnection.State = ConnectionState.Closed Then
                MsgBox(Translation.GetString("mainmenu_error2content"), MsgBoxStyle.Information, Translation.GetString("mainmenu_error2header"))
                Return Nothing
            End If
        Catch e As Exception
            MsgBox(Translation.GetString("mainmenu_commonerror") & ": " & vbCrLf & e.Message)
            exceptionsmessenger = True
            Return Nothing
        Finally
            exceptionoccured = exceptionsmessenger
        End Try


        'Neues DataTable erstellen
        dtSheetName = New DataTable
        'Alle verfügbaren Tabellenblattnamen erfassen 
        dtSheetName = objConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
        ' Names left by an earlier run that failed before clearing the list are dropped first.
        listExelsheets.Clear()
        'Alle Tabellenblattnamen in eine Liste einfügen
        For Each dr In dtSheetName.Rows

            listExelsheets.Add(dr("TABLE_NAME").ToString())

        Next dr

        strSheetToBeExported = ""

        'Wenn mehr als ein Tabellenblatt im Dokument ist soll der Benutzer auswählen können welches
        'Tabellenblatt zu verwenden ist  
        If listExelsheets.Count > 1 Then
            SetReceiveExcelsheet = ""
            worksheetdisplay.SetReceive(listExelsheets)
            worksheetdisplay.ShowDialog()
            'Den Wert in der Form zu setzen hat nicht funktioniert aber damit können wir in der Form auf das Mainmenu zugreifen
            'und somit diverse elemente von diesem zu steuern
            strSheetToBeExported = SetReceiveExcelsheet
        Else
            ' With zero sheets, index 0 throws, and the Catch in Button3_Click reports it.
            strSheetToBeExported = listExelsheets(0)
        End If

        'Angewählter Tabellenname aus Liste in ComboBox wird geprüft, ob etwas ausgewählt wurde
        If strSheetToBeExported = "" Then
            MsgBox(Translation.GetString("mainmenu_error3content"), MsgBoxStyle.Exclamation, Translation.GetString("mainmenu_error3header"))
            listExelsheets.Clear()
            objConnection.Close()
            exceptionsmessenger = True
            Return Nothing
        End If

        'Alle Spalten aus der Excel Datei werde abgefragt und in Data-set gespeichert um sie im
        'folgenden Prozess zusammen zu fassen
        Dim oleDBCommand As New OleDbCommand("select * from [" + strSheetToBeExported + "]", objConnection)
        oleDBCommand.CommandType = CommandType.Text

        'Cursor to waiting and not changeable
        Me.Cursor = Cursors.WaitCursor

        'Dateiname für die CSV Datei bilden
        Dim strPathNameTMP As String = System.IO.Path.GetDirectoryName(strPathName) & _
            "\" & System.IO.Path.GetFileNameWithoutExtension(strPathName) & "_" & _
            removeSymbols(strSheetToBeExported).TrimEnd("$") & ".csv"

        Try
            If System.IO.File.Exists(strPathNameTMP) Then
                System.IO.File.Delete(strPathNameTMP)
            End If
        Catch e As Exception
            Me.Cursor = Cursors.Default
            MsgBox(Translation.GetString("mainmenu_deleteerrorcontent"), MsgBoxStyle.Exclamation, Translation.GetString("mainmenu_deleteerrorheader"))
            exceptionsmessenger = True
            Return Nothing
        Finally
            exceptionoccured = exceptionsmessenger
        End Try

        'Datei anlegen für den Schreichvorgang 
        Dim swS As New System.IO.StreamWriter(strPathNameTMP)

        'Grabbing the data
        oleDBDataAdapter.SelectCommand = oleDBCommand
        Try
            oleDBDataAdapter.Fill(dsData, "XLData")
        Catch
            ' A sheet that cannot be read leaves neither the CSV file nor the workbook open.
            swS.Close()
            objConnection.Close()
            Throw
        End Try
        Dim rowCount As Integer = dsData.Tables(0).Rows.Count
        Dim colCount As Integer = dsData.Tables(0).Columns.Count

        'Choose the correct delimeter
        Dim strDelim As String = ";"
        If RadioButton2.Checked Then
            strDelim = ","
        End If

        'CSV für die erste Zeile bauen - nur die Spaltennamen
        Dim currLine As String = ""
        For i As Integer = 0 To colCount - 1
            If i = colCount - 1 Then
                ' Umlauts are replaced only in the header. Data cells keep their characters.
                ' A quote inside a field is doubled, here and in the data rows.
                currLine += """" & replaceUmlaute(dsData.Tables(0).Columns(i).ColumnName).ToString().Trim().Replace("""", """""") & """"
            Else
                currLine += """" & replaceUmlaute(dsData.Tables(0).Columns(i).ColumnName).ToString().Trim().Replace("""", """""") & """" & strDelim
            End If
        Next
        'First Line in Datei Ausgeben bzw. Zeile
        swS.WriteLine(currLine)

        'Add data in CSV
        For intRow As Integer = 0 To rowCount - 1
            'CSV für Zeile bauen
            currLine = ""
            For i As Integer = 0 To colCount - 1
                If i = colCount - 1 Then
                    ' DBNull.ToString() gives "", so empty cells are written as "".
                    currLine += """" & dsData.Tables(0).Rows(intRow)(i).ToString().Trim().Replace("""", """""") & """"
                Else
                    currLine += """" & dsData.Tables(0).Rows(intRow)(i).ToString().Trim().Replace("""", """""") & """" & strDelim
                End If
            Next
            'Schreiben
            swS.WriteLine(currLine)
        Next

        'write the data in sheet
        swS.Close()

        Try
        Catch ex As Exception
            MsgBox(Translation.GetString("mainmenu_commonerror") & ": " & vbCrLf & ex.Message)
            Return Nothing
        End Try


        'Cleaning up
        oleDBCommand.Dispose()
        oleDBCommand = Nothing

        objConnection.Close()
        objConnection.Dispose()
        objConnection = Nothing

        dtSheetName.Dispose()
        dtSheetName = Nothing

        ' The list is a field, so it is cleared to let the next conversion start with no sheet
        ' names.
        listExelsheets.Clear()

        'Datei für die Rückgabe vorbereiten um weiterverarbeitbar zu sein
        ExcelToCSV = strPathNameTMP

    End Function

    'This sub replaces german umlaute to other letters, because the csv files are ascii encoded 
    Private Function replaceUmlaute(ByVal word As String)
        'replace in column names the umlaute
        ' Example: "Größe" becomes "Groesse" and "Übermaß" becomes "UEbermass".
        word = word.Replace("ä", "ae")
        word = word.Replace("ö", "oe")
        word = word.Replace("ü", "ue")
        word = word.Replace("Ä", "AE")
        word = word.Replace("Ö", "OE")
        word = word.Replace("Ü", "UE")
        word = word.Replace("ß", "ss")
        Return word
    End Function

    'Help function to create save file names
    Private Function removeSymbols(ByVal origstring As String)

        ' the string is supposed to hold only strings and numbers
        Dim sb As New System.Text.StringBuilder()

        For Each letter As Char In origstring
            ' checks each character if it is a valid symbol or punctuation.
            If Not (Char.IsSymbol(letter) OrElse Char.IsPunctuation(letter)) Then sb.Append(letter)
        Next

        Return (sb.ToString)
    End Function

#End Region

#Region "Function to split CSV file"
    Function splitCSV(ByVal strPathName As String)
        'The filenames to clean and group the input data of the different tables
        'seperately
        Dim di As New IO.DirectoryInfo(System.IO.Path.GetDirectoryName(strPathName))
        ' The directory is named after the CSV file without ".csv". CreateSubdirectory does not
        ' fail when the directory already exists.
        Dim diSub As IO.DirectoryInfo = di.CreateSubdirectory(Replace(System.IO.Path.GetFileName(strPathName), ".csv", ""))
        Dim strPathNameNext As String
        Dim strHeader As String
        Dim rowCount = 0
        strHeader = ""
        Dim strFileName = "file_" & rowCount & ".csv"
        Dim strPathNameTMP As String = diSub.FullName & "\" & strFileName
        Dim sw As IO.StreamWriter

        'delete file if is exists
        Try
            ' Only file_0 is deleted beforehand. Later parts are opened with StreamWriter(path),
            ' which overwrites them.
            If System.IO.File.Exists(strPathNameTMP) Then
                System.IO.File.Delete(strPathNameTMP)
            End If
        Catch e As Exception
            Me.Cursor = Cursors.Default
            MsgBox(Translation.GetString("mainmenu_deleteerrorcontent"), MsgBoxStyle.Exclamation, Translation.GetString("mainmenu_deleteerrorheader"))
            exceptionsmessenger = True
            Return Nothing
        Finally
            exceptionoccured = exceptionsmessenger
        End Try

        'Read the CSV in its encoding: UTF-8, or the default one that subConvertFromUTF8 wrote
        sw = New IO.StreamWriter(strPathNameTMP)
        Dim sr = New IO.StreamReader(strPathName, If(CheckBox1.Checked, System.Text.Encoding.UTF8, System.Text.Encoding.Default))

        While sr.Peek >= 0
            ' With the header box checked, the first line is kept in strHeader and written to file_0,
            ' and the line after it is written as the first data row. rowCount counts data rows
            ' only, so each part holds the header plus 500 rows.
            If rowCount = 0 Then
                If CheckBox3.Checked = True Then
                    strHeader = sr.ReadLine
                    sw.WriteLine(strHeader)
                End If
            End If

            sw.WriteLine(sr.ReadLine)
            rowCount += 1

            ' Parts are named by the number of rows written before them: file_0, file_500,
            ' file_1000. When the total is an exact multiple of 500, the last part holds only the
            ' header, or nothing at all.
            If rowCount Mod 500 = 0 Then
                If CheckBox3.Checked = True Then
                    sw.Close()
                    strFileName = "file_" & rowCount & ".csv"
                    strPathNameNext = diSub.FullName & "\" & strFileName
                    sw = New IO.StreamWriter(strPathNameNext)
                    sw.WriteLine(strHeader)
                Else
                    sw.Close()
                    strFileName = "file_" & rowCount & ".csv"
                    strPathNameNext = diSub.FullName & "\" & strFileName
                    sw = New IO.StreamWriter(strPathNameNext)
                End If
            End If
        End While
        sr.Close()

        sw.Close()

        ' With a header, this count excludes the header line.
        MessageBox.Show(rowCount & " " & Translation.GetString("mainmenu_message1"), Me.Text)

        splitCSV = diSub.FullName

    End Function

#End Region

#Region "CheckBox change methods"
    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Split parts need a header to repeat, so splitting switches the header box on. Unchecking
        ' split leaves it on.
        If CheckBox2.Checked = True Then
            CheckBox3.Checked = True
        End If
    End Sub

#End Region
   
End Class
