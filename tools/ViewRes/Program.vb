' Writes the page's view as the Win32 string resource that its compiled class reads:
' ViewRes <designer.vb> <view.html> <out.res>. The view holds the pieces in order, split by server
' comments; each piece is padded to the size the designer gives it, after its last line break.
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim sizes = Regex.Matches(File.ReadAllText(args(0)), "WriteUTF8ResourceString\(__w, \d+, (\d+)")
        Dim pieces = Regex.Split(File.ReadAllText(args(1)), "<%--.*?--%>")
        If pieces.Length <> sizes.Count Then
            Console.Error.WriteLine($"{args(1)}: {pieces.Length} pieces, where the page writes {sizes.Count}")
            Return 1
        End If
        Dim data As New StringBuilder()
        For i = 0 To sizes.Count - 1
            Dim size = CInt(sizes(i).Groups(1).Value)
            Dim piece = pieces(i)
            Dim at = piece.LastIndexOf(vbLf) + 1
            Dim pad = size - Encoding.UTF8.GetByteCount(piece)
            If at = 0 OrElse pad < 0 Then
                Console.Error.WriteLine($"{args(1)}: piece {i + 1} is over its {size} bytes or has no line break")
                Return 1
            End If
            data.Append(piece.Insert(at, New String(" "c, pad)))
        Next
        Using res As New BinaryWriter(File.Create(args(2)))
            WriteEntry(res, 0, 0, {})
            WriteEntry(res, &HEBB, 101, Encoding.UTF8.GetBytes(data.ToString()))
        End Using
        Return 0
    End Function

    ' One .res entry: sizes, type and name as ordinals, then version, flags, language and data.
    Sub WriteEntry(ByVal res As BinaryWriter, ByVal type As UShort, ByVal name As UShort, ByVal bytes As Byte())
        res.Write(bytes.Length)
        res.Write(32)
        res.Write(&HFFFFUS)
        res.Write(type)
        res.Write(&HFFFFUS)
        res.Write(name)
        res.Write(New Byte(15) {})
        res.Write(bytes)
    End Sub
End Module
