' Handlers on Form1 that keep shared state in step with its controls. The cbxVentil9 and
' cbxVentil10 checkboxes set the flags haken9 and haken10 and then call farben(). A button opens
' Form2 only when the log file exists. Each of ten txtStartN/txtOeffzeitN text box pairs
' recomputes its lblADDN label through the matching SummeN routine, and numbered controls, fields
' and routines correspond one to one, so row 4 only touches txtStart4, txtOeffzeit4, sZeit4,
' öZeit4 and lblADD4.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The flag is written before farben() runs, so farben() sees the checkbox's current state; the
    ''' If/Else is equivalent to haken9 = cbxVentil9.Checked.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil9.CheckedChanged
        If cbxVentil9.Checked = True Then
            haken9 = True
        Else
            haken9 = False

        End If
        farben()
    End Sub

    ''' <summary>
    ''' Same pattern as the handler above for the tenth checkbox: haken10 mirrors cbxVentil10 before
    ''' farben() is called.
    ''' </summary>
    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil10.CheckedChanged
        If cbxVentil10.Checked = True Then
            haken10 = True
        Else
            haken10 = False

        End If
        farben()
    End Sub

    Private Sub btnTextdatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextdatei.Click
        ' logpfad lies in the program's folder, where Form2 reads the log.
        If File.Exists(logpfad) Then
            ' Form2's Load handler reads the log with ReadAllText, which throws when the file is
            ' missing, so this check keeps Form2 from opening without a log.
            Form2.Show()
        Else
            ' Without a log the user only gets this status message and Form2 stays closed.
            Nachrichten.Text = "Es gibt noch keine Log-Datei."
        End If

    End Sub

    ''' <summary>
    ''' Both text boxes of a row feed the same SummeN routine, so editing either box of row N
    ''' recomputes that row; TextChanged fires on every keystroke, so the sum updates while typing.
    ''' </summary>
    Private Sub txtStart1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart1.TextChanged
        Summe1()
    End Sub
    Private Sub txtÖffzeit1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit1.TextChanged
        Summe1()
    End Sub
    Private Sub txtStart2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart2.TextChanged
        Summe2()
    End Sub
    Private Sub txtÖffzeit2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit2.TextChanged
        Summe2()
    End Sub
    Private Sub txtStart3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart3.TextChanged
        Summe3()
    End Sub
    Private Sub txtÖffzeit3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit3.TextChanged
        Summe3()
    End Sub
    Private Sub txtStart4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart4.TextChanged
        Summe4()
    End Sub
    Private Sub txtÖffzeit4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit4.TextChanged
        Summe4()
    End Sub
    Private Sub txtStart5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart5.TextChanged
        Summe5()
    End Sub
    Private Sub txtÖffzeit5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit5.TextChanged
        Summe5()
    End Sub
    Private Sub txtStart6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart6.TextChanged
        Summe6()
    End Sub
    Private Sub txtÖffzeit6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit6.TextChanged
        Summe6()
    End Sub
    Private Sub txtStart7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart7.TextChanged
        Summe7()
    End Sub
    Private Sub txtÖffzeit7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit7.TextChanged
        Summe7()
    End Sub
    Private Sub txtStart8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart8.TextChanged
        Summe8()
    End Sub
    Private Sub txtÖffzeit8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit8.TextChanged
        Summe8()
    End Sub
    Private Sub txtStart9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart9.TextChanged
        Summe9()
    End Sub
    Private Sub txtÖffzeit9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit9.TextChanged
        Summe9()
    End Sub
    Private Sub txtStart10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStart10.TextChanged
        Summe10()
    End Sub
    ''' <summary>
    ''' Last of the twenty TextChanged handlers; each one only forwards to its row's SummeN routine
    ''' and does no work itself.
    ''' </summary>
    Private Sub txtÖffzeit10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOeffzeit10.TextChanged
        Summe10()
    End Sub


    ''' <summary>
    ''' Recomputes row 1 only when both boxes parse as numbers; if either is empty or non-numeric,
    ''' for instance "1a" while typing, nothing happens and lblADD1 keeps its previous value.
    ''' </summary>
    Sub Summe1()
        If IsNumeric(txtStart1.Text) And IsNumeric(txtOeffzeit1.Text) Then
            ' Assigning the text to the shared fields converts it to their declared type, so the +
            ' below adds or joins according to that type; with numeric fields, a start of 5 and a
            ' second value of 10 shows 15.
            sZeit1 = txtStart1.Text
            öZeit1 = txtOeffzeit1.Text
            lblADD1.Text = (sZeit1 + öZeit1)
            ' Send_lamp turns light sky blue on every accepted change in any of the ten rows;
            ' nothing in this file sets it back.
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    ''' <summary>
    ''' Same steps as Summe1 for row 2, writing sZeit2, öZeit2 and lblADD2.
    ''' </summary>
    Sub Summe2()
        If IsNumeric(txtStart2.Text) And IsNumeric(txtOeffzeit2.Text) Then
            sZeit2 = txtStart2.Text
            öZeit2 = txtOeffzeit2.Text
            lblADD2.Text = (sZeit2 + öZeit2)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    Sub Summe3()
        If IsNumeric(txtStart3.Text) And IsNumeric(txtOeffzeit3.Text) Then
            sZeit3 = txtStart3.Text
            öZeit3 = txtOeffzeit3.Text
            lblADD3.Text = (sZeit3 + öZeit3)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    Sub Summe4()
        If IsNumeric(txtStart4.Text) And IsNumeric(txtOeffzeit4.Text) Then
            sZeit4 = txtStart4.Text
            öZeit4 = txtOeffzeit4.Text
            lblADD4.Text = (sZeit4 + öZeit4)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    Sub Summe5()
        If IsNumeric(txtStart5.Text) And IsNumeric(txtOeffzeit5.Text) Then
            sZeit5 = txtStart5.Text
            öZeit5 = txtOeffzeit5.Text
            lblADD5.Text = (sZeit5 + öZeit5)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    ''' <summary>
    ''' Row 6 works like Summe1, using txtStart6, txtOeffzeit6, sZeit6, öZeit6 and lblADD6.
    ''' </summary>
    Sub Summe6()
        If IsNumeric(txtStart6.Text) And IsNumeric(txtOeffzeit6.Text) Then
            sZeit6 = txtStart6.Text
            öZeit6 = txtOeffzeit6.Text
            lblADD6.Text = (sZeit6 + öZeit6)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    Sub Summe7()
        If IsNumeric(txtStart7.Text) And IsNumeric(txtOeffzeit7.Text) Then
            sZeit7 = txtStart7.Text
            öZeit7 = txtOeffzeit7.Text
            lblADD7.Text = (sZeit7 + öZeit7)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    Sub Summe8()
        If IsNumeric(txtStart8.Text) And IsNumeric(txtOeffzeit8.Text) Then
            sZeit8 = txtStart8.Text
            öZeit8 = txtOeffzeit8.Text
            lblADD8.Text = (sZeit8 + öZeit8)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    Sub Summe9()
        If IsNumeric(txtStart9.Text) And IsNumeric(txtOeffzeit9.Text) Then
            sZeit9 = txtStart9.Text
            öZeit9 = txtOeffzeit9.Text
            lblADD9.Text = (sZeit9 + öZeit9)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub
    ''' <summary>
    ''' Row 10 follows the same rule as the other rows: both boxes must be numeric before sZeit10
    ''' and öZeit10 are overwritten.
    ''' </summary>
    Sub Summe10()
        If IsNumeric(txtStart10.Text) And IsNumeric(txtOeffzeit10.Text) Then
            sZeit10 = txtStart10.Text
            öZeit10 = txtOeffzeit10.Text
            ' The label shows the stored fields, so it and the fields stay equal after each
            ' accepted edit.
            lblADD10.Text = (sZeit10 + öZeit10)
            Send_lamp.BackColor = Color.LightSkyBlue
        End If
    End Sub

End Class
