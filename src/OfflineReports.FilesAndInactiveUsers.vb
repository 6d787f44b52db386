' Writes report files and builds report tables. ConvertDtToCSV writes a DataSet as CSV, and
' RenderExcel and CreateStream write report output into OffineExcelPath; these methods share the
' class field filename and the m_streams list. ZipFile zips a written report and, when the archive
' reaches the configured size, moves it into a per-user folder under impersonation. GetInactive
' lists inactive users and uses rolecheck to decide whether login details are shown. ZipFile and
' ConvertDtToCSV reload ConSettings from the database on every call.
Imports System.ServiceProcess
Imports System.Timers
Imports System.Security.Principal
Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Imports System.Net.Mail
Imports System.Collections
Imports System.Security.Cryptography
Imports Microsoft.ApplicationBlocks.Data

Partial Public Class OfflineReports
    Inherits System.ServiceProcess.ServiceBase

    Public Sub ZipFile(ByVal filepath As String, ByVal userID As String)
        ' Reloads the settings so that the size limit, report path and impersonation account are
        ' current.
        ConSettings.GetConnectionValues()
        Dim zip As New KellermanSoftware.SharpZipWrapper.ZipHelper
        Dim exists As Boolean
        ' The zip sits beside the source with .zip in place of the extension, so
        ' C:\out\Report_.csv gives C:\out\Report_.zip; if AddFilesToZip returns False nothing more
        ' happens.
        Dim ZipFilePATH As String = filepath.Replace(".csv", ".zip").Replace(".xls", ".zip")

        exists = zip.AddFilesToZip(ZipFilePATH, System.IO.Path.GetDirectoryName(filepath), _
                   System.IO.Path.GetFileName(filepath), False, "")   'Function call
        If exists = True Then


            Dim fi As IO.FileInfo
            fi = My.Computer.FileSystem.GetFileInfo(ZipFilePATH)

            ' ReportSizeLimit is in megabytes: a limit of 5 gives 5 × 1048576 = 5,242,880 bytes,
            ' and an archive of that size or larger goes to the per-user folder.
            If fi.Length >= (ConSettings.ReportSizeLimit * (1024 * 1024)) Then
                Dim imp As RunAs_Impersonator
                Dim domain As String = ""
                Dim password As String
                Dim username As String = ""
                password = ""

                domain = ConSettings.ImpersonationDomain
                username = ConSettings.ImpersonationUsername
                password = ConSettings.ImpersonationPassword
                ' imp is created before the Try, so the Finally can call ImpersonateStop even when
                ' ImpersonateStart throws.
                imp = New RunAs_Impersonator
                Try
                    imp.ImpersonateStart(domain, username, password)

                    ' ReportFilesPath is joined to userID with no separator, so it must end with a
                    ' backslash.
                    If Not System.IO.Directory.Exists(ConSettings.ReportFilesPath + userID) Then
                        Try
                            System.IO.Directory.CreateDirectory(ConSettings.ReportFilesPath + userID)
                        Catch ex As Exception
                            Dim inf As New Info(System.DateTime.Now & vbNewLine & "Directory Creation Failure " & vbNewLine & ex.Message & ex.StackTrace)
                        End Try

                    End If

                    ' If the folder could not be created, the move below fails too and is logged
                    ' on its own.
                    Try

                        ' File.Move throws when the destination exists, so an earlier report with
                        ' the same name is deleted first.
                        If System.IO.File.Exists(ConSettings.ReportFilesPath + userID + "\" + System.IO.Path.GetFileName(ZipFilePATH)) Then
                            System.IO.File.Delete(ConSettings.ReportFilesPath + userID + "\" + System.IO.Path.GetFileName(ZipFilePATH))
                        End If
                        System.IO.File.Move(ZipFilePATH, ConSettings.ReportFilesPath + userID + "\" + System.IO.Path.GetFileName(ZipFilePATH))
                        ' CUBEWeb is set only after the move succeeds.
                        CUBEWeb = True

                    Catch ex As Exception
                        Dim inf As New Info(Now.ToString & "  Report Move Failure " & ex.Message & ex.StackTrace)
                    End Try
                Catch ex As Exception
                    Dim inf As New Info(Now.ToString & "  Impersonation Error " & ex.Message & ex.StackTrace)
                Finally
                    imp.ImpersonateStop()
                End Try

            Else
                ' Archives under the limit stay where they were written, and only the class field
                ' filename takes the .zip extension, so Report_.csv becomes Report_.zip.
                filename = filename.Replace(".csv", ".zip").Replace(".xls", ".zip")
            End If
        End If

    End Sub




    ''' <summary>
    ''' Writes every table of ds into one file: a header line of column names, one line per row,
    ''' then five blank lines before the next table.
    ''' </summary>
    Private Sub ConvertDtToCSV(ByVal ds As DataSet, Optional ByVal path As String = "c:\CubeServices\CubeOfflineReports", Optional ByVal filename As String = "Report_.csv")
        ConSettings.GetConnectionValues()
        Dim writer As StreamWriter
        Dim fullfilepath As String
        fullfilepath = path + "\" + filename

        Try

            ' A failure here is only logged; the StreamWriter below then throws if the folder
            ' still does not exist.
            If Not System.IO.Directory.Exists(path) Then
                System.IO.Directory.CreateDirectory(path)
            End If

        Catch ex As System.IO.IOException
            Dim inf As New Info(Now.ToString & "  Directory Creation Failure " & ex.Message & ex.StackTrace)
        Catch ex As Exception
            Dim inf As New Info(Now.ToString & "  Convert to CSV Error " & ex.Message & ex.StackTrace)
        End Try

        ' A StreamWriter opened on a path overwrites any existing file there.
        writer = New StreamWriter(fullfilepath)

        Try
            For Each dt As DataTable In ds.Tables
                For i As Integer = 0 To dt.Columns.Count - 1
                    writer.Write("""" & dt.Columns(i).ToString & """" + ",")
                Next
                writer.Write(vbNewLine)

                'Write the Data, 
                For Each dr As DataRow In dt.Rows
                    Dim arr As Object() 'store row values in an array
                    arr = dr.ItemArray
                    For ItemCounter = 0 To UBound(arr)
                        ' Each value is quoted and its inner quotes doubled, so He said "hi"
                        ' becomes "He said ""hi""", and every field, the last one included, is
                        ' followed by a comma.
                        writer.Write("""" & arr(ItemCounter).ToString.Replace("""", """""") & """" + ",")
                    Next
                    writer.Write(vbNewLine)
                Next
                For counter = 0 To 4
                    writer.Write(vbNewLine)
                Next

            Next

        Catch ex As Exception
            Dim inf As New Info(Now.ToString & "  Convert to CSV Error " & ex.Message & ex.StackTrace)
            ' The exception is logged and rethrown, and the Finally still flushes and closes what
            ' was written.
            Throw

        Finally
            writer.Flush()
            writer.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Binds dt to the report as data source "Sales", renders it to Excel bytes, and writes them to
    ''' OffineExcelPath under the class field filename plus .xls.
    ''' </summary>
    Private Function RenderExcel(ByVal dt As DataTable, ByVal r As ReportViewer) As Stream
        Dim bytes As Byte()
        Dim rds As New ReportDataSource("Sales", dt)

        r.LocalReport.DataSources.Add(rds)

        Dim extension As String
        Dim encoding As String
        Dim mimeType As String
        Dim warnings As Warning() = Nothing

        Dim streamids As String() = Nothing
        mimeType = Nothing
        extension = Nothing
        encoding = Nothing

        bytes = r.LocalReport.Render("Excel", Nothing, mimeType, encoding, extension, streamids, warnings)
        '**Create Stream 
        filename = filename + ".xls"
        Dim fs As New FileStream(ConSettings.OffineExcelPath + "\" + filename, FileMode.Create)
        Try
            fs.Write(bytes, 0, bytes.Length)
        Finally
            ' The stream is closed before it is added to m_streams and returned, so callers get a
            ' closed stream.
            fs.Close()
        End Try
        Me.m_streams.Add(fs)
        Return fs

    End Function
    ''' <summary>
    ''' Its parameters match LocalReport's CreateStreamCallback; it opens a file in OffineExcelPath
    ''' named from the class field filename and the given extension.
    ''' </summary>
    Private Function CreateStream(ByVal name As String, ByVal fileNameExtension As String, ByVal encoding As System.Text.Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As System.IO.Stream
        Try
            ' filename must hold the bare name, because the extension is appended to whatever it
            ' already contains.
            filename = filename + "." + fileNameExtension
            Dim stream As Stream
            stream = New FileStream(ConSettings.OffineExcelPath + "\" + filename, FileMode.Create)

            ' The stream is left open, and m_streams keeps a reference to it.
            m_streams.Add(stream)
            Return stream
        Catch ex As Exception
            Dim inf As New Info(Now.ToString & "  Create Stream  " & ex.Message & ex.StackTrace)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts the memberships of userid in the named role, comparing role names without regard to
    ''' case. It returns False when there are none and, through the function's default value, also
    ''' when the query throws.
    ''' </summary>
    Public Function rolecheck(ByVal userid As String, ByVal rolename As String) As Boolean
        Try
            Dim db As New DBDataContext(ConSettings.Ccnn)
            Dim usercount As Integer = (From q In db.aspnet_Roles
                                      Join p In db.aspnet_UsersInRoles On q.RoleId Equals p.RoleId
                                      Where q.RoleName.ToLower = rolename.ToLower And p.UserId.ToString Like userid).Count
            If usercount <= 0 Then
                rolecheck = False
            Else
                rolecheck = True
            End If
        Catch ex As Exception
            Dim inf As New Info(Now.ToString & "  Role Check Error " & ex.Message & ex.StackTrace)
        End Try
    End Function

    ''' <summary>
    ''' Fills the inactive-user table for the company, or for the company and its sub-companies when
    ''' SubCompanies is True; if any step throws, it logs and returns Nothing.
    ''' </summary>
    Private Function GetInactive(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer, ByVal SubCompanies As Boolean, ByVal UserID As String) As DataTable
        Dim dtusers As New dsReports.UsersDataTable
        Dim db As New DBDataContext(ConSettings.Ccnn)
        db.CommandTimeout = 9000
        Try


            If SubCompanies = True Then
                For Each user In db.GetAllInactiveUsersByCompany(iCompanyID)
                    Dim myrow As dsReports.UsersRow = dtusers.NewRow
                    myrow.Cell = user.Phone
                    myrow.Company = user.Name
                    myrow.DateCreated = user.CreateDate
                    myrow.Email = user.Email
                    myrow.FaxNumber = user.Fax
                    myrow.IsAdministrator = 0
                    myrow.Name = user.Firstname & " " & user.Surname
                    ' rolecheck queries the database again for each user row; only a caller in
                    ' PrirenexAdministrators sees usernames and passwords, and everyone else gets
                    ' empty strings.
                    If rolecheck(UserID, "PrirenexAdministrators") = True Then
                        myrow.Username = user.Username
                        myrow.Password = user.password
                    Else
                        myrow.Username = ""
                        myrow.Password = ""
                    End If
                    dtusers.Rows.Add(myrow)
                Next user
            Else
                For Each user In db.GetInactiveUsersByCompany(iCompanyID)
                    Dim myrow As dsReports.UsersRow = dtusers.NewRow
                    myrow.Cell = user.Phone
                    myrow.Company = user.Name
                    myrow.DateCreated = user.CreateDate
                    myrow.Email = user.Email
                    myrow.FaxNumber = user.Fax
                    myrow.IsAdministrator = 0
                    myrow.Name = user.Firstname & " " & user.Surname
                    If rolecheck(UserID, "PrirenexAdministrators") = True Then
                        myrow.Username = user.Username
                        myrow.Password = user.password
                    Else
                        myrow.Username = ""
                        myrow.Password = ""
                    End If
                    dtusers.Rows.Add(myrow)
                Next user
            End If
            dtusers.AcceptChanges()
            GetInactive = dtusers

        Catch ex As Exception
            Dim inf As New Info(Now.ToString & "  Inactive Users Error " & ex.Message & ex.StackTrace)
        End Try
    End Function

End Class
