' Starts Form1 as the program does (its default instance, shown so that Form1Load runs) in a
' fresh start folder, and reaches handlers that no control leads to.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Class Rig
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "trickler-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly oldFolder As String = Directory.GetCurrentDirectory()
    Public Form As Form1
    Public Board As SerialPort

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Directory.SetCurrentDirectory(Folder)
        Start()
    End Sub

    Private Sub Start()
        Form = Global.TricklerGUI.My.MyProject.Forms.Form1
        Form.Show()
    End Sub

    ''' <summary>Closes Form1 and starts the program again from the same start folder.</summary>
    Public Sub Restart()
        Form.Close()
        Form.Dispose()
        Directory.SetCurrentDirectory(Folder)
        Start()
    End Sub

    Public Function InFolder(ParamArray parts As String()) As String
        Return Path.Combine(Folder, Path.Combine(parts))
    End Function

    ''' <summary>Calls a protected On... method of a control, as Windows would on user input.</summary>
    Public Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    Public Shared Sub Wheel(box As Control, delta As Integer)
        Raise(box, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, delta))
    End Sub

    ''' <summary>
    ''' Chooses the board stand-in's port (stubs/board/with-board) in the port area and opens it
    ''' there, then switches the lamp off and on, as a user does, and opens the board's end.
    ''' </summary>
    Public Sub OnBoard()
        If Form.Lamp.Text = "ON" Then Form.Lamp.PerformClick()
        Form.COMPortsBox.Text = Environment.GetEnvironmentVariable("BOARD_PORT")
        Raise(Form.GroupBox9, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
        ' The port area opens the port but leaves the device buttons as the lamp left them.
        Form.Lamp.PerformClick()
        Form.Lamp.PerformClick()
        Board = New SerialPort(Environment.GetEnvironmentVariable("BOARD")) With {.ReadTimeout = 400}
        Board.Open()
        Board.DiscardInBuffer()
    End Sub

    ''' <summary>What the board has received since the last call.</summary>
    Public Function Heard() As String
        Dim text As New Text.StringBuilder()
        Try
            Do
                text.Append(ChrW(Board.ReadByte()))
            Loop
        Catch ex As TimeoutException
            Return text.ToString()
        End Try
    End Function

    ''' <summary>The board answers with a status code; the port's Receiver reads it.</summary>
    Public Sub Reply(code As String)
        Board.WriteLine(code)
        Thread.Sleep(100)
        GetType(Form1).GetMethod("Receiver", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, New Object() {Nothing, Nothing})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Board IsNot Nothing Then Board.Close()
        If Not Form.IsDisposed Then Form.Close()
        Form.Dispose()
        Directory.SetCurrentDirectory(oldFolder)
        Directory.Delete(Folder, True)
    End Sub
End Class
