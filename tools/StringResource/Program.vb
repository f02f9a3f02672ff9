Imports System.IO

''' <summary>
''' Writes a .res file holding one RT_RCDATA resource named 101 (language 0) with the bytes of the
''' source file: the 32-byte empty entry every .res file starts with, then the resource's header
''' and its data padded to a DWORD boundary.
''' </summary>
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim data As Byte() = File.ReadAllBytes(args(0))
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(args(1))))
        Using writer As New BinaryWriter(File.Create(args(1)))
            WriteHeader(writer, 0, 0, 0, 0)
            WriteHeader(writer, data.Length, 10, 101, &H30)
            writer.Write(data)
            writer.Write(New Byte((4 - data.Length Mod 4) Mod 4 - 1) {})
        End Using
        Return 0
    End Function

    Sub WriteHeader(ByVal writer As BinaryWriter, ByVal dataSize As Integer, ByVal type As UShort, ByVal name As UShort, ByVal memoryFlags As UShort)
        writer.Write(dataSize)
        writer.Write(32)
        writer.Write(&HFFFFUS)
        writer.Write(type)
        writer.Write(&HFFFFUS)
        writer.Write(name)
        writer.Write(0)
        writer.Write(memoryFlags)
        writer.Write(0US)
        writer.Write(0)
        writer.Write(0)
    End Sub

End Module
