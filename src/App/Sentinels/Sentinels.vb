Namespace App.Sentinels

    ''' <summary>Numbers of the embedded table numbers.bin, read little-endian at a byte offset.</summary>
    Friend Module MessageReader
        Private ReadOnly _numbers As Byte() = ReadAll("numbers.bin")

        Friend Function ReadAll(name As String) As Byte()
            Using stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(name), copy As New IO.MemoryStream()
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

    ''' <summary>The title-bar icon's two images, which are not in the project: both are the blank placeholder.</summary>
    Friend Module IconImages
        Friend Function OnIcon() As Image
            Return Image.FromStream(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("placeholder.png"))
        End Function

        Friend Function OffIcon() As Image
            Return OnIcon()
        End Function
    End Module
End Namespace
