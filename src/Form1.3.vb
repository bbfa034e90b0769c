' Saves and loads the form's timing setup as a text file with one value per line, named after the
' combo box entry, and builds the serial message that sends that setup over COMPort. The save
' handler writes 67 control values in a fixed order, and the load handler reads them back in
' exactly that order, so the two lists must always change together. After saving, the combo box is
' refilled from the files in the current directory. TText checks the timing boxes, copies them
' into form-level fields, applies the haken and loop flags and leaves the finished message in
' Transmitted.Text. The two send handlers set sofortBild before calling TText, because TText reads
' it, and then write that text to the port.
Imports System.IO
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the setup named in ComboBox1 into the controls; the file format is whatever the save
    ''' handler below writes.
    ''' </summary>
    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        ' ladebutton
        Dim fName As String
        Dim Ladedatei As IO.FileStream
        Dim sReader As IO.StreamReader

        ' An empty name skips all file access, but farben() at the end still runs.
        If ComboBox1.Text = "" Then
            Nachrichten.Text = "Bitte einen Dateinamen auswählen" & vbNewLine
        Else

            ' The name is relative, so the file is looked for in the process's current directory,
            ' the same directory the save handler lists.
            fName = ComboBox1.Text & ".txt"

            '********** lesen der textdatei  
            Try
                ' eine instanz des filestreams öffnen
                Ladedatei = New IO.FileStream(fName, FileMode.Open)
                ' If the FileStream constructor throws, Ladedatei stays Nothing, which the Finally
                ' block relies on.
                sReader = New IO.StreamReader(Ladedatei)

                ' lesen des streams bis zum Ende
                Do While sReader.Peek() <> -1
                    'Read the stuff

                    Dim fInhalt As String
                    ' One pass of this loop consumes 67 lines. A longer file repeats the whole
                    ' block, so later values overwrite earlier ones. An empty file skips the loop
                    ' and leaves every control as it was, with no message.
                    fInhalt = sReader.ReadLine
                    txtStart1.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart2.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart3.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart4.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart5.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart6.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart7.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart8.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart9.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtStart10.Text = fInhalt

                    'Beschreibungen
                    fInhalt = sReader.ReadLine
                    Bem1.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem2.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem3.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem4.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem5.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem6.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem7.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem8.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem9.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    Bem10.Text = fInhalt

                    'textboxen
                    fInhalt = sReader.ReadLine
                    txtOeffzeit1.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit2.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit3.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit4.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit5.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit6.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit7.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit8.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit9.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtOeffzeit10.Text = fInhalt

                    'numupdowns

                    fInhalt = sReader.ReadLine
                    ' The line is converted implicitly from String to Decimal; a value outside the
                    ' control's Minimum/Maximum makes NumericUpDown throw, which lands in the
                    ' general Catch below.
                    NudVentil1.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil2.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil3.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil4.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil5.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil6.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil7.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil8.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil9.Value = fInhalt
                    fInhalt = sReader.ReadLine
                    NudVentil10.Value = fInhalt

                    fInhalt = sReader.ReadLine
                    txtBlitz1.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtFotolag.Text = fInhalt

                    Dim Farbe1 As String
                    Dim Farbe2 As String
                    Dim Farbe3 As String
                    Dim Farbe4 As String
                    Dim Farbe5 As String

                    fInhalt = sReader.ReadLine
                    Farbe1 = fInhalt
                    fInhalt = sReader.ReadLine
                    Farbe2 = fInhalt
                    fInhalt = sReader.ReadLine
                    Farbe3 = fInhalt
                    fInhalt = sReader.ReadLine
                    Farbe4 = fInhalt
                    fInhalt = sReader.ReadLine
                    Farbe5 = fInhalt

                    ' Each colour line holds the signed ARGB integer written by the save handler,
                    ' converted implicitly to Integer for FromArgb; for example "-1" gives opaque
                    ' white.
                    Button59.BackColor = Color.FromArgb(Farbe1)
                    Button60.BackColor = Color.FromArgb(Farbe2)
                    Button61.BackColor = Color.FromArgb(Farbe3)
                    Button62.BackColor = Color.FromArgb(Farbe4)
                    Button63.BackColor = Color.FromArgb(Farbe5)
                    'checkboxen
                    fInhalt = sReader.ReadLine
                    ' The lines hold the "True"/"False" text the save handler writes for Checked,
                    ' converted implicitly back to Boolean.
                    cbxVentil1.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil2.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil3.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil4.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil5.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil6.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil7.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil8.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil9.Checked = fInhalt
                    fInhalt = sReader.ReadLine
                    cbxVentil10.Checked = fInhalt

                    ' wichtig für apa
                    fInhalt = sReader.ReadLine
                    ' These ten lines must stay in the same order as the last ten WriteLine calls
                    ' of the save handler.
                    txtBlitz2.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtBlitz3.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtloopcount.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtloopflash.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtloopwait.Text = fInhalt

                    fInhalt = sReader.ReadLine
                    txtSzeitPlus6.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtSzeitPlus7.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtSzeitPlus8.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtSzeitPlus9.Text = fInhalt
                    fInhalt = sReader.ReadLine
                    txtSzeitPlus10.Text = fInhalt

                Loop

                ' filestreams schließen
                sReader.Close()
            Catch ex As FileNotFoundException
                ' Nothing is created on disk here; the controls keep their current values, and
                ' they become the new setup once the save button writes them under this name.
                Nachrichten.Text = "Ein neues Setup erstellt." & vbNewLine
            Catch ex As Exception
                ' An unconvertible line ends up here. Fields assigned before the failing line keep
                ' their new values; the rest keep their old ones.
                Nachrichten.Text = ComboBox1.Text & " nicht geladen!!!" & vbNewLine
            Finally
                ' A line that fails to convert skips the Close above, so the file is closed here.
                If Ladedatei IsNot Nothing Then Ladedatei.Close()
            End Try
        End If
        ' Runs after every branch, including the empty-name case and failed loads.
        farben()

    End Sub


    ''' <summary>
    ''' Saves all controls to "&lt;ComboBox1.Text&gt;.txt", then rebuilds the combo box list from
    ''' the current directory.
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim Farbe1 As String
        Dim Farbe2 As String
        Dim Farbe3 As String
        Dim Farbe4 As String
        Dim Farbe5 As String

        ' ToArgb returns a signed Integer, so opaque colours give negative numbers; opaque white,
        ' for example, is stored as "-1", which the load handler passes back to FromArgb.
        Farbe1 = Button59.BackColor.ToArgb.ToString
        Farbe2 = Button60.BackColor.ToArgb.ToString
        Farbe3 = Button61.BackColor.ToArgb.ToString
        Farbe4 = Button62.BackColor.ToArgb.ToString
        Farbe5 = Button63.BackColor.ToArgb.ToString

        ' Starts as the bare name so that, if the name is empty, the length check at the end still
        ' sees length 0 and leaves the combo text alone.
        Dim fDateiName As String = ComboBox1.Text

        Dim Speicherdatei As IO.FileStream
        Dim sWriter As IO.StreamWriter

        ' abspeichern
        If ComboBox1.Text = "" Then
            Nachrichten.Text = "Bitte einen Dateinamen eingeben" & vbNewLine
        Else
            fDateiName = ComboBox1.Text & ".txt"

            Try
                ' diesmal ein FileStream zum Schreiben öffnen
                Speicherdatei = New IO.FileStream(fDateiName, IO.FileMode.Create)
                ' FileMode.Create overwrites an existing file of the same name entirely, so no old
                ' lines survive past the new ones.
                sWriter = New IO.StreamWriter(Speicherdatei)
                sWriter.WriteLine(txtStart1.Text)
                sWriter.WriteLine(txtStart2.Text)
                sWriter.WriteLine(txtStart3.Text)
                sWriter.WriteLine(txtStart4.Text)
                sWriter.WriteLine(txtStart5.Text)
                sWriter.WriteLine(txtStart6.Text)
                sWriter.WriteLine(txtStart7.Text)
                sWriter.WriteLine(txtStart8.Text)
                sWriter.WriteLine(txtStart9.Text)
                sWriter.WriteLine(txtStart10.Text)

                ' Beschreibungen

                sWriter.WriteLine(Bem1.Text)
                sWriter.WriteLine(Bem2.Text)
                sWriter.WriteLine(Bem3.Text)
                sWriter.WriteLine(Bem4.Text)
                sWriter.WriteLine(Bem5.Text)
                sWriter.WriteLine(Bem6.Text)
                sWriter.WriteLine(Bem7.Text)
                sWriter.WriteLine(Bem8.Text)
                sWriter.WriteLine(Bem9.Text)
                sWriter.WriteLine(Bem10.Text)

                ' textboxen
                sWriter.WriteLine(txtOeffzeit1.Text)
                sWriter.WriteLine(txtOeffzeit2.Text)
                sWriter.WriteLine(txtOeffzeit3.Text)
                sWriter.WriteLine(txtOeffzeit4.Text)
                sWriter.WriteLine(txtOeffzeit5.Text)
                sWriter.WriteLine(txtOeffzeit6.Text)
                sWriter.WriteLine(txtOeffzeit7.Text)
                sWriter.WriteLine(txtOeffzeit8.Text)
                sWriter.WriteLine(txtOeffzeit9.Text)
                sWriter.WriteLine(txtOeffzeit10.Text)

                ' numupdowns

                sWriter.WriteLine(NudVentil1.Value)
                ' Decimal values are written through the writer's default formatting and read back
                ' by implicit conversion in the load handler.
                sWriter.WriteLine(NudVentil2.Value)
                sWriter.WriteLine(NudVentil3.Value)
                sWriter.WriteLine(NudVentil4.Value)
                sWriter.WriteLine(NudVentil5.Value)
                sWriter.WriteLine(NudVentil6.Value)
                sWriter.WriteLine(NudVentil7.Value)
                sWriter.WriteLine(NudVentil8.Value)
                sWriter.WriteLine(NudVentil9.Value)
                sWriter.WriteLine(NudVentil10.Value)
                'farben
                sWriter.WriteLine(txtBlitz1.Text)
                sWriter.WriteLine(txtFotolag.Text)
                sWriter.WriteLine(Farbe1) ' farbnummern des buttons zur speicherung
                sWriter.WriteLine(Farbe2) ' farbnummern des buttons zur speicherung
                sWriter.WriteLine(Farbe3) ' farbnummern des buttons zur speicherung
                sWriter.WriteLine(Farbe4) ' farbnummern des buttons zur speicherung
                sWriter.WriteLine(Farbe5) ' farbnummern des buttons zur speicherung

                'checkboxen
                sWriter.WriteLine(cbxVentil1.Checked)
                ' Boolean WriteLine produces "True" or "False", the form the load handler converts
                ' back.
                sWriter.WriteLine(cbxVentil2.Checked)
                sWriter.WriteLine(cbxVentil3.Checked)
                sWriter.WriteLine(cbxVentil4.Checked)
                sWriter.WriteLine(cbxVentil5.Checked)
                sWriter.WriteLine(cbxVentil6.Checked)
                sWriter.WriteLine(cbxVentil7.Checked)
                sWriter.WriteLine(cbxVentil8.Checked)
                sWriter.WriteLine(cbxVentil9.Checked)
                sWriter.WriteLine(cbxVentil10.Checked)
                ' wichtig für apa
                sWriter.WriteLine(txtBlitz2.Text)
                sWriter.WriteLine(txtBlitz3.Text)


                sWriter.WriteLine(txtloopcount.Text)
                sWriter.WriteLine(txtloopflash.Text)
                sWriter.WriteLine(txtloopwait.Text)

                sWriter.WriteLine(txtSzeitPlus6.Text)
                sWriter.WriteLine(txtSzeitPlus7.Text)
                sWriter.WriteLine(txtSzeitPlus8.Text)
                sWriter.WriteLine(txtSzeitPlus9.Text)
                sWriter.WriteLine(txtSzeitPlus10.Text)

                ' Closing the writer also closes Speicherdatei and flushes the buffered lines to
                ' disk.
                sWriter.Close()                     ' Stream schließen
                Nachrichten.Text = ComboBox1.Text & " geschrieben" & vbNewLine

            Catch ex As Exception
                ' The list refresh below still runs after a failed or skipped save.
                Nachrichten.Text = ComboBox1.Text & " nicht gesichert!!!" & vbNewLine
            End Try
        End If
        ' combobox löschen und aktualisieren

        Dim fStrng As String = System.IO.Directory.GetCurrentDirectory()
        ' Lists every file in the current directory as full paths.
        Dim aFiles As String() = System.IO.Directory.GetFiles(fStrng)
        Dim sDatei As String
        Dim iLaenge As Integer
        Dim i As Integer
        Dim strLength As Integer
        Dim KurzName As Integer

        ' aktuelles verzeichnis feststellen und combobox updaten

        strLength = fStrng.Length + 1
        ' strLength is the directory path plus one character for the separator. Clearing first
        ' keeps the list from accumulating duplicates on each save.
        ComboBox1.Items.Clear()

        ' Example: directory "D:\daten" (length 8) gives strLength 9, so "D:\daten\Tropfen.txt"
        ' becomes "Tropfen.txt" (length 11); cutting the last 4 characters at index 7 leaves
        ' "Tropfen". Every file is treated this way, whatever its extension.
        For i = 0 To aFiles.Count - 1
            sDatei = aFiles(i)
            sDatei = sDatei.Remove(0, strLength)
            iLaenge = sDatei.Length - 4
            ComboBox1.Items.Add(sDatei.Remove(iLaenge, 4))
        Next
        ' For a non-empty name, fDateiName is "<name>.txt", so removing the last 4 characters puts
        ' the name the user chose back into the combo box after the list was cleared.
        If fDateiName.Length >= 4 Then
            KurzName = fDateiName.Length - 4
            ComboBox1.Text = fDateiName.Remove(KurzName, 4)
        End If
    End Sub

    ''' <summary>
    ''' Builds the outgoing message from the controls and form-level flags and stores it in
    ''' Transmitted.Text; the send handlers read that text right after calling this.
    ''' </summary>
    Private Sub TText()

        ' All 32 timing boxes must be numeric. Otherwise Transmitted.Text is emptied, so that the
        ' callers send nothing, and the method returns before touching the lamp or any timing field.
        If IsNumeric(txtStart1.Text) And IsNumeric(txtStart2.Text) And IsNumeric(txtStart3.Text) And IsNumeric(txtStart4.Text) And IsNumeric(txtStart5.Text) And IsNumeric(txtStart6.Text) _
            And IsNumeric(txtStart7.Text) And IsNumeric(txtStart8.Text) And IsNumeric(txtStart9.Text) And IsNumeric(txtStart10.Text) _
            And IsNumeric(txtOeffzeit1.Text) And IsNumeric(txtOeffzeit2.Text) And IsNumeric(txtOeffzeit3.Text) And IsNumeric(txtOeffzeit4.Text) And IsNumeric(txtOeffzeit5.Text) And IsNumeric(txtOeffzeit6.Text) _
            And IsNumeric(txtOeffzeit7.Text) And IsNumeric(txtOeffzeit8.Text) And IsNumeric(txtOeffzeit9.Text) And IsNumeric(txtOeffzeit10.Text) _
            And IsNumeric(txtBlitz1.Text) And IsNumeric(txtFotolag.Text) And IsNumeric(txtloopcount.Text) And IsNumeric(txtloopflash.Text) And IsNumeric(txtloopwait.Text) _
            And IsNumeric(txtSzeitPlus6.Text) And IsNumeric(txtSzeitPlus7.Text) And IsNumeric(txtSzeitPlus8.Text) And IsNumeric(txtSzeitPlus9.Text) And IsNumeric(txtSzeitPlus10.Text) _
            And IsNumeric(txtBlitz2.Text) And IsNumeric(txtBlitz3.Text) Then

        Else
            Nachrichten.ForeColor = Color.Black
            Nachrichten.Text = "Irgendwo keine Zahlen verwendet!!" & vbNewLine & _
            "Bitte überprüfen" & vbNewLine
            Transmitted.Text = ""
            Exit Sub
        End If
        ' The lamp turns yellow only once the input has passed the numeric check.
        Send_lamp.BackColor = Color.Yellow

        Dim TotalTime As Single = 0
        Dim ShootNow As Integer
        ' sofortBild is set by the caller just before this method runs: 1 for the immediate-shot
        ' button, 0 for the normal send.
        If sofortBild = True Then
            ShootNow = 1
        Else
            ShootNow = 0
        End If
        sZeit1 = txtStart1.Text
        öZeit1 = txtOeffzeit1.Text
        ' The valve value from the NumericUpDown is used only while the matching haken flag is
        ' True; otherwise 0 goes into both the message and the total.
        If haken1 = True Then
            vent1 = NudVentil1.Value
        Else : vent1 = 0
        End If

        sZeit2 = txtStart2.Text
        öZeit2 = txtOeffzeit2.Text
        If haken2 = True Then
            vent2 = NudVentil2.Value
        Else : vent2 = 0
        End If

        sZeit3 = txtStart3.Text
        öZeit3 = txtOeffzeit3.Text
        If haken3 = True Then
            vent3 = NudVentil3.Value
        Else : vent3 = 0
        End If

        sZeit4 = txtStart4.Text
        öZeit4 = txtOeffzeit4.Text
        If haken4 = True Then
            vent4 = NudVentil4.Value
        Else : vent4 = 0
        End If

        sZeit5 = txtStart5.Text
        öZeit5 = txtOeffzeit5.Text
        If haken5 = True Then
            vent5 = NudVentil5.Value
        Else : vent5 = 0
        End If

        sZeit6 = txtStart6.Text
        öZeit6 = txtOeffzeit6.Text
        If haken6 = True Then
            vent6 = NudVentil6.Value
        Else : vent6 = 0
        End If
        ' In loop mode, channels 6 to 10 take their start times from the SzeitPlus fields instead
        ' of the text boxes, even though the text boxes were validated above.
        If loopFoto = True Then
            sZeit6 = SzeitPlus6
        End If

        sZeit7 = txtStart7.Text
        öZeit7 = txtOeffzeit7.Text
        If haken7 = True Then
            vent7 = NudVentil7.Value
        Else : vent7 = 0
        End If
        If loopFoto = True Then
            sZeit7 = SzeitPlus7
        End If

        sZeit8 = txtStart8.Text
        öZeit8 = txtOeffzeit8.Text
        If haken8 = True Then
            vent8 = NudVentil8.Value
        Else : vent8 = 0
        End If
        If loopFoto = True Then
            sZeit8 = SzeitPlus8
        End If

        sZeit9 = txtStart9.Text
        öZeit9 = txtOeffzeit9.Text
        If haken9 = True Then
            vent9 = NudVentil9.Value
        Else : vent9 = 0
        End If
        If loopFoto = True Then
            sZeit9 = SzeitPlus9
        End If

        sZeit10 = txtStart10.Text
        öZeit10 = txtOeffzeit10.Text
        If haken10 = True Then
            vent10 = NudVentil10.Value
        Else : vent10 = 0
        End If
        If loopFoto = True Then
            sZeit10 = SzeitPlus10
        End If

        ' In loop mode, from pass 2 on (loopnr > 1), Blitz1 is computed as txtBlitz1.Text +
        ' loopflash; on pass 1, or outside loop mode, it is the box value unchanged.
        If loopFoto = True And loopnr > 1 Then
            Blitz1 = txtBlitz1.Text + loopflash
        Else : Blitz1 = txtBlitz1.Text
        End If
        Blitz2 = txtBlitz2.Text
        Blitz3 = txtBlitz3.Text
        Kamera = txtFotolag.Text
        ' farben() runs only on valid input, after all timing fields are filled.
        farben()

        ' TotalTime is the + expression over all 30 channel values plus the three flash values and
        ' Kamera; it travels as the last value before the end marker.
        TotalTime = (sZeit1 + öZeit1 + vent1 + sZeit2 + öZeit2 + vent2 + sZeit3 + öZeit3 + vent3 + sZeit4 + öZeit4 + vent4 + sZeit5 + öZeit5 + vent5 + _
        sZeit6 + öZeit6 + vent6 + sZeit7 + öZeit7 + vent7 + sZeit8 + öZeit8 + vent8 + sZeit9 + öZeit9 + vent9 + sZeit10 + öZeit10 + vent10 + Blitz1 + Blitz2 + Blitz3 + Kamera)

        ' The message holds 36 values in fixed order: start, open and valve for channels 1 to 10,
        ' then Blitz1 to Blitz3, Kamera, ShootNow and TotalTime. Each value is followed by sk, and
        ' "##" closes the message.
        Transmitted.Text = sZeit1 & sk & öZeit1 & sk & vent1 & sk & sZeit2 & sk & öZeit2 & sk & vent2 & sk & sZeit3 & sk & öZeit3 & sk & vent3 & sk & _
             sZeit4 & sk & öZeit4 & sk & vent4 & sk & sZeit5 & sk & öZeit5 & sk & vent5 & sk & sZeit6 & sk & öZeit6 & sk & vent6 & sk & _
             sZeit7 & sk & öZeit7 & sk & vent7 & sk & sZeit8 & sk & öZeit8 & sk & vent8 & sk & sZeit9 & sk & öZeit9 & sk & vent9 & sk & sZeit10 & sk & öZeit10 & sk & _
             vent10 & sk & Blitz1 & sk & Blitz2 & sk & Blitz3 & sk & Kamera & sk & ShootNow & sk & TotalTime & sk & "##"
    End Sub


    ''' <summary>
    ''' Sends the setup without an immediate shot, so the message carries ShootNow = 0.
    ''' </summary>
    Private Sub Senden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSenden.Click
        ' senden

        sendenAktiv = True
        sofortBild = False
        ' If validation fails, TText leaves Transmitted.Text empty, so the Write below sends an
        ' empty string.
        TText()
        ' Write is attempted only on an open port; a write exception is shown in a message box
        ' instead of propagating.
        If COMPort.IsOpen Then
            Try
                COMPort.Write(Transmitted.Text)

            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else
            Nachrichten.ForeColor = Color.Black
            Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbNewLine & _
            "und nochmal probieren." & vbNewLine
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the send button, but sofortBild = True makes the message carry ShootNow = 1.
    ''' </summary>
    Private Sub btnAusloesen_Click(sender As Object, e As EventArgs) Handles btnAusloesen.Click
        'bild sofort

        sendenAktiv = True
        ' Must be set before TText, which reads it to choose ShootNow.
        sofortBild = True
        TText()
        If COMPort.IsOpen Then
            Try
                COMPort.Write(Transmitted.Text)

            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else
            Nachrichten.ForeColor = Color.Black
            Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbNewLine & _
            "und nochmal probieren." & vbNewLine
        End If
        ' log() runs whether or not the port was open and whether or not the input was valid.
        log()
    End Sub

End Class
