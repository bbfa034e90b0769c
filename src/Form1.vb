<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' There is one field per valve, 1 to 10, in step with txtStart1 to txtStart10 and NudVentil1
    ''' to NudVentil10. All start at 0 until they are set.
    ''' </summary>
    Dim sZeit1, sZeit2, sZeit3, sZeit4, sZeit5, sZeit6, sZeit7, sZeit8, sZeit9, sZeit10 As Integer 'Variablen für snychronisierte Schliesszeit
    ''' <summary>
    ''' These names contain ö. The file has to be saved in an encoding that keeps that character, or
    ''' the identifiers no longer match.
    ''' </summary>
    Dim öZeit1, öZeit2, öZeit3, öZeit4, öZeit5, öZeit6, öZeit7, öZeit8, öZeit9, öZeit10 As Integer 'Variablen für snychronisierte Öffnungszeit
    Dim bemerk1, bemerk2, bemerk3, bemerk4, bemerk5, bemerk6, bemerk7, bemerk8, bemerk9, bemerk10 As String 'Variablen für Bemerkungen
    Dim vent1, vent2, vent3, vent4, vent5, vent6, vent7, vent8, vent9, vent10 As Integer 'Variablen für Ventilnummern
    ''' <summary>
    ''' There are only five of these, for valves 6 to 10. They match txtSzeitPlus6 to
    ''' txtSzeitPlus10; valves 1 to 5 have no such field.
    ''' </summary>
    Dim SzeitPlus6, SzeitPlus7, SzeitPlus8, SzeitPlus9, SzeitPlus10 As Integer ' Zeit zwischen Öffnungszeit 5 und Öffnungszeit 6
    ''' <summary>
    ''' All start as False, so no valve counts as marked until its box is read.
    ''' </summary>
    Dim haken1, haken2, haken3, haken4, haken5, haken6, haken7, haken8, haken9, haken10 As Boolean ' Haken setzen für ja Es soll fotografiert werden
    ''' <summary>
    ''' These are Single, unlike the Integer valve times, so they can hold fractional values.
    ''' </summary>
    Dim Blitz1, Blitz2, Blitz3, Kamera As Single ' Variablen fuer Zeit Licht zu Kamerafoto
    Dim sk As String = ";" 'Semikolon für Spaltentrennung in csv-Datei
    Dim empfangen As Double ' empfangene(g) Daten am seriellen Port müssen in Double umgewandelt werden, damit es keine Fehler gibt(g)
    ''' <summary>
    ''' DataReceived on a SerialPort is raised on a worker thread, not the UI thread, so any handler
    ''' for it has to marshal back (Invoke or BeginInvoke) before it touches a control. The port is
    ''' created with the form, so it exists before InitializeComponent runs.
    ''' </summary>
    Private WithEvents COMPort As New IO.Ports.SerialPort 'WithEvents ermöglicht später DataReceived als abrufbare Funktion
    Dim Aktiv As Boolean ' Daten empfangen
    ''' <summary>
    ''' The log file always sits in the program's own folder. The path is fixed once, when the form
    ''' is created, so writing it needs write access to that folder.
    ''' </summary>
    Dim logpfad = My.Application.Info.DirectoryPath & "\Log-Datei.txt"
    Dim logdatei As Boolean ' Log-Datei soll geschrieben werden ja/nein
    ''' <summary>
    ''' Starts at 0 with each new form instance.
    ''' </summary>
    Dim bild As Integer ' Bildnummer, wird hochgezählt bei Speichern der Dateien
    Dim sofortBild As Boolean ' Haken Sofortbild ausloesen = TRUE
    Dim sendenAktiv As Boolean 'Zum feststellen ob Loop versendet wird oder nicht
    Dim loopFoto As Boolean 'Loop mit Foto verbinden erlauben
    ''' <summary>
    ''' All loop settings start at 0 until they are read from the loop text boxes.
    ''' </summary>
    Dim loopcount As Integer 'Variable für Anzahl Loopdurchgänge
    Dim loopwait As Integer 'Variable für Zwischenwartezeit Loop
    Dim loopflash As Integer 'Variable für Blitz während Loop
    Dim loopnr As Integer 'Durchgangsnummer des Loops inkl nachfolgendem Foto
    Dim loopdowntime As Integer 'Variable für Pause nach Loop, in ms
    Dim sValue As String
    Dim lResult As Long
    ''' <summary>
    ''' Numbered to match Button59 to Button63.
    ''' </summary>
    Dim somecolor59 As Color
    Dim somecolor60 As Color
    Dim somecolor61 As Color
    Dim somecolor62 As Color
    Dim somecolor63 As Color

    ''' <summary>
    ''' Field initializers such as COMPort and logpfad run before this body. Controls exist only
    ''' after InitializeComponent, so any code that reads a control must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose even if disposing the components throws. When
        ' disposing is False (finalizer path), the managed components are left alone.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtloopflash As System.Windows.Forms.TextBox
    Friend WithEvents btnStartLoop As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    ''' <summary>
    ''' A PowerPacks shape is drawn only inside a ShapeContainer; this one belongs to
    ''' ShapeContainer1.
    ''' </summary>
    Friend WithEvents Send_lamp As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents lblADD10 As System.Windows.Forms.Label
    Friend WithEvents lblADD9 As System.Windows.Forms.Label
    Friend WithEvents lblADD8 As System.Windows.Forms.Label
    Friend WithEvents lblADD7 As System.Windows.Forms.Label
    Friend WithEvents lblADD6 As System.Windows.Forms.Label
    Friend WithEvents lblADD5 As System.Windows.Forms.Label
    Friend WithEvents lblADD3 As System.Windows.Forms.Label
    Friend WithEvents lblADD4 As System.Windows.Forms.Label
    Friend WithEvents lblADD2 As System.Windows.Forms.Label
    Friend WithEvents lblADD1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblDatenstatus As System.Windows.Forms.Label
    Friend WithEvents Lamp As System.Windows.Forms.Button
    Friend WithEvents COMPortsBox As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTextdatei As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSzeitPlus10 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSzeitPlus9 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSzeitPlus8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSzeitPlus7 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSzeitPlus6 As System.Windows.Forms.TextBox
    Friend WithEvents txtBlitz3 As System.Windows.Forms.TextBox
    Friend WithEvents txtBlitz2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread. Its handler may set controls directly, but any
    ''' long work there freezes the form while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnLoopStop As System.Windows.Forms.Button
    ''' <summary>
    ''' Ticks on the UI thread like Timer1. Both timers share that thread, so one tick handler never
    ''' runs in the middle of the other.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblLoopdowntime As System.Windows.Forms.Label

End Class
