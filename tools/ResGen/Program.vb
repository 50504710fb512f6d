Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

'Writes the page's string resource (Win32 resource type 0xEBB, id 101) from its text file.
'Usage: ResGen <page class .vb> <page text .txt> <out .res>
'The text holds the pieces in order, each ending before a line "~~~~"; each piece is padded
'with spaces at its first line break to the size that the page class reads at its offset.
Module Program
    Function Main(args As String()) As Integer
        Dim pieces As String() = File.ReadAllText(args(1)).Replace(vbCrLf, vbLf).Split(New String() {vbLf & "~~~~" & vbLf}, StringSplitOptions.None)
        Dim reads As MatchCollection = Regex.Matches(File.ReadAllText(args(0)), "WriteUTF8ResourceString\(__w, (\d+), (\d+), True\)")
        If reads.Count <> pieces.Length Then
            Console.Error.WriteLine($"ResGen: the page class reads {reads.Count} pieces, the text holds {pieces.Length}")
            Return 1
        End If
        Dim text As New StringBuilder
        For i As Integer = 0 To reads.Count - 1
            Dim offset As Integer = Integer.Parse(reads(i).Groups(1).Value)
            Dim size As Integer = Integer.Parse(reads(i).Groups(2).Value)
            Dim piece As String = pieces(i)
            Dim lineBreak As Integer = piece.IndexOf(vbLf)
            If offset <> text.Length OrElse piece.Length > size OrElse lineBreak < 0 OrElse Regex.IsMatch(piece, "[^\x00-\x7F]") Then
                Console.Error.WriteLine($"ResGen: piece {i} at {offset} has {piece.Length} ASCII characters for {size}, or no line break")
                Return 1
            End If
            text.Append(piece.Insert(lineBreak, New String(" "c, size - piece.Length)))
        Next
        Dim data As Byte() = Encoding.ASCII.GetBytes(text.ToString())
        Using w As New BinaryWriter(File.Create(args(2)))
            WriteEntry(w, &H0, &H0, New Byte() {})
            WriteEntry(w, &HEBB, 101, data)
        End Using
        Return 0
    End Function

    'One .res entry: sizes, type and name as ordinals, version fields, then the data padded to 4 bytes
    Sub WriteEntry(w As BinaryWriter, type As Integer, name As Integer, data As Byte())
        w.Write(data.Length)
        w.Write(32)
        w.Write(&HFFFFUS) : w.Write(CUShort(type))
        w.Write(&HFFFFUS) : w.Write(CUShort(name))
        w.Write(0) : w.Write(0US) : w.Write(&H409US) : w.Write(0) : w.Write(0)
        w.Write(data)
        w.Write(New Byte((3 - (data.Length + 3) Mod 4) - 1) {})
    End Sub
End Module
