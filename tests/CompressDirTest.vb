''' <summary>
''' Tests that Form1.CompressFile packs a folder into a package zip and leaves the archive closed
''' when reading fails. Each test builds a uniquely named temp folder and calls CompressFile with
''' the same path plus ".zip". The tests then reopen the result with Package and check its parts.
''' Both tests delete the folder and the zip themselves.
''' </summary>
Public Class CompressDirTest
    <Fact>
    Public Sub PacksEveryFileUnderItsRelativePath()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        File.WriteAllText(Path.Combine(folder, "a.txt"), "alpha")
        File.WriteAllText(Path.Combine(folder, "sub", "b.txt"), "beta")

        Using form As New WindowsApplication62.Form1
            form.CompressFile(folder, folder & ".zip")
        End Using

        Dim contents As New Dictionary(Of String, String)
        Using zip As Package = Package.Open(folder & ".zip", FileMode.Open, FileAccess.Read)
            For Each part As PackagePart In zip.GetParts()
                Using reader As New StreamReader(part.GetStream())
                    ' The assertions expect part URIs rooted at "/" with forward slashes, so
                    ' sub\b.txt must come back as "/sub/b.txt".
                    contents.Add(part.Uri.OriginalString, reader.ReadToEnd())
                End Using
            Next
        End Using
        ' Cleanup runs before the asserts, so a failing check does not leave temp files behind.
        Directory.Delete(folder, True)
        File.Delete(folder & ".zip")

        Assert.Equal(2, contents.Count)
        Assert.Equal("alpha", contents("/a.txt"))
        Assert.Equal("beta", contents("/sub/b.txt"))
    End Sub

    <Fact>
    Public Sub ReleasesTheArchiveWhenAFileCannotBeRead()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "a.txt"), "alpha")

        ' FileShare.None keeps a.txt unreadable to CompressFile while this stream stays open.
        Using form As New WindowsApplication62.Form1, locked As New FileStream(Path.Combine(folder, "a.txt"), FileMode.Open, FileAccess.Read, FileShare.None)
            ' Closes the error message that CompressFile shows.
            Using closer As New Timer With {.Interval = 100, .Enabled = True}
                ' The handler fires every 100 ms until the timer is disposed, and does nothing
                ' while form is the only open form.
                AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot form)?.Close()
                form.CompressFile(folder, folder & ".zip")
            End Using
        End Using

        ' This reopen succeeds only if CompressFile let go of the zip, and no parts means the
        ' locked file added nothing.
        Using zip As Package = Package.Open(folder & ".zip", FileMode.Open, FileAccess.Read)
            Assert.Empty(zip.GetParts())
        End Using
        Directory.Delete(folder, True)
        File.Delete(folder & ".zip")
    End Sub
End Class
