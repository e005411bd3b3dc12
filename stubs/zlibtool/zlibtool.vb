' Stand-in for the outside tool zlibtool.exe, which can't be had. It does the two calls the
' program makes: "zlibtool.exe NAME -d" inflates the zlib stream in NAME into NAME.unzlib, leaving
' any bytes after the end of the stream alone; "zlibtool.exe NAME" deflates NAME into NAME.zlib as
' a zlib stream (2-byte header, deflate data, Adler-32).
Module zlibtool

    Sub Main(ByVal args() As String)
        Dim data() As Byte = File.ReadAllBytes(args(0))
        If args.Length > 1 AndAlso args(1) = "-d" Then
            Using inflate As New DeflateStream(New MemoryStream(data, 2, data.Length - 2), CompressionMode.Decompress), output As FileStream = File.Create(args(0) & ".unzlib")
                inflate.CopyTo(output)
            End Using
        Else
            Using output As FileStream = File.Create(args(0) & ".zlib")
                output.Write(New Byte() {&H78, &H9C}, 0, 2)
                Using deflate As New DeflateStream(output, CompressionMode.Compress, True)
                    deflate.Write(data, 0, data.Length)
                End Using
                Dim a As Long = 1, b As Long = 0
                For Each value As Byte In data
                    a = (a + value) Mod 65521
                    b = (b + a) Mod 65521
                Next
                output.Write(New Byte() {CByte(b >> 8), CByte(b And &HFF), CByte(a >> 8), CByte(a And &HFF)}, 0, 4)
            End Using
        End If
    End Sub

End Module
