''' <summary>
''' Checks the log file that each shot writes while CheckBox1 is ticked, and the second form that
''' shows it. A shot appends a block headed by the Bildnummer, then one line per ticked valve, the
''' main flash, any secondary flash earlier than the main flash, and the camera lag. Then it counts
''' the Bildnummer up by one.
''' </summary>
Public Class LogTests

    <Fact>
    Public Sub ShotAppendsAnEntryForTheTickedValvesAndCountsUp()
        Using r As New Rig()
            Dim f As Form1 = r.Form
            f.CheckBox1.Checked = True
            ' Without a Bildnummer the box refuses to stay ticked and the form asks for a number.
            Assert.False(f.CheckBox1.Checked)
            Assert.StartsWith("Bitte zuerst eine Bildnummer eintragen", f.Nachrichten.Text)

            ' Only valves 1 and 10 stay ticked, so each block holds just those two valve lines.
            For Each c In {f.cbxVentil2, f.cbxVentil3, f.cbxVentil4, f.cbxVentil5, f.cbxVentil6, f.cbxVentil7, f.cbxVentil8, f.cbxVentil9}
                c.Checked = False
            Next
            f.Bem10.Text = "rot"
            f.Bildnummer.Text = "41"
            f.CheckBox1.Checked = True
            f.btnAusloesen.PerformClick()
            f.btnAusloesen.PerformClick()

            ' Two shots starting from 41 leave 43 and two blocks; the lines of the first block are
            ' read by position.
            Assert.Equal("43", f.Bildnummer.Text)
            Dim log As String() = File.ReadAllLines(r.InFolder("Log-Datei.txt"))
            Assert.Equal(2, log.Count(Function(l) l.Contains("Bildnummer:")))
            Assert.Contains("Bildnummer: 41", log(0))
            ' An untouched note reads Neues Setup; the note set to rot appears on valve 10's line.
            Assert.Equal(" 1 Ventil-Nr:  1    Sz: 100" & vbTab & " Oz: 80" & vbTab & " Bemerkung: Neues Setup", log(1))
            Assert.Equal("10 Ventil-Nr: 1    Sz: 1000" & vbTab & " Oz: 80" & vbTab & " Bemerkung: rot", log(2))
            Assert.Equal("Hauptblitz: " & vbTab & "600", log(4))
            Assert.Equal("Kameralag: " & vbTab & "60", log(5))
        End Using
    End Sub

    ''' <summary>A secondary flash is logged only when it comes before the main flash.</summary>
    <Fact>
    Public Sub OnlyEarlierSecondaryFlashesAreLogged()
        Using r As New Rig()
            Dim f As Form1 = r.Form
            f.txtBlitz2.Text = "599"
            f.txtBlitz3.Text = "600"
            f.Bildnummer.Text = "1"
            f.CheckBox1.Checked = True
            f.btnAusloesen.PerformClick()
            Dim log As String = File.ReadAllText(r.InFolder("Log-Datei.txt"))
            ' 599 comes before the main flash at 600 and is logged; 600 equals it and is left out.
            Assert.Contains("       Blitz2: " & vbTab & "599", log)
            Assert.DoesNotContain("Blitz3", log)
        End Using
    End Sub


    <Fact>
    Public Sub LogWindowShowsTheLogFileAndReloadsIt()
        ' Form2 reads Log-Datei.txt from the program's folder, not the start folder, so the test
        ' writes that file itself and deletes it in Finally; before the file is written, the
        ' button only reports that there is no log file.
        Dim exeLog As String = Path.Combine(Global.TricklerGUI.My.MyProject.Application.Info.DirectoryPath, "Log-Datei.txt")
        Using r As New Rig()
            File.WriteAllText(r.InFolder("Log-Datei.txt"), "")
            r.Form.btnTextdatei.PerformClick()
            Assert.Equal("Es gibt noch keine Log-Datei.", r.Form.Nachrichten.Text)

            File.WriteAllText(exeLog, "Bildnummer: 7" & vbLf)
            Dim log As Form2 = Global.TricklerGUI.My.MyProject.Forms.Form2
            Try
                r.Form.btnTextdatei.PerformClick()
                Assert.True(log.Visible)
                Assert.Equal("Bildnummer: 7" & vbLf, log.RichTextBox1.Text)
                ' The caret sits at the end of the text; Reload picks up appended lines, and Close
                ' hides Form2 while Form1 stays shown.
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
