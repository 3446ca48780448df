Imports System.Reflection
Imports System.Threading
Imports DeviceStandIn

''' <summary>
''' Answers the modal windows a form opens while a test drives it on this thread: a message box is
''' noted and closed, a file dialog is given FileName and confirmed.
''' </summary>
Friend Class ModalDriver
    Implements IDisposable

    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    Public ReadOnly Messages As New List(Of String)
    Public FileName As String
    Private WithEvents _timer As New System.Windows.Forms.Timer With {.Interval = 100}

    Public Sub New()
        _timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles _timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                f.DialogResult = DialogResult.OK
            ElseIf f.GetType().Name = "DialogForm" Then
                Dim dialog As FileDialog = f.GetType().GetField("owner", Hidden).GetValue(f)
                CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = FileName
                CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' A socat pseudo-terminal pair with the device stand-in answering Modbus RTU (unit 1, 9600 8N1)
''' on its far end. The near end gets a /dev/ttyUSB* name, so SerialPort.GetPortNames lists it.
''' </summary>
Friend Class SerialStandIn
    Implements IDisposable

    Public ReadOnly PortName As String
    Public ReadOnly Server As New RtuServer()
    Private ReadOnly _farEnd As String
    Private ReadOnly _socat As Process

    Public Sub New(portName As String)
        Assert.True(If(Environment.GetEnvironmentVariable("LD_PRELOAD"), "").Contains("libptyshim.so"),
                    "Serial tests need LD_PRELOAD=<repo>/stubs/ptyshim/libptyshim.so for the whole test run")
        Me.PortName = portName
        _farEnd = "/tmp/" & Path.GetFileName(portName) & "-device"
        _socat = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", portName, _farEnd)) With {.UseShellExecute = False})
        For i = 1 To 50
            If File.Exists(portName) AndAlso File.Exists(_farEnd) Then Exit For
            Thread.Sleep(100)
        Next
        Server.Start(_farEnd)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Stop()
        _socat.Kill()
        _socat.WaitForExit()
        File.Delete(PortName)
        File.Delete(_farEnd)
    End Sub
End Class
