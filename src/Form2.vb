' Log viewer window: it loads Log-Datei.txt from the application's folder into RichTextBox1 and
' scrolls to the end, and its close button returns to Form1 by hiding this form rather than
' closing it.
Imports Microsoft.VisualBasic
Imports TricklerGUI.My
Public Class Form2

    Private Sub btnschliessen_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Form1.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Load runs only the first time this form instance is shown; because closing only hides it,
    ''' later openings show the old text until Aktualisieren rereads the file with the same steps.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.SelectAll()
        RichTextBox1.Clear()
        Dim strFile1 As String = My.Application.Info.DirectoryPath & "\Log-Datei.txt"
        RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(strFile1)
        ' Placing the caret at the end of the text and scrolling to it brings the end of the log
        ' into view.
        RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
        RichTextBox1.ScrollToCaret()

    End Sub

    Private Sub btnAktualisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAktualisieren.Click
        RichTextBox1.SelectAll()
        RichTextBox1.Clear()
        Dim strFile1 As String = My.Application.Info.DirectoryPath & "\Log-Datei.txt"
        RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(strFile1)
        RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
        RichTextBox1.ScrollToCaret()
    End Sub

End Class
