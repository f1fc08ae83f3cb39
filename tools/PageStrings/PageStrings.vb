Imports System.IO
Imports System.Text

''' <summary>
''' Build step, run by App.vbproj as "PageStrings SOURCE OUTPUT": makes the page's ASP.NET string
''' resource from PageStrings.txt. Each piece there starts with a line "@@piece OFFSET SIZE"; its text (without the line break before the next
''' marker) is padded with spaces to SIZE bytes. A piece that is longer than its size, not ASCII, or
''' not at its offset fails the build. The bytes go into a .res file as a Win32 resource of type
''' 0xEBB, name 101, language 0, which the compiler embeds in App.dll.
''' </summary>
Module PageStrings

    Function Main(ByVal args() As String) As Integer
        Dim source As String = args(0), output As String = args(1)
        Dim data As New MemoryStream()
        Dim text As String = File.ReadAllText(source).Replace(vbCrLf, vbLf)
        Dim parts() As String = text.Split(New String() {"@@piece "}, StringSplitOptions.None)
        For i As Integer = 1 To parts.Length - 1
            Dim firstLine As Integer = parts(i).IndexOf(vbLf)
            Dim numbers() As String = parts(i).Substring(0, firstLine).Trim().Split(" "c)
            Dim offset As Integer = Integer.Parse(numbers(0)), size As Integer = Integer.Parse(numbers(1))
            Dim body As String = parts(i).Substring(firstLine + 1)
            If body.EndsWith(vbLf) Then body = body.Substring(0, body.Length - 1)
            Dim bytes() As Byte = Encoding.ASCII.GetBytes(body)
            If offset <> data.Length OrElse bytes.Length > size OrElse Encoding.ASCII.GetString(bytes) <> body Then
                Console.Error.WriteLine("{0}: error: piece at {1} ({2} bytes) is {3} bytes long, not ASCII or not at its offset ({4}).", source, offset, size, bytes.Length, data.Length)
                Return 1
            End If
            data.Write(bytes, 0, bytes.Length)
            For pad As Integer = bytes.Length + 1 To size
                data.WriteByte(32)
            Next
        Next
        Using res As New BinaryWriter(File.Create(output))
            WriteEntry(res, 0, 0, New Byte() {})
            WriteEntry(res, &HEBB, 101, data.ToArray())
        End Using
        Return 0
    End Function

    ''' <summary>One .res entry: a 32-byte header with ordinal type and name, then the data, padded to 4 bytes.</summary>
    Private Sub WriteEntry(ByVal res As BinaryWriter, ByVal type As Integer, ByVal name As Integer, ByVal bytes() As Byte)
        res.Write(bytes.Length)
        res.Write(32)
        res.Write(CUShort(&HFFFF)) : res.Write(CUShort(type))
        res.Write(CUShort(&HFFFF)) : res.Write(CUShort(name))
        res.Write(0)
        res.Write(CUShort(If(type = 0, 0, &H30)))
        res.Write(CUShort(0))
        res.Write(0)
        res.Write(0)
        res.Write(bytes)
        While res.BaseStream.Length Mod 4 <> 0
            res.Write(CByte(0))
        End While
    End Sub

End Module
