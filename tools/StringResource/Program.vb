Imports System.IO

''' <summary>
''' Writes a .res file: the empty entry that opens every .res file, then the source file's bytes
''' as one resource of type 3771, name 101, padded to four bytes.
''' Usage: StringResource source.txt output.res
''' </summary>
Module Program

    Sub Main(args As String())
        Dim data As Byte() = File.ReadAllBytes(args(0))
        Using writer As New BinaryWriter(File.Create(args(1)))
            WriteHeader(writer, 0, 0, 0)
            WriteHeader(writer, data.Length, 3771, 101)
            writer.Write(data)
            writer.Write(New Byte(3) {}, 0, (4 - data.Length Mod 4) Mod 4)
        End Using
    End Sub

    Private Sub WriteHeader(writer As BinaryWriter, dataSize As Integer, type As UShort, name As UShort)
        writer.Write(dataSize)
        writer.Write(32)            ' HeaderSize
        writer.Write(&HFFFFUS)
        writer.Write(type)
        writer.Write(&HFFFFUS)
        writer.Write(name)
        writer.Write(0)             ' DataVersion
        writer.Write(0US)           ' MemoryFlags
        writer.Write(0US)           ' LanguageId
        writer.Write(0)             ' Version
        writer.Write(0)             ' Characteristics
    End Sub

End Module
