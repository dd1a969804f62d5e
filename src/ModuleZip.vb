Module ModuleZip

    ''' <summary>
    ''' level.dat is a gzip file. This writes its unpacked bytes to outPath, replacing any file
    ''' already there.
    ''' </summary>
    Public Sub DecompressFile(gzPath As String, outPath As String)
        Using input As New IO.FileStream(gzPath, IO.FileMode.Open, IO.FileAccess.Read),
              unzip As New IO.Compression.GZipStream(input, IO.Compression.CompressionMode.Decompress),
              output As New IO.FileStream(outPath, IO.FileMode.Create)
            unzip.CopyTo(output)
        End Using
    End Sub

    ''' <summary>
    ''' Packs inPath with gzip into gzPath, the form the game reads as level.dat.
    ''' </summary>
    Public Sub CompressFile(inPath As String, gzPath As String)
        Using input As New IO.FileStream(inPath, IO.FileMode.Open, IO.FileAccess.Read),
              output As New IO.FileStream(gzPath, IO.FileMode.Create),
              zip As New IO.Compression.GZipStream(output, IO.Compression.CompressionMode.Compress)
            input.CopyTo(zip)
        End Using
    End Sub

End Module
