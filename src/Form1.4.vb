' Turns the form's valve and flash settings into a per-image log entry, sends single-letter
' commands over the serial port, and keeps the ten valve rows' controls coloured and enabled to
' match their checkboxes. It also resets every field to a default setup and stops a running photo
' loop. All of these methods work on form-level fields and controls rather than on parameters. The
' log reads values such as vent1 to vent10 and Blitz1 to Blitz3, so those must already hold the
' current settings when it runs. The Fotosetup handler depends on order: it triggers btnSenden
' before sending its own command.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when CheckBox1 is ticked and Bildnummer holds a number. It appends one block per
    ''' image to a text file and then advances the image counter. For example, if Bildnummer shows
    ''' "12", the block is headed with 12 and the box afterwards shows 13. The counter advances even
    ''' when writing is skipped or fails.
    ''' </summary>
    Private Sub log()


        ' The plain And evaluates both operands. IsNumeric also accepts decimals, and CInt then
        ' rounds to even, so "12.5" becomes 12 and "12.7" becomes 13.
        If CheckBox1.Checked = True And IsNumeric(Bildnummer.Text) Then
            bild = CInt(Bildnummer.Text)

            ' When empfangen equals 6, nothing is written, but the counter below still increments.
            If empfangen = 6 Then

            Else

                ' The relative path resolves against the process's current working directory, one
                ' level up, so the file's location depends on where the program was started.
                Dim pfad As String = "..\Log-Datei.txt"
                Dim fs As FileStream
                Dim sw As StreamWriter
                Try
                    ' FileMode.Append creates the file if it is absent and positions at its end,
                    ' so each call adds a new block after earlier ones.
                    fs = New FileStream(pfad, FileMode.Append)
                    sw = New StreamWriter(fs)
                    ' The header uses the text exactly as typed, not the parsed bild value.
                    sw.WriteLine("............................. Bildnummer: " & Bildnummer.Text & "..................................")
                    ' A valve line is written only when its number is above zero, so unused rows
                    ' drop out of the log. Each line carries the row index, the valve number, the
                    ' Sz and Oz values and the remark text, separated by tabs.
                    If vent1 > 0 Then sw.WriteLine(" 1 Ventil-Nr:  " & vent1 & "    Sz: " & sZeit1 & vbTab & " Oz: " & öZeit1 & vbTab & " Bemerkung: " & Bem1.Text)
                    If vent2 > 0 Then sw.WriteLine(" 2 Ventil-Nr:  " & vent2 & "    Sz: " & sZeit2 & vbTab & " Oz: " & öZeit2 & vbTab & " Bemerkung: " & Bem2.Text)
                    If vent3 > 0 Then sw.WriteLine(" 3 Ventil-Nr:  " & vent3 & "    Sz: " & sZeit3 & vbTab & " Oz: " & öZeit3 & vbTab & " Bemerkung: " & Bem3.Text)
                    If vent4 > 0 Then sw.WriteLine(" 4 Ventil-Nr:  " & vent4 & "    Sz: " & sZeit4 & vbTab & " Oz: " & öZeit4 & vbTab & " Bemerkung: " & Bem4.Text)
                    If vent5 > 0 Then sw.WriteLine(" 5 Ventil-Nr:  " & vent5 & "    Sz: " & sZeit5 & vbTab & " Oz: " & öZeit5 & vbTab & " Bemerkung: " & Bem5.Text)
                    If vent6 > 0 Then sw.WriteLine(" 6 Ventil-Nr:  " & vent6 & "    Sz: " & sZeit6 & vbTab & " Oz: " & öZeit6 & vbTab & " Bemerkung: " & Bem6.Text)
                    If vent7 > 0 Then sw.WriteLine(" 7 Ventil-Nr:  " & vent7 & "    Sz: " & sZeit7 & vbTab & " Oz: " & öZeit7 & vbTab & " Bemerkung: " & Bem7.Text)
                    If vent8 > 0 Then sw.WriteLine(" 8 Ventil-Nr:  " & vent8 & "    Sz: " & sZeit8 & vbTab & " Oz: " & öZeit8 & vbTab & " Bemerkung: " & Bem8.Text)
                    If vent9 > 0 Then sw.WriteLine(" 9 Ventil-Nr:  " & vent9 & "    Sz: " & sZeit9 & vbTab & " Oz: " & öZeit9 & vbTab & " Bemerkung: " & Bem9.Text)
                    ' The label has one space fewer than rows 1 to 9 so the two-digit row index
                    ' keeps the columns aligned.
                    If vent10 > 0 Then sw.WriteLine("10 Ventil-Nr: " & vent10 & "    Sz: " & sZeit10 & vbTab & " Oz: " & öZeit10 & vbTab & " Bemerkung: " & Bem10.Text)
                    sw.WriteLine(" ")
                    sw.WriteLine("Hauptblitz: " & vbTab & Blitz1)
                    ' A secondary flash is listed only when its value is below Blitz1. For
                    ' example, with Blitz1 at 600 and Blitz2 at 5000, no Blitz2 line appears.
                    If Blitz2 < Blitz1 Then sw.WriteLine("       Blitz2: " & vbTab & Blitz2)
                    If Blitz3 < Blitz1 Then sw.WriteLine("       Blitz3: " & vbTab & Blitz3)
                    sw.WriteLine("Kameralag: " & vbTab & Kamera)
                    sw.WriteLine(" ")
                    ' Closing the StreamWriter flushes the buffered text and also closes the
                    ' underlying FileStream. Without this call the block may never reach the disk.
                    sw.Close()

                Catch ex As Exception
                    ' Replaces the whole message box contents rather than appending to them.
                    Nachrichten.Text = "LOG nicht gesichert!!!" & vbNewLine
                End Try
            End If
            bild = bild + 1
            ' Assigns an Integer to a String property, relying on implicit conversion.
            Bildnummer.Text = bild
        End If
    End Sub
    ''' <summary>
    ''' Bound to btnFotosetup despite its name. btnSenden's Click is raised synchronously first, via
    ''' PerformClick, and only if that button can currently be selected. After that the "F" command
    ''' goes out.
    ''' </summary>
    Private Sub Button67_Click(sender As System.Object, e As System.EventArgs) Handles btnFotosetup.Click

        btnSenden.PerformClick()
        If (COMPort.IsOpen = True) Then
            Try

                ' SerialPort.Write encodes the string with the port's encoding and sends it. It
                ' can throw, for example on a write timeout, which the Catch reports.
                COMPort.Write("F")

            Catch ex As Exception
                ' Any exception during the write is shown in a modal message box, so execution
                ' waits until the user dismisses it.
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else
            ' Nothing is sent when the port is closed; the user is told to open it and retry.
            Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbNewLine & "und nochmal probieren." & vbNewLine
        End If

    End Sub

    ''' <summary>
    ''' Sends the "G" command directly, without first triggering btnSenden.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles btnBlitz.Click
        If (COMPort.IsOpen = True) Then
            Try

                COMPort.Write("G")

            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else
            ' The colour is reset here and again below, so the closed-port text is black as well.
            Nachrichten.ForeColor = Color.Black
            Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbNewLine & "und nochmal probieren." & vbNewLine
        End If
        ' This runs whether the send succeeded, failed or was skipped. "Blitz" is therefore
        ' appended even after the closed-port notice.
        Nachrichten.ForeColor = Color.Black
        ' AppendText adds to the existing text instead of replacing it, so a closed port leaves
        ' both lines visible.
        Nachrichten.AppendText("Blitz" & vbNewLine)
    End Sub

    ''' <summary>
    ''' Refreshes all ten valve rows in the same way, then marks Send_lamp. Each row's selector
    ''' takes the back colour of Button59 to Button63 for values 1 to 5. Values outside 1 to 5 leave
    ''' the previous colour in place. An unchecked row's checkbox disables its selector, start
    ''' field, open-time field and remark, and greys the selector. For example, NudVentil3 = 4 with
    ''' cbxVentil3 ticked shows Button62's colour; with it unticked, the selector shows DarkGray.
    ''' </summary>
    Public Sub farben()
        ' Selector values 1 to 5 map in order to Button59, Button60, Button61, Button62 and
        ' Button63, so changing a button's colour changes the colour every row using that value
        ' shows.
        If NudVentil1.Value = 1 Then
            NudVentil1.BackColor = Button59.BackColor
        End If
        If NudVentil1.Value = 2 Then
            NudVentil1.BackColor = Button60.BackColor
        End If
        If NudVentil1.Value = 3 Then
            NudVentil1.BackColor = Button61.BackColor
        End If
        If NudVentil1.Value = 4 Then
            NudVentil1.BackColor = Button62.BackColor
        End If
        If NudVentil1.Value = 5 Then
            NudVentil1.BackColor = Button63.BackColor
        End If
        ' A row's editing controls follow its checkbox, so only ticked rows can be edited.
        If cbxVentil1.Checked = True Then
            NudVentil1.Enabled = True
        Else
            NudVentil1.Enabled = False
        End If
        ' This grey override must stay after the palette checks, so an unticked row ends up grey
        ' whatever value it holds.
        If cbxVentil1.Checked <> True Then
            NudVentil1.BackColor = Color.DarkGray
        End If
        If cbxVentil1.Checked = True Then
            txtStart1.Enabled = True
        Else
            txtStart1.Enabled = False
        End If
        If cbxVentil1.Checked = True Then
            txtOeffzeit1.Enabled = True
        Else
            txtOeffzeit1.Enabled = False
        End If
        If cbxVentil1.Checked = True Then
            Bem1.Enabled = True
        Else
            Bem1.Enabled = False
        End If
        '------------------------
        If NudVentil2.Value = 1 Then
            NudVentil2.BackColor = Button59.BackColor
        End If
        If NudVentil2.Value = 2 Then
            NudVentil2.BackColor = Button60.BackColor
        End If
        If NudVentil2.Value = 3 Then
            NudVentil2.BackColor = Button61.BackColor
        End If
        If NudVentil2.Value = 4 Then
            NudVentil2.BackColor = Button62.BackColor
        End If
        If NudVentil2.Value = 5 Then
            NudVentil2.BackColor = Button63.BackColor
        End If
        If cbxVentil2.Checked = True Then
            NudVentil2.Enabled = True
        Else
            NudVentil2.Enabled = False
        End If
        If cbxVentil2.Checked <> True Then
            NudVentil2.BackColor = Color.DarkGray
        End If
        If cbxVentil2.Checked = True Then
            txtStart2.Enabled = True
        Else
            txtStart2.Enabled = False
        End If
        If cbxVentil2.Checked = True Then
            txtOeffzeit2.Enabled = True
        Else
            txtOeffzeit2.Enabled = False
        End If
        If cbxVentil2.Checked = True Then
            Bem2.Enabled = True
        Else
            Bem2.Enabled = False
        End If
        '-------------
        If NudVentil3.Value = 1 Then
            NudVentil3.BackColor = Button59.BackColor
        End If
        If NudVentil3.Value = 2 Then
            NudVentil3.BackColor = Button60.BackColor
        End If
        If NudVentil3.Value = 3 Then
            NudVentil3.BackColor = Button61.BackColor
        End If
        If NudVentil3.Value = 4 Then
            NudVentil3.BackColor = Button62.BackColor
        End If
        If NudVentil3.Value = 5 Then
            NudVentil3.BackColor = Button63.BackColor
        End If
        If cbxVentil3.Checked = True Then
            NudVentil3.Enabled = True
        Else
            NudVentil3.Enabled = False
        End If
        If cbxVentil3.Checked <> True Then
            NudVentil3.BackColor = Color.DarkGray
        End If
        If cbxVentil3.Checked = True Then
            txtStart3.Enabled = True
        Else
            txtStart3.Enabled = False
        End If
        If cbxVentil3.Checked = True Then
            txtOeffzeit3.Enabled = True
        Else
            txtOeffzeit3.Enabled = False
        End If
        If cbxVentil3.Checked = True Then
            Bem3.Enabled = True
        Else
            Bem3.Enabled = False
        End If

        '------------
        If NudVentil4.Value = 1 Then
            NudVentil4.BackColor = Button59.BackColor
        End If
        If NudVentil4.Value = 2 Then
            NudVentil4.BackColor = Button60.BackColor
        End If
        If NudVentil4.Value = 3 Then
            NudVentil4.BackColor = Button61.BackColor
        End If
        If NudVentil4.Value = 4 Then
            NudVentil4.BackColor = Button62.BackColor
        End If
        If NudVentil4.Value = 5 Then
            NudVentil4.BackColor = Button63.BackColor
        End If
        If cbxVentil4.Checked = True Then
            NudVentil4.Enabled = True
        Else
            NudVentil4.Enabled = False
        End If
        If cbxVentil4.Checked <> True Then
            NudVentil4.BackColor = Color.DarkGray
        End If
        If cbxVentil4.Checked = True Then
            txtStart4.Enabled = True
        Else
            txtStart4.Enabled = False
        End If
        If cbxVentil4.Checked = True Then
            txtOeffzeit4.Enabled = True
        Else
            txtOeffzeit4.Enabled = False
        End If
        If cbxVentil4.Checked = True Then
            Bem4.Enabled = True
        Else
            Bem4.Enabled = False
        End If

        '------
        If NudVentil5.Value = 1 Then
            NudVentil5.BackColor = Button59.BackColor
        End If
        If NudVentil5.Value = 2 Then
            NudVentil5.BackColor = Button60.BackColor
        End If
        If NudVentil5.Value = 3 Then
            NudVentil5.BackColor = Button61.BackColor
        End If
        If NudVentil5.Value = 4 Then
            NudVentil5.BackColor = Button62.BackColor
        End If
        If NudVentil5.Value = 5 Then
            NudVentil5.BackColor = Button63.BackColor
        End If
        If cbxVentil5.Checked = True Then
            NudVentil5.Enabled = True
        Else
            NudVentil5.Enabled = False
        End If
        If cbxVentil5.Checked <> True Then
            NudVentil5.BackColor = Color.DarkGray
        End If
        If cbxVentil5.Checked = True Then
            txtStart5.Enabled = True
        Else
            txtStart5.Enabled = False
        End If
        If cbxVentil5.Checked = True Then
            txtOeffzeit5.Enabled = True
        Else
            txtOeffzeit5.Enabled = False
        End If
        If cbxVentil5.Checked = True Then
            Bem5.Enabled = True
        Else
            Bem5.Enabled = False
        End If

        '---------
        If NudVentil6.Value = 1 Then
            NudVentil6.BackColor = Button59.BackColor
        End If
        If NudVentil6.Value = 2 Then
            NudVentil6.BackColor = Button60.BackColor
        End If
        If NudVentil6.Value = 3 Then
            NudVentil6.BackColor = Button61.BackColor
        End If
        If NudVentil6.Value = 4 Then
            NudVentil6.BackColor = Button62.BackColor
        End If
        If NudVentil6.Value = 5 Then
            NudVentil6.BackColor = Button63.BackColor
        End If
        If cbxVentil6.Checked = True Then
            NudVentil6.Enabled = True
        Else
            NudVentil6.Enabled = False
        End If
        If cbxVentil6.Checked <> True Then
            NudVentil6.BackColor = Color.DarkGray
        End If
        If cbxVentil6.Checked = True Then
            txtStart6.Enabled = True
        Else
            txtStart6.Enabled = False
        End If
        If cbxVentil6.Checked = True Then
            txtOeffzeit6.Enabled = True
        Else
            txtOeffzeit6.Enabled = False
        End If
        If cbxVentil6.Checked = True Then
            Bem6.Enabled = True
        Else
            Bem6.Enabled = False
        End If
        '------------------
        If NudVentil7.Value = 1 Then
            NudVentil7.BackColor = Button59.BackColor
        End If
        If NudVentil7.Value = 2 Then
            NudVentil7.BackColor = Button60.BackColor
        End If
        If NudVentil7.Value = 3 Then
            NudVentil7.BackColor = Button61.BackColor
        End If
        If NudVentil7.Value = 4 Then
            NudVentil7.BackColor = Button62.BackColor
        End If
        If NudVentil7.Value = 5 Then
            NudVentil7.BackColor = Button63.BackColor
        End If
        If cbxVentil7.Checked = True Then
            NudVentil7.Enabled = True
        Else
            NudVentil7.Enabled = False
        End If
        If cbxVentil7.Checked <> True Then
            NudVentil7.BackColor = Color.DarkGray
        End If
        If cbxVentil7.Checked = True Then
            txtStart7.Enabled = True
        Else
            txtStart7.Enabled = False
        End If
        If cbxVentil7.Checked = True Then
            txtOeffzeit7.Enabled = True
        Else
            txtOeffzeit7.Enabled = False
        End If
        If cbxVentil7.Checked = True Then
            Bem7.Enabled = True
        Else
            Bem7.Enabled = False
        End If
        '----------------
        If NudVentil8.Value = 1 Then
            NudVentil8.BackColor = Button59.BackColor
        End If
        If NudVentil8.Value = 2 Then
            NudVentil8.BackColor = Button60.BackColor
        End If
        If NudVentil8.Value = 3 Then
            NudVentil8.BackColor = Button61.BackColor
        End If
        If NudVentil8.Value = 4 Then
            NudVentil8.BackColor = Button62.BackColor
        End If
        If NudVentil8.Value = 5 Then
            NudVentil8.BackColor = Button63.BackColor
        End If
        If cbxVentil8.Checked = True Then
            NudVentil8.Enabled = True
        Else
            NudVentil8.Enabled = False
        End If
        If cbxVentil8.Checked <> True Then
            NudVentil8.BackColor = Color.DarkGray
        End If
        If cbxVentil8.Checked = True Then
            txtStart8.Enabled = True
        Else
            txtStart8.Enabled = False
        End If
        If cbxVentil8.Checked = True Then
            txtOeffzeit8.Enabled = True
        Else
            txtOeffzeit8.Enabled = False
        End If
        If cbxVentil8.Checked = True Then
            Bem8.Enabled = True
        Else
            Bem8.Enabled = False
        End If

        ' Row 9 follows the same pattern as rows 1 to 8.
        If NudVentil9.Value = 1 Then
            NudVentil9.BackColor = Button59.BackColor
        End If
        If NudVentil9.Value = 2 Then
            NudVentil9.BackColor = Button60.BackColor
        End If
        If NudVentil9.Value = 3 Then
            NudVentil9.BackColor = Button61.BackColor
        End If
        If NudVentil9.Value = 4 Then
            NudVentil9.BackColor = Button62.BackColor
        End If
        If NudVentil9.Value = 5 Then
            NudVentil9.BackColor = Button63.BackColor
        End If
        If cbxVentil9.Checked = True Then
            NudVentil9.Enabled = True
        Else
            NudVentil9.Enabled = False
        End If
        If cbxVentil9.Checked <> True Then
            NudVentil9.BackColor = Color.DarkGray
        End If
        If cbxVentil9.Checked = True Then
            txtStart9.Enabled = True
        Else
            txtStart9.Enabled = False
        End If
        If cbxVentil9.Checked = True Then
            txtOeffzeit9.Enabled = True
        Else
            txtOeffzeit9.Enabled = False
        End If
        If cbxVentil9.Checked = True Then
            Bem9.Enabled = True
        Else
            Bem9.Enabled = False
        End If
        ' Row 10 follows the same pattern.
        If NudVentil10.Value = 1 Then
            NudVentil10.BackColor = Button59.BackColor
        End If
        If NudVentil10.Value = 2 Then
            NudVentil10.BackColor = Button60.BackColor
        End If
        If NudVentil10.Value = 3 Then
            NudVentil10.BackColor = Button61.BackColor
        End If
        If NudVentil10.Value = 4 Then
            NudVentil10.BackColor = Button62.BackColor
        End If
        If NudVentil10.Value = 5 Then
            NudVentil10.BackColor = Button63.BackColor
        End If
        If cbxVentil10.Checked = True Then
            NudVentil10.Enabled = True
        Else
            NudVentil10.Enabled = False
        End If
        If cbxVentil10.Checked <> True Then
            NudVentil10.BackColor = Color.DarkGray
        End If
        If cbxVentil10.Checked = True Then
            txtStart10.Enabled = True
        Else
            txtStart10.Enabled = False
        End If
        If cbxVentil10.Checked = True Then
            txtOeffzeit10.Enabled = True
        Else
            txtOeffzeit10.Enabled = False
        End If
        If cbxVentil10.Checked = True Then
            Bem10.Enabled = True
        Else
            Bem10.Enabled = False
        End If

        ' Set at the end of every refresh, regardless of which rows changed.
        Send_lamp.BackColor = Color.LightSkyBlue

    End Sub


    ''' <summary>
    ''' Loads a default setup into every field. Start times rise in steps of 100, from 100 to 1000.
    ''' All open times are 80, and every selector is set to 1. The palette buttons get fixed
    ''' colours. Selectors are not recoloured here; farben copies the palette colours onto them when
    ''' it runs.
    ''' </summary>
    Private Sub Neu()
        ' Numbers are assigned to Text properties through implicit conversion, so each box
        ' receives the digits as a string.
        txtStart1.Text = 100
        txtStart2.Text = 200
        txtStart3.Text = 300
        txtStart4.Text = 400
        txtStart5.Text = 500
        txtStart6.Text = 600
        txtStart7.Text = 700
        txtStart8.Text = 800
        txtStart9.Text = 900
        txtStart10.Text = 1000
        ' Only the first remark carries a label; the other nine are emptied.
        Bem1.Text = "Neues Setup"
        Bem2.Text = ""
        Bem3.Text = ""
        Bem4.Text = ""
        Bem5.Text = ""
        Bem6.Text = ""
        Bem7.Text = ""
        Bem8.Text = ""
        Bem9.Text = ""
        Bem10.Text = ""
        txtOeffzeit1.Text = 80
        txtOeffzeit2.Text = 80
        txtOeffzeit3.Text = 80
        txtOeffzeit4.Text = 80
        txtOeffzeit5.Text = 80
        txtOeffzeit6.Text = 80
        txtOeffzeit7.Text = 80
        txtOeffzeit8.Text = 80
        txtOeffzeit9.Text = 80
        txtOeffzeit10.Text = 80
        ' Every selector is set to 1, so after the next farben call each ticked row shows
        ' Button59's colour.
        NudVentil1.Value = 1
        NudVentil2.Value = 1
        NudVentil3.Value = 1
        NudVentil4.Value = 1
        NudVentil5.Value = 1
        NudVentil6.Value = 1
        NudVentil7.Value = 1
        NudVentil8.Value = 1
        NudVentil9.Value = 1
        NudVentil10.Value = 1
        ' Blitz2 and Blitz3 default well above Blitz1. If they reach the log with these values,
        ' they would fail its "below Blitz1" check and be left out.
        txtBlitz1.Text = 600
        txtFotolag.Text = 60
        txtBlitz2.Text = 5000
        txtBlitz3.Text = 5000
        txtloopcount.Text = 10
        txtloopflash.Text = 1
        txtloopwait.Text = 10
        txtSzeitPlus6.Text = 0
        txtSzeitPlus7.Text = 0
        txtSzeitPlus8.Text = 0
        txtSzeitPlus9.Text = 0
        txtSzeitPlus10.Text = 0
        ' These colours feed farben's mapping: value 1 is AliceBlue, and values 2 to 5 follow in
        ' button order.
        Button59.BackColor = Color.AliceBlue
        Button60.BackColor = Color.BurlyWood
        Button61.BackColor = Color.IndianRed
        Button62.BackColor = Color.LightGoldenrodYellow
        Button63.BackColor = Color.LightSeaGreen
        ' Shows the same label as the first remark in the setup selector.
        ComboBox1.Text = "Neues Setup"


    End Sub

    ''' <summary>
    ''' Ends a photo loop by clearing loopFoto and loopflash and stopping both timers. The command
    ''' buttons, checkboxes, group box and port list are re-enabled only when the port is open. With
    ''' a closed port, those controls stay in whatever state they had. Lamp is enabled in either
    ''' case.
    ''' </summary>
    Private Sub btnLoopStop_Click(sender As System.Object, e As System.EventArgs) Handles btnLoopStop.Click
        loopFoto = False
        loopflash = 0
        Nachrichten.Text = "Loop gestoppt" & vbNewLine
        ' Setting Enabled to False stops further Tick events from either timer, so no further loop
        ' steps are scheduled after this.
        Timer1.Enabled = False
        Timer2.Enabled = False
        If (COMPort.IsOpen = True) Then
            btnStartLoop.Enabled = True
            btnAusloesen.Enabled = True
            btnSenden.Enabled = True
            btnBlitz.Enabled = True
            btnFotosetup.Enabled = True
            CheckBox2.Enabled = True
            CheckBox3.Enabled = True
            CheckBox4.Enabled = True
            CheckBox5.Enabled = True
            CheckBox6.Enabled = True
            GroupBox9.Enabled = True
            COMPortsBox.Enabled = True

        End If
        ' Outside the port check, so Lamp becomes usable even when the port is closed.
        Lamp.Enabled = True
    End Sub
End Class
