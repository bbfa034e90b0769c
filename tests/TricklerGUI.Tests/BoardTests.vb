''' <summary>Jobs that talk to the board, with the port open on its stand-in.</summary>
Public Class BoardTests

    ''' <summary>
    ''' Ten groups of start;opening time;ticked flag, one per valve, then the main flash, two
    ''' further values and the camera lag, as the default setup sends them with valves 2 and 9
    ''' unticked; the tests append the shoot-now flag, a final number and the ## terminator.
    ''' </summary>
    Private Const Ticked As String = "100;80;1;200;80;0;300;80;1;400;80;1;500;80;1;600;80;1;700;80;1;800;80;1;900;80;0;1000;80;1;600;5000;5000;60;"

    ''' <summary>Valves 2 and 9 unticked: they send 0 and add nothing to the total time.</summary>
    Private Shared Sub UntickTwo(f As Form1)
        f.cbxVentil2.Checked = False
        f.cbxVentil9.Checked = False
    End Sub

    <Fact>
    Public Sub SendBuildsAndWritesTheCommand()
        Using r As New Rig()
            r.OnBoard()
            UntickTwo(r.Form)
            r.Form.btnSenden.PerformClick()
            ' Send puts 0 as the shoot-now flag, and the board and the Transmitted box get the
            ' same text.
            Assert.Equal(Ticked & "0;16968;##", r.Heard())
            Assert.Equal(Ticked & "0;16968;##", r.Form.Transmitted.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SendWithAFieldThatIsNoNumberSendsNothing()
        Using r As New Rig()
            r.OnBoard()
            r.Form.btnSenden.PerformClick()
            ' The first send and this Heard drain the line, so the empty check below sees only the
            ' second click.
            r.Heard()
            r.Form.txtBlitz3.Text = "x"
            r.Form.btnSenden.PerformClick()
            ' A field that isn't a number stops the send once the message is shown, so nothing
            ' reaches the board.
            Assert.StartsWith("Irgendwo keine Zahlen verwendet!!", r.Form.Nachrichten.Text)
            Assert.Equal("", r.Heard())
        End Using
    End Sub

    <Fact>
    Public Sub SendWithThePortClosedStillBuildsTheCommand()
        Using r As New Rig()
            r.OnBoard()
            ' One lamp click closes the port; the command is still built and shown, only not
            ' written.
            r.Form.Lamp.PerformClick()
            UntickTwo(r.Form)
            r.Form.btnSenden.PerformClick()
            Assert.Equal(Ticked & "0;16968;##", r.Form.Transmitted.Text)
            Assert.StartsWith("COM-Port geschlossen", r.Form.Nachrichten.Text)
            Assert.Equal("", r.Heard())
        End Using
    End Sub

    <Fact>
    Public Sub ShootNowSendsShootNowOneAndLogs()
        Using r As New Rig()
            r.OnBoard()
            UntickTwo(r.Form)
            r.Form.Bildnummer.Text = "5"
            ' With CheckBox1 ticked, the shot logs under the current Bildnummer and then counts it
            ' up, 5 to 6; its flag is 1 where Send puts 0.
            r.Form.CheckBox1.Checked = True
            r.Form.btnAusloesen.PerformClick()
            Assert.Equal(Ticked & "1;16968;##", r.Heard())
            Assert.Contains("Bildnummer: 5", File.ReadAllText(r.InFolder("Log-Datei.txt")))
            Assert.Equal("6", r.Form.Bildnummer.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PhotoSetupSendsTheSettingsThenF()
        Using r As New Rig()
            r.OnBoard()
            UntickTwo(r.Form)
            r.Form.btnFotosetup.PerformClick()
            ' Photo setup writes the same command as Send, flag 0, followed at once by the single
            ' letter F.
            Assert.Equal(Ticked & "0;16968;##F", r.Heard())
        End Using
    End Sub

    <Fact>
    Public Sub FlashSendsG()
        Using r As New Rig()
            r.OnBoard()
            r.Form.btnBlitz.PerformClick()
            ' Flash writes only G, with no settings, and notes a line ending in Blitz.
            Assert.Equal("G", r.Heard())
            Assert.EndsWith("Blitz" & vbNewLine, r.Form.Nachrichten.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ValveBoxesOpenWithTheirLetterAndCloseWithZ()
        Using r As New Rig()
            r.OnBoard()
            r.Form.CheckBox2.Checked = True
            ' Ticking a valve box turns it red and sends a letter at once, and unticking sends Z:
            ' CheckBox2 gives A and CheckBox6 gives E, so the board hears A, E, Z in order.
            Assert.Equal(Color.Red, r.Form.CheckBox2.ForeColor)
            r.Form.CheckBox6.Checked = True
            r.Form.CheckBox2.Checked = False
            Assert.Equal("AEZ", r.Heard())
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOnTheOpeningTimePulsesItsValve()
        Using r As New Rig()
            r.OnBoard()
            r.Form.NudVentil3.Value = 4
            r.Form.txtOeffzeit3.Text = "300"
            Dim watch = Diagnostics.Stopwatch.StartNew()
            ' The double click blocks for the opening time: D for the valve chosen in NudVentil3
            ' (4 gives D), then Z after 300 ms, which the stopwatch range checks.
            Rig.Raise(r.Form.txtOeffzeit3, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
            Assert.InRange(watch.ElapsedMilliseconds, 300, 5000)
            Assert.Equal("DZ", r.Heard())
            r.Form.txtOeffzeit3.Text = ""
            ' An empty opening time still pulses the valve, D then Z; how long it waits is not
            ' checked.
            Rig.Raise(r.Form.txtOeffzeit3, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
            Assert.Equal("DZ", r.Heard())
        End Using
    End Sub

    <Fact>
    Public Sub PhotoLoopStepsValvesSixToTenAndEndsAfterTheLastShot()
        Using r As New Rig()
            r.OnBoard()
            Dim f As Form1 = r.Form
            f.txtloopcount.Text = ""
            f.txtloopwait.Text = ""
            f.btnStartLoop.PerformClick()
            ' An empty loop count and wait fail the number check, so the port area stays enabled
            ' and nothing is sent.
            Assert.StartsWith("Irgendwo keine Zahlen verwendet!!", f.Nachrichten.Text)
            Assert.True(f.GroupBox9.Enabled)
            Assert.Equal("", r.Heard())
            f.txtloopcount.Text = "2"
            f.txtloopflash.Text = "5"
            f.txtSzeitPlus6.Text = "10"
            f.txtSzeitPlus10.Text = "3"
            f.btnStartLoop.PerformClick()
            ' Start sends H, then the full command with every valve ticked and flag 1; the final
            ' number is 16970 here, against 16968 with two valves unticked.
            Assert.Equal("H100;80;1;200;80;1;300;80;1;400;80;1;500;80;1;600;80;1;700;80;1;800;80;1;900;80;1;1000;80;1;600;5000;5000;60;1;16970;##", r.Heard())
            ' While the loop runs, the start button, the valve boxes and the port area are locked.
            Assert.False(f.btnStartLoop.Enabled)
            Assert.False(f.CheckBox2.Enabled)
            Assert.False(f.GroupBox9.Enabled)

            ' The empty wait has become 5, the field's floor.
            Assert.Equal("5", f.txtloopwait.Text)

            ' Status 4 from the board arms Timer1 for the next shot, with 6000 ms for a wait of 5,
            ' and lblLoopdowntime counts down from 5 by one on each Timer2 tick.
            r.Reply("4")
            Assert.True(f.Timer1.Enabled)
            Assert.Equal(6000, f.Timer1.Interval)
            Assert.Equal("5", f.lblLoopdowntime.Text)
            Rig.Raise(f.Timer2, "OnTick", EventArgs.Empty)
            Assert.Equal("4", f.lblLoopdowntime.Text)
            f.txtloopwait.Text = ""
            ' Timer1's tick resets the emptied wait to 5 and sends the next shot without H: valve
            ' 6 is shifted by its SzeitPlus field (600 to 610) and valve 10 by its own (1000 to
            ' 1003), the main flash by the loop flash (600 to 605), and the final number rises by
            ' the same 10 + 3 + 5, from 16970 to 16988.
            Rig.Raise(f.Timer1, "OnTick", EventArgs.Empty)
            Assert.Equal("5", f.txtloopwait.Text)
            Assert.Equal("100;80;1;200;80;1;300;80;1;400;80;1;500;80;1;610;80;1;700;80;1;800;80;1;900;80;1;1003;80;1;605;5000;5000;60;1;16988;##", r.Heard())
            Assert.Contains("Foto Nr. 2", f.Nachrichten.Text)

            ' Status 4 after the last of the two shots sends I, stops Timer1 and unlocks the
            ' controls.
            r.Reply("4")
            Assert.Equal("I", r.Heard())
            Assert.False(f.Timer1.Enabled)
            Assert.True(f.btnStartLoop.Enabled)
            Assert.True(f.CheckBox2.Enabled)
            Assert.True(f.GroupBox9.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LoopStopEndsTheLoopAtOnce()
        Using r As New Rig()
            r.OnBoard()
            Dim f As Form1 = r.Form
            f.txtStart8.Text = ""
            f.txtSzeitPlus7.Text = ""
            f.btnStartLoop.PerformClick()
            r.Reply("4")
            ' Stop cancels both timers at once and unlocks the start button and the port list;
            ' Reset then enables the shoot button again.
            f.btnLoopStop.PerformClick()
            Assert.False(f.Timer1.Enabled)
            Assert.False(f.Timer2.Enabled)
            Assert.True(f.btnStartLoop.Enabled)
            Assert.True(f.COMPortsBox.Enabled)
            Assert.StartsWith("Loop gestoppt", f.Nachrichten.Text)
            f.btnAusloesen.Enabled = False
            f.btnReset.PerformClick()
            Assert.True(f.btnAusloesen.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BoardStatusCodesShowOnTheForm()
        Using r As New Rig()
            r.OnBoard()
            Dim f As Form1 = r.Form
            ' Codes as the board answers them: 1 turns the send lamp green; 2 turns it red and
            ' adds Daten falsch; 3 turns it yellow and locks the shoot button; 7 and plain text
            ' change nothing; 4 adds Vorgang beendet and unlocks the button.
            r.Reply("1")
            Assert.Equal(Color.Green, f.Send_lamp.BackColor)
            r.Reply("2")
            Assert.Equal(Color.Red, f.Send_lamp.BackColor)
            Assert.EndsWith("Daten falsch" & vbNewLine, f.Nachrichten.Text)
            r.Reply("3")
            Assert.Equal(Color.Yellow, f.Send_lamp.BackColor)
            Assert.False(f.btnAusloesen.Enabled)
            r.Reply("7")
            r.Reply("Hallo")
            Assert.Equal(Color.Yellow, f.Send_lamp.BackColor)
            Assert.False(f.btnAusloesen.Enabled)
            r.Reply("4")
            Assert.EndsWith("Vorgang beendet" & vbNewLine, f.Nachrichten.Text)
            Assert.True(f.btnAusloesen.Enabled)

            f.Bildnummer.Text = "20"
            f.CheckBox1.Checked = True
            ' Heard drains the line, so the next check sees only what code 5 makes the form send.
            r.Heard()
            ' Code 5 shoots as the button does: the full command with flag 1, plus a log entry;
            ' code 6 then notes Fotosetup and counts the Bildnummer up once more.
            r.Reply("5")
            Assert.StartsWith("Trigger gedrückt", f.Nachrichten.Text)
            Assert.EndsWith(";1;16970;##", r.Heard())
            Assert.Contains("Bildnummer: 20", File.ReadAllText(r.InFolder("Log-Datei.txt")))
            Dim number As String = f.Bildnummer.Text
            r.Reply("6")
            Assert.EndsWith("Fotosetup" & vbNewLine, f.Nachrichten.Text)
            Assert.Equal(CInt(number) + 1, CInt(f.Bildnummer.Text))
        End Using
    End Sub

    <Fact>
    Public Sub LampTogglesThePortAndTheDeviceButtons()
        Using r As New Rig()
            r.OnBoard()
            Dim f As Form1 = r.Form
            Assert.Equal("ON", f.Lamp.Text)
            Assert.Equal(Color.LightGreen, f.Lamp.BackColor)
            ' One lamp click shows OFF in indian red and locks the device buttons; a second click
            ' unlocks them, and Flash reaches the board again.
            f.Lamp.PerformClick()
            Assert.Equal("OFF", f.Lamp.Text)
            Assert.Equal(Color.IndianRed, f.Lamp.BackColor)
            Assert.False(f.btnAusloesen.Enabled)
            Assert.False(f.btnBlitz.Enabled)
            f.Lamp.PerformClick()
            Assert.Equal("ON", f.Lamp.Text)
            Assert.True(f.btnFotosetup.Enabled)
            f.btnBlitz.PerformClick()
            Assert.Equal("G", r.Heard())

            ' With no ports listed, activating the form marks the port area indian red and asks
            ' for the board to be plugged in and the red area double clicked.
            f.COMPortsBox.Items.Clear()
            Rig.Raise(f, "OnActivated", EventArgs.Empty)
            Assert.Equal(Color.IndianRed, f.GroupBox9.BackColor)
            Assert.StartsWith("Arduino anschliessen und Doppelklick in den roten Bereich !!", f.Nachrichten.Text)
        End Using
    End Sub
End Class
