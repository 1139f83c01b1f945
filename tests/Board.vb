Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the main window as the program does, with a board script for the USB stand-in; keeps what
''' the program wrote to the board and the messages it showed (closing each message box).
''' </summary>
Friend Class Board
    Public ReadOnly Form As Form1
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly _written As New IO.StringWriter()
    Private WithEvents _closer As New Timer With {.Interval = 20, .Enabled = True}

    Public Sub New(ParamArray script As String())
        Dim path = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(path, script)
        Environment.SetEnvironmentVariable("NORTARIO_DEVICE", path)
        Console.SetOut(_written)
        Form = New Form1()
    End Sub

    ''' <summary>The reports written to the board, one hex line each.</summary>
    Public ReadOnly Property Written As String()
        Get
            Return _written.ToString().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Get
    End Property

    Public ReadOnly Property Settings As Form_Set
        Get
            Return My.MyProject.Forms.Form_Set
        End Get
    End Property

    ''' <summary>Shows the main window and waits until the board is plugged.</summary>
    Public Function Plugged() As Form1
        Form.Show()
        Assert.True(Pump(Function() Form.DWBOARD_CONNECTION_Flag), "the board was not plugged")
        Return Form
    End Function

    ''' <summary>Lets the UI thread run until done() holds or the time is out.</summary>
    Public Shared Function Pump(done As Func(Of Boolean), Optional ms As Integer = 3000) As Boolean
        Dim limit = Date.Now.AddMilliseconds(ms)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return done()
    End Function

    Public Sub WaitMessages(count As Integer)
        Assert.True(Pump(Function() Messages.Count >= count), "expected " & count & " messages, saw: " & String.Join(" | ", Messages))
    End Sub

    Private Sub CloseMessageBoxes() Handles _closer.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            box.Close()
        Next
    End Sub

    ''' <summary>Raises a control's event the way a user's action does (OnClick, OnMouseDown, ...).</summary>
    Public Shared Sub Raise(target As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Public Shared Function Field(target As Object, name As String) As FieldInfo
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    Public Sub Close()
        If Not Form.IsDisposed Then Form.Close()
        _closer.Dispose()
    End Sub
End Class
