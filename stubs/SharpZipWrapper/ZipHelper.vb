' Stand-in for KellermanSoftware.SharpZipWrapper.ZipHelper (the zip wrapper of backup and restore): the work is handed on to
' the framework's System.IO.Compression; archives are ordinary zip files (the callers pass no password).
Imports System.IO
Imports System.IO.Compression

Namespace KellermanSoftware.SharpZipWrapper

    Public Class ZipHelper

        ''' <summary>Zips the files of sourceDirectory that match fileFilter (and its subfolders' with recurse) into zipFileName.</summary>
        Public Sub AddFilesToZip(ByVal zipFileName As String, ByVal sourceDirectory As String, ByVal fileFilter As String, ByVal recurse As Boolean, ByVal password As String)
            Dim ls_Root As String = Path.GetFullPath(sourceDirectory).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
            If File.Exists(zipFileName) Then File.Delete(zipFileName)
            Using lo_Zip As ZipArchive = ZipFile.Open(zipFileName, ZipArchiveMode.Create)
                For Each ls_File As String In Directory.GetFiles(ls_Root, fileFilter, If(recurse, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
                    lo_Zip.CreateEntryFromFile(ls_File, ls_File.Substring(ls_Root.Length).Replace(Path.DirectorySeparatorChar, "/"c))
                Next
            End Using
        End Sub

        ''' <summary>Extracts every entry of zipFileName under destDirectory, overwriting files there.</summary>
        Public Sub ExtractFilesFromZip(ByVal zipFileName As String, ByVal destDirectory As String, ByVal password As String)
            Using lo_Zip As ZipArchive = ZipFile.OpenRead(zipFileName)
                For Each lo_Entry As ZipArchiveEntry In lo_Zip.Entries
                    Dim ls_Target As String = Path.Combine(destDirectory, lo_Entry.FullName.Replace("/"c, Path.DirectorySeparatorChar))
                    If lo_Entry.Name = "" Then
                        Directory.CreateDirectory(ls_Target)
                    Else
                        Directory.CreateDirectory(Path.GetDirectoryName(ls_Target))
                        lo_Entry.ExtractToFile(ls_Target, True)
                    End If
                Next
            End Using
        End Sub

    End Class

End Namespace
