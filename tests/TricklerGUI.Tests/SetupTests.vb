''' <summary>
''' Checks the setup files. Save writes 67 lines to save/&lt;name&gt;.txt and lists the name in
''' ComboBox1, and selecting a listed name loads it back. Load reports an empty name, a missing file
''' or a file that doesn't parse. Closing the form stores the current name in
''' lastsetup/Setup-Datei.txt. Each test runs in Rig's fresh folder, so the save folder holds only
''' what the test writes.
''' </summary>
Public Class SetupTests

    <Fact>
    Public Sub SaveWritesTheSixtySevenLinesAndListsTheName()
        Using r As New Rig()
            r.Form.ComboBox1.Text = ""
            r.Form.btnSave.PerformClick()
            ' An empty name writes nothing and asks for one.
            Assert.StartsWith("Bitte einen Dateinamen eingeben", r.Form.Nachrichten.Text)

            r.Form.ComboBox1.Text = "Krone"
            r.Form.txtStart2.Text = "222"
            r.Form.Bem3.Text = "blau"
            r.Form.NudVentil4.Value = 4
            r.Form.cbxVentil5.Checked = False
            r.Form.txtSzeitPlus10.Text = "7"
            r.Form.btnSave.PerformClick()

            ' Positions checked here: 1 second start, 12 third note, 20 first opening time, 33
            ' fourth selector, 40 main flash, 44 a palette colour as its ARGB integer, 51 the
            ' fifth valve box as True or False, 66 the last SzeitPlus field.
            Dim lines As String() = File.ReadAllLines(r.InFolder("save", "Krone.txt"))
            Assert.Equal(67, lines.Length)
            Assert.Equal("222", lines(1))
            Assert.Equal("blau", lines(12))
            Assert.Equal("80", lines(20))
            Assert.Equal("4", lines(33))
            Assert.Equal("600", lines(40))
            Assert.Equal(Color.IndianRed.ToArgb().ToString(), lines(44))
            Assert.Equal("False", lines(51))
            Assert.Equal("7", lines(66))
            Assert.Contains("Krone", r.Form.ComboBox1.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
            Assert.Equal("Krone", r.Form.ComboBox1.Text)
        End Using
    End Sub

    ''' <summary>Every one of the 67 values comes back where it was saved from.</summary>
    <Fact>
    Public Sub LoadBringsBackEveryFieldColourAndValveBox()
        Using r As New Rig()
            ' Each text field gets a distinct number from 7 up, the selectors cycle through 1 to
            ' 5, every third valve box is ticked and Button62 gets an odd colour, so any value
            ' that comes back in the wrong place shows.
            Dim boxes = AllTextFields(r.Form)
            For i As Integer = 0 To boxes.Count - 1
                boxes(i).Text = (i + 7).ToString()
            Next
            Dim nuds = {r.Form.NudVentil1, r.Form.NudVentil2, r.Form.NudVentil3, r.Form.NudVentil4, r.Form.NudVentil5,
                        r.Form.NudVentil6, r.Form.NudVentil7, r.Form.NudVentil8, r.Form.NudVentil9, r.Form.NudVentil10}
            For i As Integer = 0 To 9
                nuds(i).Value = i Mod 5 + 1
            Next
            Dim cbxs = {r.Form.cbxVentil1, r.Form.cbxVentil2, r.Form.cbxVentil3, r.Form.cbxVentil4, r.Form.cbxVentil5,
                        r.Form.cbxVentil6, r.Form.cbxVentil7, r.Form.cbxVentil8, r.Form.cbxVentil9, r.Form.cbxVentil10}
            For i As Integer = 0 To 9
                cbxs(i).Checked = (i Mod 3 = 0)
            Next
            r.Form.Button62.BackColor = Color.FromArgb(255, 1, 2, 3)
            r.Form.ComboBox1.Text = "Alles"
            r.Form.btnSave.PerformClick()

            Dim before As String() = File.ReadAllLines(r.InFolder("save", "Alles.txt"))
            For Each b In boxes
                b.Text = "0"
            Next
            For Each n In nuds
                n.Value = 5
            Next
            For Each c In cbxs
                c.Checked = True
            Next
            r.Form.Button62.BackColor = Color.White

            ' Setting the index to -1 first makes the next selection a change, and that change is
            ' what loads the file.
            r.Form.ComboBox1.SelectedIndex = -1
            r.Form.ComboBox1.SelectedIndex = r.Form.ComboBox1.Items.IndexOf("Alles")
            For i As Integer = 0 To boxes.Count - 1
                Assert.Equal((i + 7).ToString(), boxes(i).Text)
            Next
            For i As Integer = 0 To 9
                Assert.Equal(CDec(i Mod 5 + 1), nuds(i).Value)
                Assert.Equal(i Mod 3 = 0, cbxs(i).Checked)
            Next
            Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb(), r.Form.Button62.BackColor.ToArgb())
            ' NudVentil4 is set to 4, so it takes Button62's loaded colour; the selector colours
            ' are therefore redone after loading.
            Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb(), r.Form.NudVentil4.BackColor.ToArgb())

            r.Form.btnSave.PerformClick()
            ' Saving again writes the same 67 lines, so loading and saving match for these values.
            Assert.Equal(before, File.ReadAllLines(r.InFolder("save", "Alles.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub LoadWithoutNameOrFileSaysSo()
        Using r As New Rig()
            r.Form.ComboBox1.Text = ""
            ' Button52 loads the named file.
            r.Form.Button52.PerformClick()
            Assert.StartsWith("Bitte einen Dateinamen auswählen", r.Form.Nachrichten.Text)

            r.Form.ComboBox1.Text = "Fehlt"
            r.Form.Button52.PerformClick()
            ' A name with no file sets up the default and says so; a file of 67 lines of x fails,
            ' and the message names the setup.
            Assert.StartsWith("Ein neues Setup erstellt.", r.Form.Nachrichten.Text)

            File.WriteAllLines(r.InFolder("save", "Kaputt.txt"), Enumerable.Repeat("x", 67))
            r.Form.ComboBox1.Text = "Kaputt"
            r.Form.Button52.PerformClick()
            Assert.StartsWith("Kaputt nicht geladen!!!", r.Form.Nachrichten.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingRemembersTheNameForTheNextStart()
        Using r As New Rig()
            r.Form.ComboBox1.Text = "Zuletzt"
            ' Closing puts the name on the first line of lastsetup/Setup-Datei.txt.
            r.Form.Close()
            Assert.Equal("Zuletzt", File.ReadAllLines(r.InFolder("lastsetup", "Setup-Datei.txt"))(0))
        End Using
    End Sub

    ''' <summary>The text fields of a setup, in no particular order.</summary>
    Private Shared Function AllTextFields(f As Form1) As List(Of TextBox)
        Return New List(Of TextBox) From {
            f.txtStart1, f.txtStart2, f.txtStart3, f.txtStart4, f.txtStart5, f.txtStart6, f.txtStart7, f.txtStart8, f.txtStart9, f.txtStart10,
            f.Bem1, f.Bem2, f.Bem3, f.Bem4, f.Bem5, f.Bem6, f.Bem7, f.Bem8, f.Bem9, f.Bem10,
            f.txtOeffzeit1, f.txtOeffzeit2, f.txtOeffzeit3, f.txtOeffzeit4, f.txtOeffzeit5, f.txtOeffzeit6, f.txtOeffzeit7, f.txtOeffzeit8, f.txtOeffzeit9, f.txtOeffzeit10,
            f.txtBlitz1, f.txtFotolag, f.txtBlitz2, f.txtBlitz3, f.txtloopcount, f.txtloopflash, f.txtloopwait,
            f.txtSzeitPlus6, f.txtSzeitPlus7, f.txtSzeitPlus8, f.txtSzeitPlus9, f.txtSzeitPlus10}
    End Function
End Class
