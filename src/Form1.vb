''' <summary>
''' Zips a user-chosen folder into an archive beside it. The button handler asks for a folder and
''' passes it, with the archive path, to CompressFile. CompressFile first gathers every file under
''' the folder, then writes each one as a maximum-compression part while updating two progress
''' labels. Any error is shown in a message box.
''' </summary>
Public Class Form1
    Sub CompressFile(ByVal Path As String, ByVal FN As String)
        Dim zp As System.IO.Packaging.ZipPackage = Nothing
        Try

            zp = CType(System.IO.Packaging.Package.Open(FN, IO.FileMode.Create), System.IO.Packaging.ZipPackage)


            Dim ln As New List(Of String)
            Dim Folders As New List(Of String)

            Folders.Add(Path)

            ' Folders works as a queue for a breadth-first walk: subfolders go on the end and the
            ' head is removed once it has been listed.
            While Folders.Count > 0

                Dim a() As String = IO.Directory.GetFiles(Folders.Item(0))
                For i As Integer = 0 To a.Count - 1
                    ln.Add(a(i))
                Next
                Dim b() As String = IO.Directory.GetDirectories(Folders.Item(0))
                For i As Integer = 0 To b.Count - 1
                    Folders.Add(b(i))
                Next
                Folders.RemoveAt(0)
            End While

            While ln.Count > 0
                Dim CurFile As String = ln.Item(0)
                Label1.Text = "File:" & CurFile
                Label2.Text = "Remaining:" & CStr(ln.Count)
                ' Lets the labels repaint between files, because the loop runs on the UI thread.
                Application.DoEvents()

                Dim b() As Byte = System.IO.File.ReadAllBytes(CurFile)
                ' Strips the chosen folder prefix from the file path, so for Path C:\Data the file
                ' C:\Data\sub\a.txt becomes \sub\a.txt before it is made into a part URI.
                Dim uriFileNameInPackage As Uri = System.IO.Packaging.PackUriHelper.CreatePartUri(New Uri(CurFile.Substring(Path.Length), UriKind.Relative))
                Dim filePartInPackage As IO.Packaging.PackagePart = zp.CreatePart(uriFileNameInPackage, System.Net.Mime.MediaTypeNames.Application.Zip, IO.Packaging.CompressionOption.Maximum)

                filePartInPackage.GetStream().Write(b, 0, b.Length)
                ln.RemoveAt(0)
            End While
            zp.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the package after an error too, so the partial archive is written and released.
            If zp IsNot Nothing Then zp.Close()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        ' The archive is named from the selected folder path with .zip added, so C:\Data is
        ' written to C:\Data.zip.
        CompressFile(FolderBrowserDialog1.SelectedPath, FolderBrowserDialog1.SelectedPath & ".zip")
    End Sub
End Class
