' Shows the worksheet names as radio buttons so the user can pick one, and hands the chosen entry
' to Mainmenu. SetReceive must run before the form loads, because Load reads the list's Count.
' Load resets the sizes, grows them per sheet, and adds one button per entry in list order.
' Button1_Click maps the checked button back to the list by that same position.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms

Public Class worksheetdisplay
    Dim allExelsheets As ArrayList


    Private Sub worksheetdisplay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Translation As System.Resources.ResourceManager = New System.Resources.ResourceManager("ExcelToCSVConverter.WinFormStrings", GetType(openscreen).Assembly)
        Me.Text = Translation.GetString("worksheetdisplay_header")
        Me.Button1.Text = Translation.GetString("worksheetdisplay_button1")
        Me.Label1.Text = Translation.GetString("worksheetdisplay_label1")
        Me.Height = 165
        Me.Panel1.Height = 35
        For Each c As Control In Me.Panel1.Controls
            If TypeName(c) = "RadioButton" Then
                Me.Panel1.Controls.Clear()
                Me.Panel1.Controls.Remove(c)
            End If
        Next
        ' Each sheet adds 20 to the form height and 25 to the panel height, so 3 sheets give a
        ' form of 225 and a panel of 110.
        setFormSize(allExelsheets.Count)
        For counter as integer = 0  To allexelsheets.Count -1
            dim radiobutton1 as new radiobutton
            Panel1.Controls.Add(radiobutton1)
            with radiobutton1
                .Name = allExelsheets(counter)
                ' Buttons sit 25 pixels apart, matching the panel's growth per sheet; counter 2
                ' lands at y=70.
                .Location = New Point(40,20 +(25 * counter))
                .TabStop = False
                ' Only the label is cleaned, so "My Sheet$" shows as "My Sheet" while Name keeps
                ' the raw entry.
                .Text = removeSymbols(allExelsheets(counter).ToString).TrimEnd("$")
                .Width = 150
                ' Preselecting the first sheet means a click without any change still picks it.
                If counter = 0 Then .Checked = True
            End  With
        Next
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim counter As Integer = 0
        ' The counter assumes the radio buttons are in the same order as allExelsheets.
        For Each item In (From itm In Me.Panel1.Controls.OfType(Of RadioButton)())
            If item.Checked = True Then
                Mainmenu.SetReceiveExcelsheet = allExelsheets(counter)
            End If
            counter += 1
        Next
        Me.Panel1.Controls.Clear()
        Me.Close()
    End Sub
    Public Sub SetReceive(Value As ArrayList)
        allExelsheets = Value
    End Sub
    Private Sub setFormSize(numberofworksheets)
        For counter As Integer =1 To numberofworksheets
            Me.Height += 20
            Me.Panel1.Height += 25
        Next
    End Sub
    ''' <summary>
    ''' Keeps letters, digits and whitespace, and drops every character .NET classes as a symbol or
    ''' punctuation.
    ''' </summary>
    Private Function removeSymbols(origstring As String)
        Dim strBuilder As New StringBuilder()
        For Each c As Char In origstring
            If Not (Char.IsSymbol(c) OrElse Char.IsPunctuation(c)) Then
                strBuilder.Append(c)
            End If
        Next
        Return strBuilder.ToString()
    End Function
End Class
