' Stand-in for KellermanSoftware.SharpZipWrapper.ZipHelper (a commercial zip library that no
' registry serves): only the two members fwcompress.vb calls, handing the work on to the
' framework's System.IO.Compression. Passwords are not supported (the callers pass "").
Imports System.IO
Imports System.IO.Compression

Namespace Global.KellermanSoftware.SharpZipWrapper
    Public Class ZipHelper
        ''' <summary>Adds the files of directory matching fileMask to zipFile (created if missing).</summary>
        Public Sub AddFilesToZip(zipFile As String, directory As String, fileMask As String, recurse As Boolean, password As String)
            Using zip = Compression.ZipFile.Open(zipFile, If(File.Exists(zipFile), ZipArchiveMode.Update, ZipArchiveMode.Create))
                For Each f In IO.Directory.GetFiles(directory, fileMask, If(recurse, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
                    Dim name = f.Substring(directory.Length).TrimStart(Path.DirectorySeparatorChar, "/"c).Replace("\", "/")
                    zip.GetEntry(name)?.Delete()
                    zip.CreateEntryFromFile(f, name)
                Next
            End Using
        End Sub

        ''' <summary>Extracts every entry of zipFile into destDir, overwriting files already there.</summary>
        Public Sub ExtractFilesFromZip(zipFile As String, destDir As String, password As String)
            Using zip = Compression.ZipFile.OpenRead(zipFile)
                For Each entry In zip.Entries
                    Dim target = Path.Combine(destDir, entry.FullName)
                    IO.Directory.CreateDirectory(Path.GetDirectoryName(target))
                    If entry.Name <> "" Then entry.ExtractToFile(target, True)
                Next
            End Using
        End Sub
    End Class
End Namespace
