''' <summary>
''' Builds an unnamed_184.bin at run time: at each offset of the program's offset list, two zlib
''' blocks that inflate to 1280 bytes each, different for each stadium and camera.
''' </summary>
Friend Module Data
    Public Function Write(ByVal main As Global.Cinematic.Cinematic) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "cinematic-tests")
        Directory.CreateDirectory(folder)
        Dim file(1279999) As Byte
        For n As Integer = 0 To 47
            Dim first() As Byte = Zlib(Block(n, 1)), second() As Byte = Zlib(Block(n, 2))
            Assert.InRange(second.Length, 1, 224)
            first.CopyTo(file, Offset(main, n))
            second.CopyTo(file, Offset(main, n) + If(n = 0 Or n = 17 Or n = 27, 224, 240))
        Next
        Dim name As String = Path.Combine(folder, "unnamed_184.bin")
        IO.File.WriteAllBytes(name, file)
        Return name
    End Function

    Public Function Offset(ByVal main As Global.Cinematic.Cinematic, ByVal n As Integer) As Integer
        Return CInt(main.ListBoxOffsetsCinematics.Items(n))
    End Function

    ''' <summary>The inflated camera block of a stadium: runs of equal bytes, longer for a later stadium.</summary>
    Public Function Block(ByVal stadium As Integer, ByVal camera As Integer) As Byte()
        Dim data(1279) As Byte
        For i As Integer = 0 To data.Length - 1
            data(i) = CByte((stadium * 2 + camera + i \ (32 + stadium)) Mod 256)
        Next
        Return data
    End Function

    ''' <summary>Bytes 144 to 1215 of an inflated block, the part that a relink moves.</summary>
    Public Function Range(ByVal block() As Byte) As Byte()
        Return block.Skip(144).Take(1072).ToArray()
    End Function

    Public Function Zlib(ByVal data() As Byte) As Byte()
        Dim output As New MemoryStream()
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
        Return output.ToArray()
    End Function

    ''' <summary>Inflates the zlib block that starts at the given position of a file.</summary>
    Public Function Inflate(ByVal file() As Byte, ByVal at As Integer) As Byte()
        Dim output As New MemoryStream()
        Using input As New DeflateStream(New MemoryStream(file, at + 2, file.Length - at - 2), CompressionMode.Decompress)
            input.CopyTo(output)
        End Using
        Return output.ToArray()
    End Function
End Module
