Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Makes the page's native string resource (a .res file) from its readable text. The text holds
''' blocks, each after a line "---- block offset=N size=N ----"; every block is padded with spaces
''' to its size, so each one starts at the offset the compiled page reads it from.
''' </summary>
Module Program
    Function Main(args As String()) As Integer
        Dim text As String = File.ReadAllText(args(0)).Replace(vbCrLf, vbLf)
        Dim markers As MatchCollection = Regex.Matches(text, "^---- block offset=(\d+) size=(\d+) ----\n", RegexOptions.Multiline)
        Dim data As New StringBuilder
        For i As Integer = 0 To markers.Count - 1
            Dim offset As Integer = Integer.Parse(markers(i).Groups(1).Value)
            Dim size As Integer = Integer.Parse(markers(i).Groups(2).Value)
            Dim start As Integer = markers(i).Index + markers(i).Length
            Dim finish As Integer = If(i + 1 < markers.Count, markers(i + 1).Index, text.Length)
            Dim block As String = text.Substring(start, finish - start).TrimEnd()
            If offset <> data.Length OrElse block.Length > size OrElse Encoding.UTF8.GetByteCount(block) <> block.Length Then
                Console.Error.WriteLine($"{args(0)}: block at offset {offset} does not fit: it starts at {data.Length}, has {block.Length} of {size} characters, and must be ASCII")
                Return 1
            End If
            data.Append(block.PadRight(size))
        Next
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(data.ToString())
        Using writer As New BinaryWriter(File.Create(args(1)))
            ' The empty entry that opens every .res file.
            writer.Write(0)
            writer.Write(32)
            writer.Write(New Byte() {&HFF, &HFF, 0, 0, &HFF, &HFF, 0, 0})
            writer.Write(New Byte(15) {})
            ' The string resource: type 0x0EBB, id 101, language neutral.
            writer.Write(bytes.Length)
            writer.Write(32)
            writer.Write(New Byte() {&HFF, &HFF, &HBB, &HE, &HFF, &HFF, &H65, 0})
            writer.Write(0)
            writer.Write(CShort(&H30))
            writer.Write(CShort(0))
            writer.Write(0)
            writer.Write(0)
            writer.Write(bytes)
            writer.Write(New Byte((4 - bytes.Length Mod 4) Mod 4 - 1) {})
        End Using
        Return 0
    End Function
End Module
