Imports System.Reflection

' Drives the program's blocking dialogs from a timer, as a user would answer them.
Module Dialogs

    ''' <summary>Title and text of each message box that was answered, as "title|text".</summary>
    Public Messages As New List(Of String)
    ''' <summary>Each other modal window that was answered.</summary>
    Public Shown As New List(Of Form)

    ''' <summary>
    ''' Runs action while a timer answers every modal window it opens: a message box is recorded
    ''' and closed; any other window goes to answer, or is closed where there is none.
    ''' </summary>
    Sub Run(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing)
        Messages.Clear()
        Shown.Clear()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not (f.Modal AndAlso f.Visible) Then Continue For
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                                           Messages.Add(f.Text & "|" & CStr(text))
                                           f.Close()
                                       Else
                                           Shown.Add(f)
                                           If answer Is Nothing Then f.Close() Else answer(f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Opens the start screen, picks the language and presses Start.</summary>
    Function StartMainmenu(ByVal german As Boolean) As Mainmenu
        App.Forms.openscreen.Show()
        If german Then App.Forms.openscreen.RadioButton1.Checked = True Else App.Forms.openscreen.RadioButton2.Checked = True
        App.Forms.openscreen.Button1.PerformClick()
        Return App.Forms.Mainmenu
    End Function

    ''' <summary>Copies a workbook of tests/data into a new folder and returns its path.</summary>
    Function Workbook(ByVal name As String) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim target = Path.Combine(folder, name)
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "data", name), target)
        Return target
    End Function

    ''' <summary>Closes every window that a test left open and drops the default instances.</summary>
    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        App.Forms.openscreen = Nothing
        App.Forms.Mainmenu = Nothing
        App.Forms.Help = Nothing
        App.Forms.worksheetdisplay = Nothing
        App.Forms.Message = Nothing
    End Sub
End Module
