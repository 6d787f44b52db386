' Stand-in for KellermanSoftware.SharpZipWrapper.ZipHelper, with only the member the service calls.
' SharpZipLib does the work.
Imports ICSharpCode.SharpZipLib.Zip

Namespace KellermanSoftware.SharpZipWrapper

    Public Class ZipHelper

        ''' <summary>Adds the file fileName of folder to the zip at zipPath, creating the zip if needed.</summary>
        Public Function AddFilesToZip(ByVal zipPath As String, ByVal folder As String, ByVal fileName As String, ByVal recurse As Boolean, ByVal password As String) As Boolean
            Using zip As ZipFile = If(IO.File.Exists(zipPath), New ZipFile(zipPath), ZipFile.Create(zipPath))
                If Not String.IsNullOrEmpty(password) Then zip.Password = password
                zip.BeginUpdate()
                zip.Add(IO.Path.Combine(folder, fileName), fileName)
                zip.CommitUpdate()
            End Using
            Return IO.File.Exists(zipPath)
        End Function

    End Class

End Namespace
