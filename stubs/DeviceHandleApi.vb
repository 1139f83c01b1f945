Imports System.Runtime.CompilerServices

''' <summary>
''' Stand-in for the USB HID library (a Windows DLL) and the DWBOARD behind it. The board is a
''' script file named by the environment variable NORTARIO_DEVICE, one step a line, taken in order
''' on the UI thread: "plug VVVV PPPP" (hex IDs; OnPlugged with a new handle), "reply HH HH ..."
''' (an input report, handed to OnRead once the program has written to the board) and "unplug"
''' (OnUnplugged). Each Write prints the report it was given, in hex, on standard output.
''' </summary>
Friend Module DeviceHandleApi
    Private Const ReportLength As Integer = 65

    Private _form As NORTARIO.Form1
    Private _steps As New Queue(Of String)
    Private WithEvents _clock As Timer
    Private _devices As New Dictionary(Of Integer, Integer())
    Private _plugged As Integer
    Private _reply As Byte()
    Private _written As Boolean

    ''' <summary>Connects the form to the board and starts its script.</summary>
    Friend Sub Connect(form As NORTARIO.Form1)
        CloseDown()
        _form = form
        Dim script = Environment.GetEnvironmentVariable("NORTARIO_DEVICE")
        If String.IsNullOrEmpty(script) Then Return
        _steps = New Queue(Of String)(IO.File.ReadAllLines(script).Where(Function(l) l.Trim() <> ""))
        _clock = New Timer With {.Interval = 50, .Enabled = True}
    End Sub

    ''' <summary>Ends the USB connection.</summary>
    Friend Sub CloseDown()
        If _clock IsNot Nothing Then _clock.Dispose()
        _clock = Nothing
        _steps.Clear()
        _devices.Clear()
        _plugged = 0
        _reply = Nothing
        _written = False
        _form = Nothing
    End Sub

    Private Sub Run() Handles _clock.Tick
        If _reply IsNot Nothing Then
            If Not _written Then Return
            _written = False
            _form.OnRead(_plugged)
            _reply = Nothing
            Return
        End If
        If _steps.Count = 0 Then
            _clock.Stop()
            Return
        End If
        Dim words = _steps.Dequeue().Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
        Select Case words(0).ToLowerInvariant()
            Case "plug"
                _plugged += 1
                _devices(_plugged) = {Convert.ToInt32(words(1), 16), Convert.ToInt32(words(2), 16)}
                _form.OnPlugged(_plugged)
            Case "unplug"
                _form.OnUnplugged(_plugged)
                _devices.Remove(_plugged)
            Case "reply"
                _reply = New Byte(ReportLength - 1) {}
                For i = 1 To Math.Min(words.Length - 1, ReportLength)
                    _reply(i - 1) = Convert.ToByte(words(i), 16)
                Next
        End Select
    End Sub

    Friend Function GetVendorId(handle As Integer) As Integer
        Return If(_devices.ContainsKey(handle), _devices(handle)(0), 0)
    End Function

    Friend Function GetProductId(handle As Integer) As Integer
        Return If(_devices.ContainsKey(handle), _devices(handle)(1), 0)
    End Function

    Friend Function GetHandle(vendorId As Integer, productId As Integer) As Integer
        Return _devices.FirstOrDefault(Function(d) d.Value(0) = vendorId AndAlso d.Value(1) = productId).Key
    End Function

    ''' <summary>The stand-in hands every reply on; there is no notification to switch.</summary>
    Friend Sub SetReadNotify(handle As Integer, notify As Boolean)
    End Sub

    ''' <summary>Sends one output report, starting at first, to the board with these IDs.</summary>
    Friend Function Write(vendorId As Integer, productId As Integer, ByRef first As Byte) As Boolean
        Dim report(ReportLength - 1) As Byte
        Unsafe.CopyBlock(report(0), first, ReportLength)
        Console.WriteLine(BitConverter.ToString(report).Replace("-", " "))
        _written = GetHandle(vendorId, productId) <> 0
        Return _written
    End Function

    ''' <summary>Copies the board's input report into the buffer that starts at first.</summary>
    Friend Function Read(handle As Integer, ByRef first As Byte) As Boolean
        If _reply Is Nothing OrElse Not _devices.ContainsKey(handle) Then Return False
        Unsafe.CopyBlock(first, _reply(0), ReportLength)
        Return True
    End Function
End Module
