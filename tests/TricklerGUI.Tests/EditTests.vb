''' <summary>
''' Drives Form1's editing controls directly, with no board opened, and checks how the fields
''' recompute one another. The ±10 buttons, the flash buttons and the mouse wheel change a value,
''' and the end label beside it follows. A cleared valve box locks its row. The valve selectors wrap
''' between 1 and 5 and take the colour of the palette button for their number. Entering the group
''' boxes shows their hint texts.
''' </summary>
Public Class EditTests

    <Fact>
    Public Sub ButtonsAndWheelChangeTheTimingsAndTheEndTime()
        Using r As New Rig()
            Dim f As Form1 = r.Form
            f.btnPlusZehn3.PerformClick()
            Assert.Equal("310", f.txtStart3.Text)
            ' The end label is start plus opening time, 310 + 80 = 390.
            Assert.Equal("390", f.lblADD3.Text)
            f.btnMinZehn7.PerformClick()
            Assert.Equal("690", f.txtStart7.Text)
            ' Button54 and Button55 step the main flash by 10 each way: 600 up to 610, then down
            ' twice to 590.
            f.Button54.PerformClick()
            Assert.Equal("610", f.txtBlitz1.Text)
            f.Button55.PerformClick()
            f.Button55.PerformClick()
            Assert.Equal("590", f.txtBlitz1.Text)

            ' One wheel notch of 120 adds 1 to the opening time, 80 to 81, and the end label
            ' follows, 200 + 81 = 281; downward the value stops at 0.
            Rig.Wheel(f.txtOeffzeit2, 120)
            Assert.Equal("81", f.txtOeffzeit2.Text)
            Assert.Equal("281", f.lblADD2.Text)
            f.txtOeffzeit2.Text = "0"
            Rig.Wheel(f.txtOeffzeit2, -120)
            Assert.Equal("0", f.txtOeffzeit2.Text)
            Rig.Wheel(f.txtOeffzeit2, -120)
            Assert.Equal("0", f.txtOeffzeit2.Text)

            f.txtloopwait.Text = "5"
            ' The wait field has a floor of 5: the wheel won't take it lower, and leaving the
            ' field with 2 or with nothing puts 5 back.
            Rig.Wheel(f.txtloopwait, -120)
            Assert.Equal("5", f.txtloopwait.Text)
            f.txtloopwait.Text = "2"
            Rig.Raise(f.txtloopwait, "OnLeave", EventArgs.Empty)
            Assert.Equal("5", f.txtloopwait.Text)
            f.txtloopwait.Text = ""
            Rig.Raise(f.txtloopwait, "OnLeave", EventArgs.Empty)
            Assert.Equal("5", f.txtloopwait.Text)

            ' Neither button changes a start that is no number, and the end label keeps its last
            ' value, 400 + 80 = 480.
            f.txtStart4.Text = "abc"
            f.btnPlusZehn4.PerformClick()
            f.btnMinZehn4.PerformClick()
            Assert.Equal("abc", f.txtStart4.Text)
            Assert.Equal("480", f.lblADD4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearedValveBoxLocksItsRowAndTheNumberWraps()
        Using r As New Rig()
            Dim f As Form1 = r.Form
            f.cbxVentil4.Checked = False
            Assert.False(f.NudVentil4.Enabled)
            Assert.False(f.txtStart4.Enabled)
            Assert.False(f.txtOeffzeit4.Enabled)
            Assert.False(f.Bem4.Enabled)
            ' A cleared valve box disables the selector, start, opening time and note of that row,
            ' and greys the selector.
            Assert.Equal(Color.DarkGray.ToArgb(), f.NudVentil4.BackColor.ToArgb())
            f.cbxVentil4.Checked = True
            Assert.True(f.txtStart4.Enabled)

            ' Going from 5 to 6 wraps to 1, and 0 wraps to 5; each time the selector takes the
            ' colour of the palette button for its new value, Button59 for 1 and Button63 for 5.
            f.NudVentil5.Value = 5
            f.NudVentil5.Value = 6
            Assert.Equal(1D, f.NudVentil5.Value)
            Assert.Equal(f.Button59.BackColor.ToArgb(), f.NudVentil5.BackColor.ToArgb())
            f.NudVentil5.Value = 0
            Assert.Equal(5D, f.NudVentil5.Value)
            Assert.Equal(f.Button63.BackColor.ToArgb(), f.NudVentil5.BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub PaletteColourReachesTheSelectorsOfThatValve()
        Using r As New Rig()
            Dim f As Form1 = r.Form
            f.NudVentil2.Value = 3
            f.NudVentil8.Value = 3
            f.NudVentil9.Value = 2
            ' farben is called by hand after the palette colour changes: it paints every selector
            ' set to 3 with Button61's colour and leaves the one set to 2 in Button60's.
            f.Button61.BackColor = Color.Orchid
            f.farben()
            Assert.Equal(Color.Orchid.ToArgb(), f.NudVentil2.BackColor.ToArgb())
            Assert.Equal(Color.Orchid.ToArgb(), f.NudVentil8.BackColor.ToArgb())
            Assert.Equal(f.Button60.BackColor.ToArgb(), f.NudVentil9.BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub HintAreasShowTheirTexts()
        Using r As New Rig()
            Dim f As Form1 = r.Form
            Rig.Raise(f.GroupBox1, "OnEnter", EventArgs.Empty)
            Assert.StartsWith("Werte können durch Klick ins Feld und Mausrad", f.Nachrichten.Text)
            Rig.Raise(f.GroupBox2, "OnEnter", EventArgs.Empty)
            Assert.StartsWith("Ein Doppelklick auf die Öffnungszeit", f.Nachrichten.Text)
            Rig.Raise(f.GroupBox8, "OnEnter", EventArgs.Empty)
            Assert.StartsWith("Für jedes der fünf möglichen Ventile", f.Nachrichten.Text)
            Rig.Raise(f.GroupBox10, "OnEnter", EventArgs.Empty)
            Assert.StartsWith("Hier können Bemerkungen", f.Nachrichten.Text)
            Rig.Raise(f.Bildnummer, "OnClick", EventArgs.Empty)
            Assert.StartsWith("Hier kannst die aktuelle Bildnummer", f.Nachrichten.Text)
        End Using
    End Sub
End Class
