' Sends single-character commands to a device on COMPort from the form's controls. Checking one of
' CheckBox2 to CheckBox6 writes one of the letters "A" to "E" and turns the box red, and
' unchecking any of them writes "Z" and turns it black. Double-clicking one of the ten txtOeffzeit
' boxes writes the letter picked by the matching NudVentil value, blocks for the milliseconds
' typed in that box, then writes "Z", giving a timed pulse. The cbxVentil boxes write nothing:
' they copy their state into the haken flags and call farben(). Every write first checks
' COMPort.IsOpen, puts a fixed message in Nachrichten when the port is closed, and shows any write
' exception in a modal box.
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two If blocks test opposite values of Checked, so each change runs exactly one of them:
    ''' "A" when the box becomes checked, "Z" when it becomes unchecked. CheckedChanged also fires
    ''' when Checked is set from code, so setting the box programmatically sends the same command as
    ''' a click.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            ' The color follows Checked and is set before the port test, so the box turns red even
            ' when the port is closed and nothing is written.
            CheckBox2.ForeColor = Color.Red
            If COMPort.IsOpen = True Then
                Try
                    ' SerialPort.Write(String) encodes the text with the port's Encoding, which is
                    ' ASCII by default, so "A" goes out as a single byte.
                    COMPort.Write("A")
                Catch ex As Exception
                    ' The exception is shown and dropped. Checked and the red color are not rolled
                    ' back, so the box can stay red after a failed write.
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If

        ' Unchecking writes "Z", the same character that every box in this file sends on release
        ' and that each double-click handler sends to end a pulse. The byte therefore does not
        ' identify which box was released.
        If CheckBox2.Checked = False Then
            CheckBox2.ForeColor = Color.Black
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("Z")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as CheckBox2, with "B" for the checked state and "Z" on release.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

        If CheckBox3.Checked = True Then
            CheckBox3.ForeColor = Color.Red
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("B")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If

        ' With CheckBox2 and CheckBox3 both checked, unchecking CheckBox3 writes the shared "Z".
        ' CheckBox2 stays red although nothing is re-sent for it.
        If CheckBox3.Checked = False Then
            CheckBox3.ForeColor = Color.Black
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("Z")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, with "C" for the checked state.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox4.ForeColor = Color.Red
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("C")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If

        ' Release again writes "Z" and resets the color to black, whatever the other boxes show.
        If CheckBox4.Checked = False Then
            CheckBox4.ForeColor = Color.Black
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("Z")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, with "D" for the checked state.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox5.ForeColor = Color.Red
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("D")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If

        If CheckBox5.Checked = False Then
            CheckBox5.ForeColor = Color.Black
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("Z")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, with "E" for the checked state. Together, CheckBox2 to CheckBox6 write the
    ''' same five letters the double-click handlers use for NudVentil values 1 to 5.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            CheckBox6.ForeColor = Color.Red
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("E")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If

        ' Nachrichten.Text is assigned, not appended, so the closed-port message replaces whatever
        ' the box showed before.
        If CheckBox6.Checked = False Then
            CheckBox6.ForeColor = Color.Black
            If COMPort.IsOpen = True Then
                Try
                    COMPort.Write("Z")
                Catch ex As Exception
                    MsgBox(ex.Message & " Com-Port Problem")
                End Try
            Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a pulse in three steps on the UI thread: write the letter for NudVentil1, sleep for
    ''' the time in txtOeffzeit1, then write "Z". Each step runs even if an earlier one wrote
    ''' nothing or failed.
    ''' </summary>
    Private Sub TextBox11_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit1.MouseDoubleClick

        ' The port is tested once before the letter and again before "Z". If it stays closed,
        ' Nachrichten gets the same message twice and only the sleep has any effect.
        If COMPort.IsOpen = True Then
            Try
                ' NumericUpDown.Value is a Decimal compared for exact equality, and the five tests
                ' exclude each other, so at most one letter is written. For example, 3 writes "C",
                ' while 0, 6 or 2.5 write nothing and the sleep and "Z" still follow.
                If NudVentil1.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil1.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil1.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil1.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil1.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                ' After a failed letter write the handler does not return. The modal box blocks
                ' until dismissed, and then the sleep and the "Z" write still run.
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' Val reads the Text as milliseconds, so "250" gives a 250 ms pulse. Non-numeric or empty
        ' text reads as 0, so the "Z" follows at once. -1 waits forever, and other negatives throw
        ' ArgumentOutOfRangeException. The sleep runs on the UI thread, so the form does not
        ' respond during the pulse. It also runs when the port was closed and nothing was opened.
        Thread.Sleep(Val(txtOeffzeit1.Text))
        ' "Z" ends the pulse. It is written whether or not a letter matched or its write
        ' succeeded.
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Same pulse as the txtOeffzeit1 handler, taking the letter from NudVentil2 and the duration
    ''' from txtOeffzeit2.
    ''' </summary>
    Private Sub TextBox12_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit2.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil2.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil2.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil2.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil2.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil2.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' Val reads leading digits and stops at the first other character, so "250ms" gives 250.
        ' The Double is rounded to Integer for Sleep, so "12.6" waits 13 ms.
        Thread.Sleep(Val(txtOeffzeit2.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Same pulse, using NudVentil3 and txtOeffzeit3.
    ''' </summary>
    Private Sub TextBox13_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit3.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil3.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil3.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil3.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil3.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil3.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' Val follows the same rules as in the txtOeffzeit1 handler. For example, "1500" holds the
        ' letter for 1.5 s before "Z".
        Thread.Sleep(Val(txtOeffzeit3.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Same pulse, using NudVentil4 and txtOeffzeit4.
    ''' </summary>
    Private Sub TextBox14_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit4.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil4.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil4.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil4.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil4.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil4.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' Because the UI thread is asleep, a second double-click or a checkbox click is only
        ' handled after this handler has written "Z". Commands from the form therefore never
        ' interleave inside a pulse.
        Thread.Sleep(Val(txtOeffzeit4.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Same pulse, using NudVentil5 and txtOeffzeit5.
    ''' </summary>
    Private Sub TextBox15_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit5.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil5.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil5.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil5.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil5.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil5.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' If NudVentil5 is 5, the pulse writes "E", the same byte CheckBox6 sends when checked.
        ' The closing "Z" is still sent, whatever state CheckBox6 shows.
        Thread.Sleep(Val(txtOeffzeit5.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Same pulse, using NudVentil6 and txtOeffzeit6.
    ''' </summary>
    Private Sub TextBox16_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit6.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil6.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil6.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil6.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil6.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil6.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' An empty txtOeffzeit6 gives a zero wait, so the letter and "Z" are written back to back.
        Thread.Sleep(Val(txtOeffzeit6.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Same pulse, using NudVentil7 and txtOeffzeit7.
    ''' </summary>
    Private Sub TextBox17_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit7.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil7.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil7.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil7.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil7.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil7.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' Several txtOeffzeit boxes may select the same NudVentil value. Each pulse still writes
        ' that letter and its own "Z", with no check of other pulses.
        Thread.Sleep(Val(txtOeffzeit7.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If

    End Sub

    ''' <summary>
    ''' Same pulse, using NudVentil8 and txtOeffzeit8.
    ''' </summary>
    Private Sub TextBox18_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit8.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil8.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil8.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil8.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil8.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil8.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' Duration comes only from this box's text at the moment of the double-click. Editing it
        ' later affects only later pulses.
        Thread.Sleep(Val(txtOeffzeit8.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Same pulse, using NudVentil9 and txtOeffzeit9.
    ''' </summary>
    Private Sub TextBox19_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit9.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil9.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil9.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil9.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil9.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil9.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' The sleep runs between two separate port checks. If the port is closed during the wait,
        ' the letter was sent but "Z" is replaced by the Nachrichten message.
        Thread.Sleep(Val(txtOeffzeit9.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' Same pulse, using NudVentil10 and txtOeffzeit10. Ten handlers share five letters, so the
    ''' NudVentil value, not the clicked box, decides the letter written.
    ''' </summary>
    Private Sub TextBox20_MouseDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOeffzeit10.MouseDoubleClick
        If COMPort.IsOpen = True Then
            Try
                If NudVentil10.Value = 1 Then
                    COMPort.Write("A")
                End If
                If NudVentil10.Value = 2 Then
                    COMPort.Write("B")
                End If
                If NudVentil10.Value = 3 Then
                    COMPort.Write("C")
                End If
                If NudVentil10.Value = 4 Then
                    COMPort.Write("D")
                End If
                If NudVentil10.Value = 5 Then
                    COMPort.Write("E")
                End If
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
        ' Same timing rules as the other pulse handlers.
        Thread.Sleep(Val(txtOeffzeit10.Text))
        If COMPort.IsOpen = True Then
            Try
                COMPort.Write("Z")
            Catch ex As Exception
                MsgBox(ex.Message & " Com-Port Problem")
            End Try
        Else : Nachrichten.Text = "COM-Port geschlossen. Bitte öffnen" & vbCrLf & "und nochmal probieren." & vbCrLf
        End If
    End Sub

    ''' <summary>
    ''' The If/Else leaves haken1 equal to cbxVentil1.Checked on every change. The flag is assigned
    ''' before farben() is called, and unlike CheckBox2 to CheckBox6, nothing is written to the
    ''' port.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil1.CheckedChanged
        If cbxVentil1.Checked = True Then
            haken1 = True
        Else : haken1 = False
        End If
        ' farben() is called on both check and uncheck, so it runs once per state change of this
        ' box.
        farben()
    End Sub

    ''' <summary>
    ''' Same as the cbxVentil1 handler, mirroring cbxVentil2 into haken2 before calling farben().
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil2.CheckedChanged
        If cbxVentil2.Checked = True Then
            haken2 = True
        Else : haken2 = False
        End If
        farben()
    End Sub

    ''' <summary>
    ''' Mirrors cbxVentil3 into haken3, then calls farben().
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil3.CheckedChanged
        If cbxVentil3.Checked = True Then
            haken3 = True
        Else : haken3 = False
        End If
        farben()
    End Sub

    ''' <summary>
    ''' Mirrors cbxVentil4 into haken4, then calls farben().
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil4.CheckedChanged
        If cbxVentil4.Checked = True Then
            haken4 = True
        Else : haken4 = False
        End If
        farben()
    End Sub

    ''' <summary>
    ''' Mirrors cbxVentil5 into haken5, then calls farben().
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil5.CheckedChanged
        If cbxVentil5.Checked = True Then
            haken5 = True
        Else : haken5 = False
        End If
        farben()
    End Sub

    ''' <summary>
    ''' Mirrors cbxVentil6 into haken6, then calls farben().
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil6.CheckedChanged
        If cbxVentil6.Checked = True Then
            haken6 = True
        Else : haken6 = False
        End If
        farben()
    End Sub

    ''' <summary>
    ''' Mirrors cbxVentil7 into haken7, then calls farben().
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil7.CheckedChanged
        If cbxVentil7.Checked = True Then
            haken7 = True
        Else : haken7 = False
        End If
        farben()
    End Sub

    ''' <summary>
    ''' Mirrors cbxVentil8 into haken8, then calls farben(). In this file only cbxVentil1 to
    ''' cbxVentil8 have such handlers.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxVentil8.CheckedChanged
        If cbxVentil8.Checked = True Then
            haken8 = True
        Else : haken8 = False
        End If
        farben()
    End Sub

End Class
