' Stand-in for the Google Drive backup store (Google.Apis.Drive.v3, not served here and not
' reachable): "uploaded" files are kept in the local folder "gdrive\<idonline>" beside the program.
Option Compare Text
Imports System.IO

Public Class gdriver
    ''' <summary>Folder of this install's uploads.</summary>
    Private Function thumuc(ByVal idonline As String) As String
        Dim dir As String = Path.Combine(Application.StartupPath, "gdrive", idonline)
        If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Stores a copy of the file and returns its id (the stored name), or "" on failure.</summary>
    Public Function uploadfile(ByVal filepath As String) As String
        Try
            Dim dich As String = Path.Combine(thumuc(license.lic.idonline.ToString), Path.GetFileName(filepath))
            File.Copy(filepath, dich, True)
            File.SetLastWriteTime(dich, DateTime.Now)
            Return Path.GetFileName(dich)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>Replaces the stored copy of the file with the given one.</summary>
    Public Sub Updatefile(ByVal filepath As String)
        Dim dich As String = Path.Combine(thumuc(license.lic.idonline.ToString), Path.GetFileName(filepath))
        If File.Exists(dich) Then File.Delete(dich)
        File.Copy(filepath, dich)
    End Sub

    ''' <summary>
    ''' Keeps the newest "conlai" uploaded backups (.bak) of this install and deletes the older ones.
    ''' </summary>
    Public Sub DeleteFiles(ByVal idonline As String, ByVal conlai As Integer)
        Dim ds = New DirectoryInfo(thumuc(idonline)).GetFiles("*.bak").OrderByDescending(Function(f) f.LastWriteTime).ThenByDescending(Function(f) f.Name).ToList()
        For i As Integer = conlai To ds.Count - 1
            ds(i).Delete()
        Next
    End Sub
End Class
