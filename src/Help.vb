Imports System.Windows.Forms

''' <summary>
''' Help window whose captions all come from the WinFormStrings resources; it has no logic of its
''' own beyond filling them in when it loads.
''' </summary>
Public Class Help

    ''' <summary>
    ''' Lookups use the thread's current UI culture at call time, so the start screen's language
    ''' choice applies here.
    ''' </summary>
    Dim Translation As Resources.ResourceManager = New Resources.ResourceManager("ExcelToCSVConverter.WinFormStrings", GetType(Help).Assembly)


    ''' <summary>
    ''' Runs once, when the form first loads, so the culture chosen on the start screen before the
    ''' window opened decides the language; changing the culture later does not relabel a Help
    ''' window that is already loaded.
    ''' </summary>
    Private Sub Help_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Translation.GetString("help_header")
        Me.Label1.Text = Translation.GetString("help_label1")
        Me.Label2.Text = Translation.GetString("help_label2")
        Me.Label3.Text = Translation.GetString("help_label3")
        Me.Label5.Text = Translation.GetString("help_label5")
        Me.RichTextBox1.Text = Translation.GetString("help_richtextbox1")
        Me.RichTextBox2.Text = Translation.GetString("help_richtextbox2")
        Me.RichTextBox3.Text = Translation.GetString("help_richtextbox3")
        Me.RichTextBox4.Text = Translation.GetString("help_richtextbox4")
        Me.TextBox1.Text = Translation.GetString("help_texbox1")

    End Sub
End Class
