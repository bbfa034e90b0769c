Public Class LogWindowTests

    <Fact>
    Public Sub LogWindowShowsTheLogFileAndReloadsIt()
        Dim exeLog As String = Path.Combine(Global.TricklerGUI.My.MyProject.Application.Info.DirectoryPath, "Log-Datei.txt")
        Using r As New Rig()
            r.Form.btnTextdatei.PerformClick()
            Assert.Equal("Es gibt noch keine Log-Datei.", r.Form.Nachrichten.Text)

            File.WriteAllText(r.InFolder("Log-Datei.txt"), "")
            File.WriteAllText(exeLog, "Bildnummer: 7" & vbLf)
            Dim log As Form2 = Global.TricklerGUI.My.MyProject.Forms.Form2
            Try
                r.Form.btnTextdatei.PerformClick()
                Assert.True(log.Visible)
                Assert.Equal("Bildnummer: 7" & vbLf, log.RichTextBox1.Text)
                Assert.Equal(log.RichTextBox1.Text.Length, log.RichTextBox1.SelectionStart)
                File.AppendAllText(exeLog, "Bildnummer: 8")
                log.btnAktualisieren.PerformClick()
                Assert.EndsWith("Bildnummer: 8", log.RichTextBox1.Text)
                log.btnSchliessen.PerformClick()
                Assert.False(log.Visible)
                Assert.True(r.Form.Visible)
            Finally
                log.Dispose()
                File.Delete(exeLog)
            End Try
        End Using
    End Sub
End Class
