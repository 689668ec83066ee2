' Builds and unpacks firmware packages. compress zips the given files into one archive, then
' scrambles the archive's bytes in place. uncompress copies a package to a temporary file in the
' target folder, unscrambles that copy and extracts it there. The two private routines reverse
' each other, and each rewrites the whole file through a byte array held in memory.
Imports System.IO
Imports KellermanSoftware.SharpZipWrapper

Public Class fwcompress
    Public Shared Function compress(src() As String, dest As String) As Integer
        Dim fz As New ZipHelper
        For Each s As String In src
            fz.AddFilesToZip(dest, Path.GetDirectoryName(s), Path.GetFileName(s), False, "")
        Next
        ' Scrambling runs after all files are added, so it covers the finished archive.
        ScrambleFWPackage(dest)
        MessageBox.Show("Finished")
        Return 0
    End Function

    Public Shared Function uncompress(src As String, dest As String) As Integer
        Dim tmpzip As String = dest + Path.DirectorySeparatorChar + ("gui_signalgenerator_tmppkg")
        Dim f As New FileInfo(src)
        ' Working on a copy leaves the source package unchanged, and the copy is deleted after
        ' extraction.
        f.CopyTo(tmpzip)

        f = New FileInfo(tmpzip)
        ' Clearing read-only lets the descrambler rewrite the copy and lets Delete remove it.
        f.IsReadOnly = False

        deScrambleFWPackage(tmpzip)
        Dim fz As New ZipHelper
        fz.ExtractFilesFromZip(tmpzip, dest, "")
        f.Delete()
        Return 0
    End Function


    '/* "Encrypt" binary fw image file */
    Private Shared Function ScrambleFWPackage(file As String) As Integer
        Dim i, n As Integer
        Dim f As New FileInfo(file)
        Dim fstream As FileStream

        Dim fsize As Long = f.Length
        ' The upper bound is Integer.MaxValue, so CInt below cannot overflow, and empty files are
        ' rejected.
        If ((fsize > 2147483647) Or (fsize <= 0)) Then
            MsgBox("File size error while assembling firmware package")
            Return -1
        End If
        n = CInt(fsize)

        Dim data((n)) As Byte
        'read file
        fstream = f.Open(FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fstream)

        For i = 0 To (n - 1)
            ' Adds the index's low byte plus 90, modulo 256. For example, byte 200 at index 10
            ' gives 300 And 255 = 44.
            data(i) = br.ReadByte + (i And 255) + 90 And 255
        Next i

        br.Close()
        fstream.Close()

        'write to file
        fstream = f.Open(FileMode.Create, FileAccess.Write)
        Dim bw As New BinaryWriter(fstream)
        For i = 0 To (n - 1)
            bw.Write(data(i))
        Next i

        bw.Close()
        fstream.Close()

        Return 0
    End Function

    '/* "Decrypt" binary fw image file */
    Private Shared Function deScrambleFWPackage(file As String) As Integer
        Dim i, n As Integer
        Dim f As New FileInfo(file)
        Dim fstream As FileStream

        Dim fsize As Long = f.Length
        If ((fsize > 2147483647) Or (fsize <= 0)) Then
            MsgBox("File size error while disassembling firmware package")
            Return -1
        End If
        n = CInt(fsize)

        Dim data((n)) As Byte
        'read file
        fstream = f.Open(FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fstream)

        For i = 0 To (n - 1)
            ' Subtracts the same offset. Adding 512 keeps the sum non-negative before masking, so
            ' 44 at index 10 gives 456 And 255 = 200.
            data(i) = br.ReadByte + 512 - (i And 255) - 90 And 255
        Next i

        br.Close()
        fstream.Close()

        fstream = f.Open(FileMode.Create, FileAccess.Write)

        Dim bw As New BinaryWriter(fstream)
        For i = 0 To (n - 1)
            bw.Write(data(i))
        Next i

        bw.Close()
        fstream.Close()

        Return 0
    End Function
End Class
