''' <summary>
''' Checks what a start in an empty folder creates: the lastsetup and save folders, and the default
''' setup Neues Setup with its starting values. It also checks that a restart selects and loads the
''' name stored at close. Both saved names appear in the list after the restart, so the save folder
''' is read at start.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FreshFolderGetsItsFoldersAndTheDefaultSetup()
        Using r As New Rig()
            Assert.True(Directory.Exists(r.InFolder("lastsetup")))
            Assert.True(Directory.Exists(r.InFolder("save")))
            Assert.Equal("Neues Setup", r.Form.ComboBox1.Text)
            Assert.Equal("100", r.Form.txtStart1.Text)
            Assert.Equal("1000", r.Form.txtStart10.Text)
            Assert.Equal("80", r.Form.txtOeffzeit5.Text)
            Assert.Equal("180", r.Form.lblADD1.Text)
            Assert.Equal("600", r.Form.txtBlitz1.Text)
            Assert.Equal(Color.LightSeaGreen.ToArgb(), r.Form.Button63.BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub SavedNameIsSelectedAndLoadedAtTheNextStart()
        Using r As New Rig()
            r.Form.ComboBox1.Text = "Tropfen"
            r.Form.txtStart3.Text = "333"
            r.Form.btnSave.PerformClick()
            r.Form.ComboBox1.Text = "Anderes"
            r.Form.btnSave.PerformClick()
            r.Form.ComboBox1.Text = "Tropfen"
            ' Restart closes the form, which stores Tropfen, and opens a new default instance in
            ' the same folder.
            r.Restart()
            Assert.Equal("Tropfen", File.ReadAllLines(r.InFolder("lastsetup", "Setup-Datei.txt"))(0))
            Assert.Equal("Tropfen", r.Form.ComboBox1.Text)
            Assert.Equal(2, r.Form.ComboBox1.Items.Count)
            Assert.Equal("333", r.Form.txtStart3.Text)
        End Using
    End Sub
End Class
