' Stand-in for zlibtool.exe, the outside packer the editor runs on the game's database files.
' "zlibtool NAME -d" inflates NAME into NAME.unzlib, "zlibtool NAME" deflates NAME into NAME.zlib,
' both in the current folder. A missing file gives exit code 1.
Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length = 0 OrElse Not File.Exists(args(0)) Then
            Console.Error.WriteLine("zlibtool: no such file: " & String.Join(" ", args))
            Return 1
        End If
        Dim unpack As Boolean = args.Length > 1 AndAlso args(1) = "-d"
        Using source As FileStream = File.OpenRead(args(0)),
              target As FileStream = File.Create(args(0) & If(unpack, ".unzlib", ".zlib"))
            If unpack Then
                Using inflater As New DeflateStream(source, CompressionMode.Decompress)
                    inflater.CopyTo(target)
                End Using
            Else
                Using deflater As New DeflateStream(target, CompressionMode.Compress)
                    source.CopyTo(deflater)
                End Using
            End If
        End Using
        Return 0
    End Function

End Module
