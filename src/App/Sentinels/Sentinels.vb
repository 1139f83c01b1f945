Namespace App.Sentinels

    ''' <summary>Numbers of the embedded table numbers.bin, read little-endian at a byte offset.</summary>
    Friend Module MessageReader
        Private ReadOnly _numbers As Byte() = ReadAll("numbers.bin")

        Friend Function ReadAll(name As String) As Byte()
            Using stream = WisteriaHolder.Invoke(NutmegHolder.Invoke(), name), copy As New IO.MemoryStream()
                stream.CopyTo(copy)
                Return copy.ToArray()
            End Using
        End Function

        Friend Function ReadInt32(offset As Integer) As Integer
            Return BitConverter.ToInt32(_numbers, offset)
        End Function

        Friend Function ReadSingle(offset As Integer) As Single
            Return BitConverter.ToSingle(_numbers, offset)
        End Function

        Friend Function ReadDouble(offset As Integer) As Double
            Return BitConverter.ToDouble(_numbers, offset)
        End Function
    End Module

    ''' <summary>Texts of the embedded table strings.bin: UTF-8 from an offset to the next zero byte.</summary>
    Friend Module ResourceText
        Private ReadOnly _strings As Byte() = ReadAll("strings.bin")

        Friend Function GetString(offset As Integer) As String
            Return Text.Encoding.UTF8.GetString(_strings, offset, Array.IndexOf(_strings, CByte(0), offset) - offset)
        End Function
    End Module

    Friend Module AsterHolder
        Friend Function Invoke() As Image
            Return ResourceLoader.Load(WisteriaHolder.Invoke(NutmegHolder.Invoke(), "placeholder.png"))
        End Function
    End Module

    Friend Module Singleton020
        Friend Function Invoke() As Image
            Return AsterHolder.Invoke()
        End Function
    End Module

    Friend Module NutmegHolder
        Friend Function Invoke() As Reflection.Assembly
            Return Reflection.Assembly.GetExecutingAssembly()
        End Function
    End Module

    Friend Module WisteriaHolder
        Friend Function Invoke(asm As Reflection.Assembly, name As String) As IO.Stream
            Return asm.GetManifestResourceStream(name)
        End Function
    End Module

    Friend Module ResourceLoader
        Friend Function Load(stream As IO.Stream) As Image
            Return Image.FromStream(stream)
        End Function
    End Module

    Friend Module SentinelHolderOnyx
        Friend Sub Invoke(box As PictureBox, img As Image)
            box.Image = img
        End Sub
    End Module

    Friend Module Marker36
        Friend Function Invoke(form As NORTARIO.Form1) As PictureBox
            Return form.PictureBox1
        End Function
    End Module

    Friend Module SentinelHolderKunzite
        Friend Function Invoke(form As NORTARIO.Form1) As Label
            Return form.LB_CONNECTION
        End Function
    End Module

    Friend Module Singleton045
        Friend Function Invoke(r As Integer, g As Integer, b As Integer) As Color
            Return Color.FromArgb(r, g, b)
        End Function
    End Module

    Friend Module Singleton131
        Friend Sub Invoke(ctl As Control, colour As Color)
            ctl.ForeColor = colour
        End Sub
    End Module

    Friend Module Marker46
        Friend Sub Invoke(ctl As Control, text As String)
            ctl.Text = text
        End Sub
    End Module

    Friend Module Singleton109
        Friend Sub Invoke(ctl As Control, [on] As Boolean)
            ctl.Enabled = [on]
        End Sub
    End Module

    ''' <summary>The command buttons' panel, which needs the board.</summary>
    Friend Module Marker95
        Friend Function Invoke(form As NORTARIO.Form1) As Control
            Return form.Panel1
        End Function
    End Module

    ''' <summary>The date group, which writes to the board.</summary>
    Friend Module Singleton046
        Friend Function Invoke(form As NORTARIO.Form1) As Control
            Return form.BT_MODIFY_DATE
        End Function
    End Module

    Friend Module Marker76
        Friend Function Invoke(settings As NORTARIO.Form_Set) As Control
            Return settings.BT_READ_EMISSIVITY
        End Function
    End Module

    Friend Module Singleton080
        Friend Function Invoke(settings As NORTARIO.Form_Set) As Control
            Return settings.BT_SET_EMISSIVITY
        End Function
    End Module

    Friend Module Singleton135
        Friend Function Invoke(settings As NORTARIO.Form_Set) As Control
            Return settings.BT_CHANGE_ID
        End Function
    End Module

    Friend Module ApplicationResources
        Friend Class ResourceSet
            ''' <summary>The settings window.</summary>
            Friend Shared ReadOnly Property Instance As NORTARIO.Form_Set
                Get
                    Return My.Forms.Form_Set
                End Get
            End Property
        End Class
    End Module

    Friend Module CommsExeCmd
        Friend Sub Run(form As NORTARIO.Form1, cmd As Byte, d1 As Byte, d2 As Byte, d3 As Byte, d4 As Byte)
            form.SEND_CMD(cmd, d1, d2, d3, d4)
        End Sub
    End Module

    Friend Module BufferFactory
        Friend Function Create(n As Integer) As Byte()
            Return New Byte(n) {}
        End Function
    End Module

    Friend Module FloatArrayFactory
        Friend Function Create(n As Integer) As Single()
            Return New Single(n) {}
        End Function
    End Module

    Friend Module TeakHolder
        Friend Function Invoke(form As NORTARIO.Form1) As CheckBox
            Return form.CheckBox_OBJECT
        End Function
    End Module

    Friend Module BalsaHolder
        Friend Function Invoke(box As CheckBox) As Boolean
            Return box.Checked
        End Function
    End Module

    Friend Module VincaHolder
        Friend Function Invoke(form As NORTARIO.Form1) As DataVisualization.Charting.Chart
            Return form.Chart1
        End Function
    End Module

    Friend Module Singleton107
        Friend Function Invoke(chart As DataVisualization.Charting.Chart) As List(Of DataVisualization.Charting.Series)
            Return chart.Series
        End Function
    End Module

    Friend Module Singleton105
        Friend Function Invoke(series As List(Of DataVisualization.Charting.Series), i As Integer) As DataVisualization.Charting.Series
            Return series(i)
        End Function
    End Module

    Friend Module Marker26
        Friend Sub Invoke(s As DataVisualization.Charting.Series, [on] As Boolean)
            s.Enabled = [on]
        End Sub
    End Module

    Friend Module Singleton042
        Friend Function Invoke(form As NORTARIO.Form1) As RadioButton
            Return form.RadioButton_PLAY
        End Function
    End Module

    Friend Module Marker59
        Friend Function Invoke(form As NORTARIO.Form1) As RadioButton
            Return form.RadioButton_STOP
        End Function
    End Module

    Friend Module JasmineHolder
        Friend Function Invoke(radio As RadioButton) As Boolean
            Return radio.Checked
        End Function
    End Module

    Friend Module Marker133
        Friend Function Invoke(form As NORTARIO.Form1) As CheckBox
            Return form.CheckBox_EXPANSION
        End Function
    End Module

    Friend Module SentinelHolderQuartz
        Friend Function Invoke(box As CheckBox) As Boolean
            Return box.Checked
        End Function
    End Module

    Friend Module Marker37
        Friend Sub Invoke(box As CheckBox, [on] As Boolean)
            box.Checked = [on]
        End Sub
    End Module

    Friend Module SentinelHolderPoplar
        Friend Function Invoke(form As NORTARIO.Form1) As Control
            Return form.GroupBox4
        End Function
    End Module
End Namespace
