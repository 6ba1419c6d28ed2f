' A dialog whose caption, label and button text come from the WinFormStrings resources in the
' current UI culture, and which closes itself when its button is clicked.
Imports System.Windows.Forms

Public Class Message

    Dim Translation As Resources.ResourceManager = New Resources.ResourceManager("ExcelToCSVConverter.WinFormStrings", GetType(Message).Assembly)


    Private Sub Message_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption reuses the main menu header string rather than a message-specific one.
        Me.Text = Translation.GetString("mainmenu_header")
        Me.Label1.Text = Translation.GetString("message_label1")
        Me.Button1.Text = Translation.GetString("message_button1")

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
