' This form keeps an Arduino serial link and remembers the last chosen setup between runs. On load
' it opens the port, then changes the process's current directory into "lastsetup" (restoring the
' saved setup name) and then into the sibling "save" folder, whose file names fill ComboBox1. On
' close it writes that name back through a path relative to "save". Incoming serial lines are
' parsed into the shared field empfangen, and Display runs on the UI thread to react to codes 1 to
' 6. loopFoto and sendenAktiv are shared flags that Display sets and that ComPortOpen and
' Lamp_Click check.
Imports System.IO
Imports System.Threading
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The path climbs out of "save", the current directory Load left behind, into "lastsetup";
        ' FileMode.Create truncates any earlier file, so only the current ComboBox1 text remains.
        Dim fs As FileStream = New FileStream("..\lastsetup\Setup-Datei.txt", FileMode.Create)
        Dim sw As StreamWriter = New StreamWriter(fs)
        sw.WriteLine(ComboBox1.Text)
        sw.Close()
        COMPort.Close()
    End Sub
    Private Sub Form1Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The port is opened before the current directory changes; ComPortOpen does nothing while
        ' loopFoto is True.
        ComPortOpen()
        If System.IO.Directory.Exists("lastsetup") Then
            ' SetCurrentDirectory changes the directory for the whole process, so every relative
            ' path after this resolves inside "lastsetup".
            System.IO.Directory.SetCurrentDirectory("lastsetup")
        Else
            Nachrichten.AppendText("lastsetup-Ordner nicht gefunden." & vbNewLine)
            Nachrichten.AppendText("lastsetup-Ordner wird angelegt." & vbNewLine)
            System.IO.Directory.CreateDirectory("lastsetup")
            System.IO.Directory.SetCurrentDirectory("lastsetup")
        End If

        If System.IO.File.Exists("Setup-Datei.txt") Then
            Dim fsreader As FileStream = New FileStream("Setup-Datei.txt", FileMode.Open)
            Dim sr As StreamReader = New StreamReader(fsreader)
            Dim VarString As String = sr.ReadLine
            sr.Close()
            ComboBox1.Text = VarString
        End If
        'setup list in combobox1
        If System.IO.Directory.Exists("..\save") Then
            ' Relative to "lastsetup", this targets a "save" folder beside it, and it becomes the
            ' current directory from here on.
            System.IO.Directory.SetCurrentDirectory("..\save")
        Else
            Nachrichten.AppendText("Save-Ordner nicht gefunden." & vbNewLine)
            Nachrichten.AppendText("Save-Ordner wird angelegt." & vbNewLine)
            System.IO.Directory.CreateDirectory("..\save")
            System.IO.Directory.SetCurrentDirectory("..\save")

        End If

        Dim strlst() As String
        Dim str As String
        Dim i As Integer
        Dim slen As Integer
        Dim string1 As String
        string1 = System.IO.Directory.GetCurrentDirectory
        strlst = System.IO.Directory.GetFiles(string1)
        ' The added 1 also strips the path separator: for "C:\app\save" (11 characters), slen is
        ' 12, so "C:\app\save\Test.txt" becomes "Test.txt".
        slen = string1.Length + 1
        ComboBox1.Items.Clear()
        For i = 0 To strlst.Count - 1
            str = strlst(i)
            str = str.Remove(0, slen)

            Dim iLaenge As Integer
            ' The last four characters are cut, e.g. "Test.txt" has length 8, Remove(4, 4) leaves
            ' "Test".
            iLaenge = str.Length - 4
            ComboBox1.Items.Add(str.Remove(iLaenge, 4))

        Next

        ' With an empty save folder, Neu is called to start a fresh setup.
        If ComboBox1.Items.Count = 0 Then
            Nachrichten.AppendText("Keine alten Setups vorhanden" & vbNewLine)
            Neu()
        End If

        farben()
        Button52.PerformClick()
    End Sub

    Private Sub Lamp_Click(sender As System.Object, e As System.EventArgs) Handles Lamp.Click
        ' During a photo loop the button is disabled instead of toggling the port.
        If loopFoto = False Then
            Lamp.Enabled = True
            If COMPort.IsOpen Then
                COMPort.Close()
                Lamp.BackColor = Color.IndianRed
                Lamp.Text = "OFF"
                btnStartLoop.Enabled = False
                btnAusloesen.Enabled = False
                btnFotosetup.Enabled = False
                btnBlitz.Enabled = False
            Else
                Try
                    COMPort.Open()
                    Lamp.BackColor = Color.LightGreen
                    Lamp.Text = "ON"
                    btnStartLoop.Enabled = True
                    btnAusloesen.Enabled = True
                    btnFotosetup.Enabled = True
                    btnBlitz.Enabled = True
                    GroupBox9.BackColor = Color.Transparent

                Catch ex As Exception
                    Nachrichten.AppendText("Arduino anschliessen!!" & vbNewLine)
                    Lamp.BackColor = Color.IndianRed
                    Lamp.Text = "OFF"
                    ' The red prompt and the disabled buttons appear only when no port names are
                    ' listed; otherwise the buttons keep their previous state.
                    If COMPortsBox.Items.Count = 0 Then
                        Nachrichten.Text = "Arduino anschliessen und Doppelklick in den roten Bereich !!" & vbNewLine
                        GroupBox9.BackColor = Color.IndianRed
                        btnStartLoop.Enabled = False
                        btnAusloesen.Enabled = False
                        btnFotosetup.Enabled = False
                        btnBlitz.Enabled = False

                    End If
                End Try
            End If
        Else : Lamp.Enabled = False
        End If
    End Sub

    Public Sub ComPortOpen()
        If loopFoto = False Then
            Try
                'Add each COM port to the COM port combobox
                For Each sp As String In My.Computer.Ports.SerialPortNames

                    ' Only names not yet listed are added, and each addition becomes the
                    ' selection, so the last newly found port is the one opened.
                    If COMPortsBox.Items.Contains(sp) Then
                        'Do nothing, already in combo box
                    Else
                        COMPortsBox.Items.Add(sp)
                        COMPortsBox.Text = sp
                    End If
                Next
                'allgemeines öffnen mit 9600 baud

                COMPort.PortName = COMPortsBox.Text
                ' Any failure here, such as an empty or busy port name, lands in the Catch and
                ' leaves the lamp red.
                COMPort.BaudRate = 9600
                COMPort.DataBits = 8
                COMPort.Open()
                Lamp.BackColor = Color.LightGreen
                Lamp.Text = "ON"
                GroupBox9.BackColor = Color.Transparent

            Catch ex As Exception
                Nachrichten.AppendText("Arduino noch nicht angeschlossen!!" & vbNewLine)
                Lamp.BackColor = Color.IndianRed
                Lamp.Text = "OFF"
            End Try
        End If


    End Sub

    Private Sub GroupBox9_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GroupBox9.MouseDoubleClick
        ' An open port cannot take a new name, so it is closed before the chosen port is opened.
        ClosePort()
        ComPortOpen()
    End Sub

    Private Sub ClosePort()
        ' Does nothing if the port is already closed, leaving the lamp as it is.
        If COMPort.IsOpen Then
            COMPort.Close()
            Lamp.BackColor = Color.IndianRed
            Lamp.Text = "OFF"
        End If
    End Sub

    ''' <summary>
    ''' Handles mouse-wheel steps on a numeric TextBox and copies the new text into ptValue. A Delta
    ''' of 0 changes nothing.
    ''' </summary>
    Private Sub CountUpDown(ByVal e As MouseEventArgs, ByVal tb As TextBox, ByRef ptValue As String, Optional ByVal Increments As Integer = 1)

        Dim i As Double

        With tb
            If e.Delta > 0 Then
                i = CDbl(.Text) + Increments
                .Text = i
                ptValue = .Text
            ElseIf e.Delta < 0 Then
                ' The floor applies only when the value is already 0 or below: "3" with Increments
                ' 5 goes to "-2", and the next downward step sets it to 0.
                If Val(.Text) <= 0 Then
                    .Text = 0
                    ptValue = .Text
                Else
                    i = CDbl(.Text) - Increments
                    .Text = i
                    ptValue = .Text
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Runs on the serial port's worker thread. Invoke hands Display to the UI thread and waits, so
    ''' empfangen is not overwritten while Display reads it. Every buffered line is displayed in
    ''' turn. A line that is not a number becomes 0, which Display ignores.
    ''' </summary>
    Private Sub Receiver(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles COMPort.DataReceived

        While True
            ' ReadLine blocks until a newline arrives; the loop then drains further buffered lines
            ' and stops once BytesToRead is 0.
            Dim zeile As String = COMPort.ReadLine
            empfangen = If(IsNumeric(zeile), CDbl(zeile), 0)
            Me.Invoke(New MethodInvoker(AddressOf Display))
            If COMPort.BytesToRead = 0 Then
                Exit While
            End If
        End While

    End Sub

    Private Sub Display()
        ' Values outside 1 to 6 are ignored; a fraction such as 1.5 passes this check but matches
        ' none of the codes below.
        If empfangen < 1 Or empfangen > 6 Then 'Daten
            Exit Sub
        End If

        If empfangen = 1 Then
            Send_lamp.BackColor = Color.Green
            ' Code 1 means the device accepted the data; clearing sendenAktiv allows the next
            ' command.
            sendenAktiv = False

        End If

        If empfangen = 2 Then
            Send_lamp.BackColor = Color.Red
            Nachrichten.AppendText("Daten falsch" & vbNewLine)
            sendenAktiv = False

        End If
        If empfangen = 3 Then
            sendenAktiv = True 'während senden keine weitere Befehle.
            Send_lamp.BackColor = Color.Yellow
            btnAusloesen.Enabled = False
        End If

        ' In loop mode code 4 is handled twice, here for the lamp and below for scheduling the
        ' next shot.
        If loopFoto = True And empfangen = 4 Then
            Send_lamp.BackColor = Color.Green
        End If

        If loopFoto = False And empfangen = 4 Then
            Nachrichten.ForeColor = Color.Black
            Nachrichten.AppendText("Vorgang beendet" & vbNewLine)
            btnAusloesen.Enabled = True
            Send_lamp.BackColor = Color.Green
            sendenAktiv = False

        End If

        If loopFoto = True And empfangen = 4 Then
            ' loopflash grows by the txtloopflash value after each finished shot and is reset to 0
            ' when the loop ends.
            loopflash = loopflash + Val(txtloopflash.Text)
            ' One extra second is added to the wait: txtloopwait "5" gives 6000 ms for Timer1 and
            ' a countdown label of 5. Timer2 is set to tick once per second.
            loopwait = (Val(txtloopwait.Text) + 1) * 1000
            lblLoopdowntime.Text = loopwait / 1000 - 1
            loopdowntime = loopwait / 1000 - 1
            Timer2.Interval = 1000
            Timer1.Interval = loopwait
            Timer1.Enabled = True
            Timer2.Enabled = True
            ' On the last run both timers, just enabled above, are stopped again, "I" is sent to
            ' the device and every control locked for the loop is enabled again.
            If loopnr = loopcount Then
                Timer1.Enabled = False
                Timer2.Enabled = False
                If COMPort.IsOpen Then COMPort.Write("I")
                Nachrichten.AppendText("Loop beendet" & vbNewLine)
                loopFoto = False
                loopflash = 0
                btnSenden.Enabled = True
                btnAusloesen.Enabled = True
                btnStartLoop.Enabled = True
                btnBlitz.Enabled = True
                btnFotosetup.Enabled = True
                Lamp.Enabled = True
                CheckBox2.Enabled = True
                CheckBox3.Enabled = True
                CheckBox4.Enabled = True
                CheckBox5.Enabled = True
                CheckBox6.Enabled = True
                GroupBox9.Enabled = True
                COMPortsBox.Enabled = True
                Send_lamp.BackColor = Color.Green

            End If
        End If

        If empfangen = 5 Then
            Nachrichten.ForeColor = Color.Black
            ' Text is replaced rather than appended, which clears earlier messages.
            Nachrichten.Text = "Trigger gedrückt" & vbNewLine
            ' PerformClick raises Click only when the button can be selected, so while code 3 has
            ' disabled btnAusloesen no shot is triggered.
            btnAusloesen.PerformClick()

            If CheckBox1.Checked = True Then
                Nachrichten.ForeColor = Color.Black
                Nachrichten.AppendText(" und LOG-Datei geschrieben" & vbNewLine)
                log()
            End If
        End If
        If empfangen = 6 Then
            ' Unlike code 5, code 6 writes the log whether or not CheckBox1 is checked.
            log()
            Nachrichten.ForeColor = Color.Black
            Nachrichten.AppendText("Fotosetup" & vbNewLine)
        End If

    End Sub

    Private Sub Form1_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        ' Runs on every activation, so the red prompt reappears until a port has been listed.
        If COMPortsBox.Items.Count = 0 Then
            Nachrichten.Text = "Arduino anschliessen und Doppelklick in den roten Bereich !!" & vbNewLine
            GroupBox9.BackColor = Color.IndianRed
        Else
            GroupBox9.BackColor = Color.Transparent

        End If
    End Sub
End Class
