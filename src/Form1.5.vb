' Runs a timed photo series over the serial port, and holds the form's many small helpers that
' step number fields, wrap the valve selectors and pick colours. A series starts in
' btnStartLoop_Click: it checks the shot count, writes "H" when the port is open, disables most
' controls, loads the running values of valves 6 to 10 from their start fields, sets loopnr to 1
' and fires the first shot through loopstart. Each Timer1 tick stops Timer2, raises loopnr and
' calls loopstart again. loopstart stops Timer1, calls TText, writes Transmitted.Text to the port,
' calls log and then steps the running values. The form fields loopFoto, loopnr, loopcount and
' SzeitPlus6 to SzeitPlus10 carry the series state between these calls, and every wheel handler
' passes its field to CountUpDown.
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a series: after the count check it sets the flags, locks the controls, clamps the
    ''' wait and seeds the running values of valves 6 to 10. It then fires shot 1 at once through
    ''' loopstart, so the first shot does not wait for a Timer1 tick.
    ''' </summary>
    Private Sub btnStartLoop_Click(sender As System.Object, e As System.EventArgs) Handles btnStartLoop.Click
        ' A count that is no number stops the start here, before "H" is sent or anything is locked.
        If Not IsNumeric(txtloopcount.Text) Then
            Nachrichten.Text = "Irgendwo keine Zahlen verwendet!!" & vbNewLine
            Exit Sub
        End If
        ' The "H" goes out only when the port is already open. With a closed port it is skipped
        ' without a message and the series still starts; loopstart deals with the closed port on
        ' its own.
        If COMPort.IsOpen Then COMPort.Write("H")
        Nachrichten.ForeColor = Color.Black
        Nachrichten.Text = ("FotoLoop" & vbCrLf)
        ' Both flags are set before loopstart runs, so the first shot already sees them; loopFoto
        ' is set again for every later shot in Timer1_Tick and in loopstart.
        sofortBild = True
        loopFoto = True

        ' Eleven controls are locked for the series, among them the port list and btnStartLoop
        ' itself. A second start therefore needs that button enabled again, as btnReset does.
        GroupBox9.Enabled = False
        COMPortsBox.Enabled = False
        btnAusloesen.Enabled = False
        btnStartLoop.Enabled = False
        btnBlitz.Enabled = False
        btnFotosetup.Enabled = False
        CheckBox2.Enabled = False
        CheckBox3.Enabled = False
        CheckBox4.Enabled = False
        CheckBox5.Enabled = False
        CheckBox6.Enabled = False

        ' The text is converted implicitly; the count was checked to be a number above.
        loopcount = txtloopcount.Text
        ' The wait is never allowed below 5. The same clamp runs at loop start, before every shot,
        ' on leaving the field and after each wheel turn. Val reads text that is no number as 0,
        ' so an empty or non-numeric entry becomes 5.
        If Val(txtloopwait.Text) < 5 Then txtloopwait.Text = 5
        ' Only valves 6 to 10 take part in the stepping. Their running values are reset from the
        ' start fields each time a series begins, so a new series does not carry on from where the
        ' last one stopped. Val reads text that is no number as 0; TText then sends nothing.
        SzeitPlus6 = Val(txtStart6.Text)
        SzeitPlus7 = Val(txtStart7.Text)
        SzeitPlus8 = Val(txtStart8.Text)
        SzeitPlus9 = Val(txtStart9.Text)
        SzeitPlus10 = Val(txtStart10.Text)

        ' loopnr counts shots from 1, and Timer1_Tick raises it before each later shot, so the
        ' message for the third shot reads "Foto Nr. 3".
        loopnr = 1
        loopstart()

    End Sub

    ''' <summary>
    ''' Each tick gives exactly one further shot, because loopstart switches Timer1 off first thing.
    ''' No second tick can arrive until Timer1 is enabled again. Nothing in this handler compares
    ''' loopnr with loopcount.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Timer2 is stopped before the shot, so the countdown in lblLoopdowntime halts at the
        ' value it had reached when the tick came.
        Timer2.Enabled = False
        loopFoto = True
        ' loopnr is raised before loopstart, because loopstart shows it in the message as the
        ' number of the shot it is firing.
        loopnr += 1
        loopstart()
    End Sub

    ''' <summary>
    ''' Fires one shot of the series, both the first one from btnStartLoop_Click and every later one
    ''' from Timer1_Tick. TText and the send come first, then log, and the stepping comes last, so
    ''' both the send and the log call run while SzeitPlus6 to SzeitPlus10 still hold this shot's
    ''' values.
    ''' </summary>
    Sub loopstart()
        ' Timer1 is switched off before anything else. A slow port write or a modal message box
        ' below therefore cannot let another tick start a second shot in the meantime.
        Timer1.Enabled = False
        loopFoto = True
        btnAusloesen.Enabled = False
        ' The wait is checked again before every shot, because the field can be edited while the
        ' series runs, and TText sends nothing while it is no number.
        If Val(txtloopwait.Text) < 5 Then txtloopwait.Text = 5
        ' TText is called before Transmitted.Text is written and before the stepping below, so any
        ' of those values it uses are the ones for this shot, together with the wait just clamped.
        TText()
        If COMPort.IsOpen Then
            ' A failed write only shows the error text with " Com-Port Problem" in a message box.
            ' The method then goes on to log, step and show the shot number, so the running values
            ' advance even for a shot that was not sent.
            Try
                ' Write sends the text exactly as it stands; this call adds no line ending.
                COMPort.Write(Transmitted.Text)
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.ForeColor = Color.Black
                Nachrichten.Text = ("COM-Port geschlossen. Bitte öffnen" & vbCrLf & _
                                    "und nochmal probieren." & vbCrLf)
        End If
        ' log is called for every shot, whether the write worked, failed or was skipped because
        ' the port was closed.
        log()

        ' After every send, the step fields are added to SzeitPlus6 to SzeitPlus10, so the first
        ' shot uses the plain start values and each later shot is one step further on. For
        ' example, a start of 200 and a step of 10 give 210 after shot 1 and 220 after shot 2.
        ' Valves 1 to 5 are never stepped. A step that is no number reads as 0.
        SzeitPlus6 += Val(txtSzeitPlus6.Text)
        SzeitPlus7 += Val(txtSzeitPlus7.Text)
        SzeitPlus8 += Val(txtSzeitPlus8.Text)
        SzeitPlus9 += Val(txtSzeitPlus9.Text)
        SzeitPlus10 += Val(txtSzeitPlus10.Text)

        ' Nachrichten.Text is replaced, not appended to, so each shot clears the previous message
        ' and leaves two lines, for example "FotoLoop" and "Foto Nr. 2" on the second shot.
        Nachrichten.ForeColor = Color.Black
        Nachrichten.Text = ("FotoLoop" & vbCrLf)
        Nachrichten.AppendText("Foto Nr. " & loopnr & vbCrLf)

    End Sub

    ''' <summary>
    ''' Counts loopdowntime down by one per Timer2 tick and shows it. There is no lower bound here,
    ''' so 0 becomes -1 on the next tick; Timer1_Tick stops this timer at each shot.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        loopdowntime -= 1
        lblLoopdowntime.Text = loopdowntime
    End Sub

    ''' <summary>
    ''' Re-enables the four buttons that btnStartLoop_Click disables, plus btnSenden. It leaves
    ''' GroupBox9, COMPortsBox, checkboxes 2 to 6, both timers and loopFoto as they are.
    ''' </summary>
    Private Sub btnReset_Click(sender As System.Object, e As System.EventArgs) Handles btnReset.Click
        btnSenden.Enabled = True
        btnAusloesen.Enabled = True
        btnFotosetup.Enabled = True
        btnBlitz.Enabled = True
        btnStartLoop.Enabled = True
    End Sub

    ''' <summary>
    ''' Choosing an entry in ComboBox1 runs Button52's Click handling through PerformClick, so the
    ''' selection and the button share one code path.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Button52.PerformClick()
    End Sub

    ''' <summary>
    ''' Click fires on every mouse click in the field, so each click replaces whatever Nachrichten
    ''' showed, a shot message included.
    ''' </summary>
    Private Sub Bildnummer_Click(sender As System.Object, e As System.EventArgs) Handles Bildnummer.Click
        Nachrichten.Text = "Hier kannst die aktuelle Bildnummer für die LOG-Datei eintragen." & vbCrLf
    End Sub

    ''' <summary>
    ''' Enter fires when focus moves to a control inside the group box, so this hint and the ones
    ''' below appear on the first click or tab into the box, not on mouse hover. Each one replaces
    ''' Nachrichten.Text.
    ''' </summary>
    Private Sub GroupBox10_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox10.Enter
        Nachrichten.Text = "Hier können Bemerkungen aller Art zu jedem Tropfen eingefügt werden" & vbCrLf
    End Sub

    Private Sub GroupBox8_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox8.Enter
        Nachrichten.Text = "Für jedes der fünf möglichen Ventile kann hier die Farbe" & _
            " des Wassers eingestellt werden. Einfach auf den Farbbutton klicken." & vbCrLf
    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter
        Nachrichten.Text = "Werte können durch Klick ins Feld und Mausrad verändert werden." & vbCrLf
    End Sub

    Private Sub GroupBox2_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox2.Enter
        Nachrichten.Text = "Ein Doppelklick auf die Öffnungszeit löst einen Tropfen" & _
            " am gewählten Ventil aus." & vbCrLf
    End Sub

    ''' <summary>
    ''' A tick without a numeric Bildnummer is undone at once. Setting Checked to False raises
    ''' CheckedChanged a second time, but the condition is then false, so the nesting stops there;
    ''' unticking never needs a number.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True And IsNumeric(Bildnummer.Text) = False Then
            Nachrichten.Text = "Bitte zuerst eine Bildnummer eintragen" & vbCrLf
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub Button56_Click(sender As System.Object, e As System.EventArgs)
        Dim IsNumericResult As Boolean

        IsNumericResult = IsNumeric(txtBlitz1.Text)
        If IsNumericResult Then
            txtBlitz1.Text = txtBlitz1.Text - 1
        End If
    End Sub


    ''' <summary>
    ''' The text is converted implicitly for the subtraction and back again for the assignment, so
    ''' "25" becomes "15". No lower limit is kept, so "5" becomes "-5"; a field that holds no number
    ''' is left as it is.
    ''' </summary>
    Private Sub Button55_Click(sender As System.Object, e As System.EventArgs) Handles Button55.Click
        If IsNumeric(txtBlitz1.Text) Then
            txtBlitz1.Text = txtBlitz1.Text - 10
        End If
    End Sub

    Private Sub Button54_Click(sender As System.Object, e As System.EventArgs) Handles Button54.Click
        If IsNumeric(txtBlitz1.Text) Then
            ' With a string and a number, VB's + adds numerically rather than joining text, so
            ' "25" becomes "35", not "2510".
            txtBlitz1.Text = txtBlitz1.Text + 10
        End If
    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs)
        Dim IsNumericResult As Boolean

        IsNumericResult = IsNumeric(txtBlitz1.Text)
        If IsNumericResult Then
            txtBlitz1.Text = txtBlitz1.Text + 1
        End If
    End Sub

    Private Sub Button57_Click(sender As System.Object, e As System.EventArgs)

        Dim IsNumericResult As Boolean

        IsNumericResult = IsNumeric(txtFotolag.Text)
        If IsNumericResult Then
            txtFotolag.Text = txtFotolag.Text - 1
        End If
    End Sub

    Private Sub Button58_Click(sender As System.Object, e As System.EventArgs)

        Dim IsNumericResult As Boolean

        IsNumericResult = IsNumeric(txtFotolag.Text)
        If IsNumericResult Then
            txtFotolag.Text = txtFotolag.Text + 1
        End If
    End Sub

    ''' <summary>
    ''' Keeps the selector in 1 to 5 by wrapping: 6 turns into 1 and 0 into 5. Setting Value inside
    ''' the handler raises ValueChanged again. The nested call finds the value in range and calls
    ''' farben, and then the outer call calls farben too, so a wrap runs farben twice. The other
    ''' nine selectors use the same range, those of valves 6 to 10 included.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil1.ValueChanged
        If NudVentil1.Value > 5 Then NudVentil1.Value = 1
        If NudVentil1.Value < 1 Then NudVentil1.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil2.ValueChanged
        If NudVentil2.Value > 5 Then NudVentil2.Value = 1
        If NudVentil2.Value < 1 Then NudVentil2.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil3.ValueChanged
        If NudVentil3.Value > 5 Then NudVentil3.Value = 1
        If NudVentil3.Value < 1 Then NudVentil3.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil4.ValueChanged
        If NudVentil4.Value > 5 Then NudVentil4.Value = 1
        If NudVentil4.Value < 1 Then NudVentil4.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown5_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil5.ValueChanged
        If NudVentil5.Value > 5 Then NudVentil5.Value = 1
        If NudVentil5.Value < 1 Then NudVentil5.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown6_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil6.ValueChanged
        If NudVentil6.Value > 5 Then NudVentil6.Value = 1
        If NudVentil6.Value < 1 Then NudVentil6.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown7_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil7.ValueChanged
        If NudVentil7.Value > 5 Then NudVentil7.Value = 1
        If NudVentil7.Value < 1 Then NudVentil7.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown8_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil8.ValueChanged
        If NudVentil8.Value > 5 Then NudVentil8.Value = 1
        If NudVentil8.Value < 1 Then NudVentil8.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown9_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil9.ValueChanged
        If NudVentil9.Value > 5 Then NudVentil9.Value = 1
        If NudVentil9.Value < 1 Then NudVentil9.Value = 5
        farben()
    End Sub

    Private Sub NumericUpDown10_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NudVentil10.ValueChanged
        If NudVentil10.Value > 5 Then NudVentil10.Value = 1
        If NudVentil10.Value < 1 Then NudVentil10.Value = 5
        farben()
    End Sub

    ''' <summary>
    ''' The dialog opens preset to Snow, and the result of ShowDialog is not checked, so cancelling
    ''' leaves the preset in ColorDialog1.Color and the button turns Snow. Unlike Button60 to
    ''' Button63, no somecolor field is set here, so the choice lives only in Button59.BackColor.
    ''' </summary>
    Private Sub Button59_Click(sender As System.Object, e As System.EventArgs) Handles Button59.Click
        ColorDialog1.Color = System.Drawing.Color.Snow
        Call ColorDialog1.ShowDialog()
        Button59.BackColor = ColorDialog1.Color
        farben()
    End Sub

    Private Sub Button60_Click(sender As System.Object, e As System.EventArgs) Handles Button60.Click
        ' The chosen colour is stored in somecolor60 before farben runs; a cancelled dialog stores
        ' the LightSalmon preset in the same way.
        ColorDialog1.Color = System.Drawing.Color.LightSalmon
        Call ColorDialog1.ShowDialog()
        Button60.BackColor = ColorDialog1.Color
        somecolor60 = ColorDialog1.Color
        farben()
    End Sub


    Private Sub Button61_Click(sender As System.Object, e As System.EventArgs) Handles Button61.Click
        ColorDialog1.Color = System.Drawing.Color.LightCyan
        Call ColorDialog1.ShowDialog()
        Button61.BackColor = ColorDialog1.Color
        somecolor61 = ColorDialog1.Color
        farben()
    End Sub

    Private Sub Button62_Click(sender As System.Object, e As System.EventArgs) Handles Button62.Click
        ColorDialog1.Color = System.Drawing.Color.LightGoldenrodYellow
        Call ColorDialog1.ShowDialog()
        Button62.BackColor = ColorDialog1.Color
        somecolor62 = ColorDialog1.Color
        farben()
    End Sub

    Private Sub Button63_Click(sender As System.Object, e As System.EventArgs) Handles Button63.Click
        ColorDialog1.Color = System.Drawing.Color.LightGreen
        Call ColorDialog1.ShowDialog()
        Button63.BackColor = ColorDialog1.Color
        somecolor63 = ColorDialog1.Color
        farben()
    End Sub

    ''' <summary>
    ''' Summe1 runs after this button even when the field held no number. For the plus button and
    ''' for valves 2 to 10, the Summe call sits inside the check.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn1.Click
        If IsNumeric(txtStart1.Text) Then
            txtStart1.Text = txtStart1.Text - 10
        End If
        Summe1()
    End Sub

    ''' <summary>
    ''' Each plus or minus ten button changes its valve's start field by ten through implicit
    ''' conversion, for example from "200" to "210", and then calls that valve's Summe method.
    ''' </summary>
    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn1.Click
        If IsNumeric(txtStart1.Text) Then
            txtStart1.Text = txtStart1.Text + 10
            Summe1()
        End If
    End Sub

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn2.Click
        If IsNumeric(txtStart2.Text) Then
            txtStart2.Text = txtStart2.Text - 10
            Summe2()
        End If

    End Sub

    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn2.Click
        If IsNumeric(txtStart2.Text) Then
            txtStart2.Text = txtStart2.Text + 10
            Summe2()
        End If
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn3.Click
        If IsNumeric(txtStart3.Text) Then
            txtStart3.Text = txtStart3.Text - 10
            Summe3()
        End If
    End Sub

    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn3.Click
        If IsNumeric(txtStart3.Text) Then
            txtStart3.Text = txtStart3.Text + 10
            Summe3()
        End If
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn4.Click
        If IsNumeric(txtStart4.Text) Then
            txtStart4.Text = txtStart4.Text - 10
            Summe4()
        End If
    End Sub

    Private Sub Button24_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn4.Click
        If IsNumeric(txtStart4.Text) Then
            txtStart4.Text = txtStart4.Text + 10
            Summe4()
        End If
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn5.Click
        If IsNumeric(txtStart5.Text) Then
            txtStart5.Text = txtStart5.Text - 10
            Summe5()
        End If
    End Sub

    Private Sub Button25_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn5.Click
        If IsNumeric(txtStart5.Text) Then
            txtStart5.Text = txtStart5.Text + 10
            Summe5()
        End If
    End Sub

    ''' <summary>
    ''' btnStartLoop_Click copies this start field into SzeitPlus6 when a series begins. Later
    ''' clicks here change the field but not that copy, which loopstart moves on by the step after
    ''' each shot.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn6.Click
        If IsNumeric(txtStart6.Text) Then
            txtStart6.Text = txtStart6.Text - 10
            Summe6()
        End If
    End Sub

    Private Sub Button26_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn6.Click
        If IsNumeric(txtStart6.Text) Then
            txtStart6.Text = txtStart6.Text + 10
            Summe6()
        End If
    End Sub

    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn7.Click
        If IsNumeric(txtStart7.Text) Then
            txtStart7.Text = txtStart7.Text - 10
            Summe7()
        End If
    End Sub

    Private Sub Button27_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn7.Click
        If IsNumeric(txtStart7.Text) Then
            txtStart7.Text = txtStart7.Text + 10
            Summe7()
        End If
    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn8.Click
        If IsNumeric(txtStart8.Text) Then
            txtStart8.Text = txtStart8.Text - 10
            Summe8()
        End If
    End Sub

    Private Sub Button28_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn8.Click
        If IsNumeric(txtStart8.Text) Then
            txtStart8.Text = txtStart8.Text + 10
            Summe8()
        End If
    End Sub

    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn9.Click
        If IsNumeric(txtStart9.Text) Then
            txtStart9.Text = txtStart9.Text - 10
            Summe9()
        End If
    End Sub

    Private Sub Button29_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn9.Click
        If IsNumeric(txtStart9.Text) Then
            txtStart9.Text = txtStart9.Text + 10
            Summe9()
        End If
    End Sub

    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs) Handles btnMinZehn10.Click
        If IsNumeric(txtStart10.Text) Then
            txtStart10.Text = txtStart10.Text - 10
            Summe10()
        End If
    End Sub

    Private Sub Button30_Click(sender As System.Object, e As System.EventArgs) Handles btnPlusZehn10.Click
        If IsNumeric(txtStart10.Text) Then
            txtStart10.Text = txtStart10.Text + 10
            Summe10()
        End If
    End Sub

    ''' <summary>
    ''' Every wheel handler follows this pattern. CountUpDown gets the event, the field and
    ''' neuerWert, and the form caption is then set to the field's new value that neuerWert holds
    ''' after the call.
    ''' </summary>
    Private Sub TextBox1_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart1.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart1, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox2_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart2.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart2, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox3_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart3.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart3, neuerWert, 1)
        Me.Text = neuerWert
    End Sub
    Private Sub TextBox4_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart4.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart4, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox5_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart5.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart5, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox6_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart6.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart6, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox7_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart7.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart7, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox8_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart8.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart8, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox9_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart9.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart9, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox10_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtStart10.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtStart10, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox11_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit1.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit1, neuerWert, 1)
        Me.Text = neuerWert

    End Sub

    Private Sub TextBox12_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit2.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit2, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox13_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit3.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit3, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox14_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit4.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit4, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox15_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit5.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit5, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox16_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit6.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit6, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox17_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit7.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit7, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox18_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit8.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit8, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox19_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit9.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit9, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox20_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtOeffzeit10.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtOeffzeit10, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox22_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtBlitz1.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtBlitz1, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    ''' <summary>
    ''' txtBlitz2 and several later handlers declare e as MouseEventArgs, while the older ones
    ''' declare EventArgs. VB's relaxed delegate binding accepts both for MouseWheel, and
    ''' CountUpDown gets the same event object either way.
    ''' </summary>
    Private Sub txtBlitz2_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtBlitz2.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtBlitz2, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub txtBlitz3_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtBlitz3.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtBlitz3, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub TextBox23_MouseWheel(sender As System.Object, e As System.EventArgs) Handles txtFotolag.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtFotolag, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    ''' <summary>
    ''' btnStartLoop_Click copies this field into loopcount once, when a series starts, so wheel
    ''' turns during a series change the text but not that copy.
    ''' </summary>
    Private Sub txtloopcount_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtloopcount.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtloopcount, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub txtloopflash_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtloopflash.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtloopflash, neuerWert, 1)
        Me.Text = neuerWert
    End Sub
    ''' <summary>
    ''' Val reads a leading number and ignores the rest. So "3" becomes "5", while "5abc" reads as
    ''' 5, passes the check and stays in the field unchanged.
    ''' </summary>
    Private Sub txtloopwait_Leave(sender As System.Object, e As System.EventArgs) Handles txtloopwait.Leave
        If Val(txtloopwait.Text) < 5 Then txtloopwait.Text = 5
    End Sub


    Private Sub txtloopwait_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtloopwait.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtloopwait, neuerWert, 1)
        Me.Text = neuerWert
        ' The clamp comes after the caption update. Turning the wheel down from 5 therefore sets
        ' the caption from neuerWert before the field is put back to 5, and the two can differ.
        If Val(txtloopwait.Text) < 5 Then txtloopwait.Text = 5
    End Sub

    ''' <summary>
    ''' loopstart reads the step fields on every shot, so a change takes effect from the next step.
    ''' With a start of 200 and a step of 10 changed to 20 after two shots, the shots use 200, 210
    ''' and 220, and the fourth uses 240.
    ''' </summary>
    Private Sub txtSzeitPlus6_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtSzeitPlus6.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtSzeitPlus6, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub txtSzeitPlus7_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtSzeitPlus7.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtSzeitPlus7, neuerWert, 1)
        Me.Text = neuerWert
    End Sub


    Private Sub txtSzeitPlus8_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtSzeitPlus8.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtSzeitPlus8, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub txtSzeitPlus9_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtSzeitPlus9.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtSzeitPlus9, neuerWert, 1)
        Me.Text = neuerWert
    End Sub

    Private Sub txtSzeitPlus10_MouseWheel(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txtSzeitPlus10.MouseWheel
        Dim neuerWert As String = ""

        CountUpDown(e, Me.txtSzeitPlus10, neuerWert, 1)
        Me.Text = neuerWert
    End Sub
End Class
