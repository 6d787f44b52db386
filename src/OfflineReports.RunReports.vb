' Runs each due offline report once: it reads ReportParameters rows whose NextSendDate has passed
' and whose LastSentDate is still null, builds the data and a ReportViewer for the row's type,
' writes the output into OffineExcelPath, and queues a ScheduledEmail. For one row, control passes
' from the Select Case that fills ReportData and the viewer to the LetscontinueEmail label, where
' ReportComplete decides whether a file is written and an email is queued. Setting LastSentDate in
' the same SubmitChanges as the email insert takes the row out of later runs, while a row that
' fails keeps a null LastSentDate and is read again. State that spans rows lives in the
' class-level filename, CUBEWeb and m_streams fields and in the locals ReportData and
' ReportComplete, so each row must reset whatever it reads. GetConnectionValues is called before
' Ccnn is read by the data context and by the company-name lookup.
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient

Partial Public Class OfflineReports
    Inherits System.ServiceProcess.ServiceBase

#Region "Class Level Variables"

#End Region

#Region "Functions"

    Public Sub RunReports()
        Dim ReportData As DataTable
        ' Called before anything reads Ccnn; the data context and the company-name lookup both use
        ' that connection string.
        GetConnectionValues()
        ' One context serves the whole run: the due-report query, error-detail saves and email
        ' inserts all go through it until an email save fails and it is replaced.
        Dim db As New DBDataContext(Ccnn)
        ' Declared outside the loop and reset per row. It is the only signal from the
        ' report-building step to the file and email steps, so a type with no matching Case leaves
        ' it False and nothing is written or sent.
        Dim ReportComplete As Boolean = False

        Try
            ' The CSV step and GetFileInfo below both work under this folder, so it must exist
            ' before the first row is processed.
            If Not IO.Directory.Exists(OffineExcelPath) Then
                IO.Directory.CreateDirectory(OffineExcelPath)
            End If

            Dim Reports As New DataTable
            ' The inner join drops any report whose Frequency has no RecurrenceDefinations row.
            ' CompanyID is cast to Long, GroupCode comes through the Company relation, and
            ' general.ToDataTable turns the projection into rows that are read by column name
            ' below.
            Reports = general.ToDataTable((From q In db.ReportParameters
                                           Join p In db.RecurrenceDefinations
                                          On q.Frequency Equals p.ID
                                           Where q.NextSendDate <= Now _
                                          And q.LastSentDate.HasValue = False
                                           Select New With {q.ID, q.ReportType, .CompanyID = CType(q.CompanyID, Long), q.StartDate, q.EndDate, q.SubCompanies, q.CallRecords, q.Name, p.Recurrence, q.UserID, q.UserEmail, q.Company.GroupCode}))

            ' Each row is handled on its own; the handlers below log a failure and let the loop go
            ' on to the next row.
            For Each dr As DataRow In Reports.Rows
                ' filename and CUBEWeb are class-level fields, and ReportComplete outlives the
                ' row. They are reset here so values from the previous row cannot leak into this
                ' report's path, email body or sent flag.
                filename = String.Empty
                CUBEWeb = False
                ReportComplete = False

                ' A fresh viewer per row keeps the report path, parameters and data sources of
                ' earlier rows out of this one, since DataSources.Add appends rather than
                ' replaces.
                Dim viewer As New Microsoft.Reporting.WinForms.ReportViewer

                viewer.Refresh()

                Try

                    ' Each Case fetches the data, names the table, points the viewer at its .rdlc
                    ' file and binds the table under the dataset name that file expects.
                    ' ReportComplete turns True only after all of these succeed.
                    Select Case dr("ReportType")
                        Case "Billing"


                            Try
                                ReportData = GetBilling(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1).AddDays(1), dr("CompanyID"))
                                ReportData.TableName = "Billing"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_Billing.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_Billing", ReportData))
                                ReportComplete = True
                            Catch ex As Exception
                                ' The message, with the report ID and stack trace, goes to Info,
                                ' and GoTo skips the rest of the Select so control reaches the
                                ' file and email steps with ReportComplete False.
                                Dim errordetail As New Info(Now.ToString + "   Billing failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ReportComplete = False
                                GoTo LetscontinueEmail

                            End Try


                        Case "Agent Commission"

                            Try
                                ' EndDate is moved forward by whole days before the fetch. With a
                                ' stored EndDate at midnight at the start of day 30, one day
                                ' forward gives midnight at the start of day 31, so the bound
                                ' covers all of day 30.
                                ReportData = GetCommission(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1), dr("CompanyID"), dr("SubCompanies"))
                                ReportData.TableName = "Commission"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_Commission.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_Commission", ReportData))
                                ReportComplete = True
                            Catch ex As Exception
                                Dim errordetail As New Info(Now.ToString + "  Agent Commission failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ReportComplete = False
                                GoTo LetscontinueEmail
                            End Try


                        Case "Usage by company"
                            Try
                                ReportData = GetUsage(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1), dr("CompanyID"), dr("SubCompanies"), dr("CallRecords"))
                                ReportData.TableName = "Usage"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_Usage.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_Usage", ReportData))
                                ' StartDate and the shifted EndDate are also passed as report
                                ' parameters, as text from ToString, so the printed range matches
                                ' the fetched one. The names must match parameters declared in the
                                ' .rdlc.
                                viewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {New Microsoft.Reporting.WinForms.ReportParameter("StartDate", dr("StartDate").ToString), (New Microsoft.Reporting.WinForms.ReportParameter("EndDate", (CType(dr("EndDate"), Date).AddDays(1).ToString)))})
                                ReportComplete = True
                            Catch ex As Exception
                                Dim errordetail As New Info(Now.ToString + "  Usage by Company failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ReportComplete = False
                                GoTo LetscontinueEmail
                            End Try

                        Case "Inbound minutes"
                            Try
                                ReportData = GetInbound(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1), dr("CompanyID"), dr("SubCompanies"), dr("CallRecords"))
                                ReportData.TableName = "Inbound"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_Inbound.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_Inbound", ReportData))
                                viewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {New Microsoft.Reporting.WinForms.ReportParameter("StartDate", dr("StartDate").ToString), (New Microsoft.Reporting.WinForms.ReportParameter("EndDate", (CType(dr("EndDate"), Date).AddDays(1).ToString)))})
                                ReportComplete = True
                            Catch ex As Exception
                                Dim errordetail As New Info(Now.ToString + "  Inbound Minutes failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ReportComplete = False
                                GoTo LetscontinueEmail
                            End Try


                        Case "Sales Person Commission"
                            Try
                                ' Only the date range reaches GetSalesPersonCommission; no
                                ' company, sub-company or call-record filter is passed.
                                ReportData = GetSalesPersonCommission(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1))
                                ReportData.TableName = "SalesPersonCommission"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "rptSalesPersonCommission.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_SalesPersonCommission", ReportData))
                                ReportComplete = True
                            Catch ex As Exception
                                Dim errordetail As New Info(Now.ToString + "  Sales Person Commission failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ReportComplete = False
                                GoTo LetscontinueEmail
                            End Try

                        Case "Outbound minutes"
                            Try
                                ReportData = GetOutbound(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1), dr("CompanyID"), dr("SubCompanies"), dr("CallRecords"))
                                ReportData.TableName = "Outbound"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_Outbound.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_Outbound", ReportData))
                                viewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {New Microsoft.Reporting.WinForms.ReportParameter("StartDate", dr("StartDate").ToString), (New Microsoft.Reporting.WinForms.ReportParameter("EndDate", (CType(dr("EndDate"), Date).AddDays(1).ToString)))})
                                ReportComplete = True
                            Catch ex As Exception
                                Dim errordetail As New Info(Now.ToString + "  Outbound Minutes failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ReportComplete = False
                                GoTo LetscontinueEmail
                            End Try


                        Case "User list"
                            Try
                                ReportData = GetUsers(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1), dr("CompanyID"), dr("SubCompanies"), dr("UserID").ToString)
                                ReportData.TableName = "Users"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_UserList.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_Users", ReportData))
                                viewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {New Microsoft.Reporting.WinForms.ReportParameter("StartDate", dr("StartDate").ToString), (New Microsoft.Reporting.WinForms.ReportParameter("EndDate", (CType(dr("EndDate"), Date).AddDays(1).ToString)))})
                                ReportComplete = True
                            Catch ex As Exception
                                ' Unlike the other handlers, this message also carries the .rdlc
                                ' path and the inner exception's message.
                                Dim errordetail As New Info(Now.ToString + " Path  - " + ReportFilesPath + "Report_UserList.rdlc" + "  User List failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace & vbCrLf & ex.InnerException?.Message)
                                ReportComplete = False
                                GoTo LetscontinueEmail
                            End Try

                        Case "Inactive Users"
                            Try
                                ReportData = GetInactive(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1), dr("CompanyID"), dr("SubCompanies"), dr("UserID").ToString)
                                ReportData.TableName = "Inactive"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_Inactive.rdlc"
                                ' The data source name must match the dataset name in
                                ' Report_Inactive.rdlc. This report binds under dsReports_Users,
                                ' the same name the User list report uses.
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_Users", ReportData))
                                viewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {New Microsoft.Reporting.WinForms.ReportParameter("StartDate", dr("StartDate").ToString), (New Microsoft.Reporting.WinForms.ReportParameter("EndDate", (CType(dr("EndDate"), Date).AddDays(1).ToString)))})
                                ReportComplete = True
                            Catch ex As Exception
                                Dim errordetail As New Info(Now.ToString + "  Inactive Users failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ReportComplete = False
                                GoTo LetscontinueEmail
                            End Try

                        Case "Error Log"
                            Try
                                ReportData = GetErrorLog(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1), dr("CompanyID"), dr("SubCompanies"))
                                ReportData.TableName = "Errors"
                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_ErrorLog.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_ErrorLog", ReportData))
                                viewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {New Microsoft.Reporting.WinForms.ReportParameter("StartDate", dr("StartDate").ToString), (New Microsoft.Reporting.WinForms.ReportParameter("EndDate", (CType(dr("EndDate"), Date).AddDays(1).ToString)))})
                                ReportComplete = True
                            Catch ex As Exception
                                Dim errordetail As New Info(Now.ToString + "  Error Log failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ReportComplete = False
                                GoTo LetscontinueEmail
                            End Try

                        Case "Itemized Billing"
                            Try
                                ReportData = GetItemizedBilling(dr("StartDate"), CType(dr("EndDate"), Date).AddDays(1), dr("CompanyID"), dr("SubCompanies"))
                                ReportData.TableName = "ItemizedBilling"

                                viewer.LocalReport.ReportPath = ReportFilesPath + "Report_ItemizedBilling.rdlc"
                                viewer.LocalReport.DataSources.Add(New ReportDataSource("dsReports_ItemizedBill", ReportData))
                                viewer.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {New Microsoft.Reporting.WinForms.ReportParameter("StartDate", dr("StartDate").ToString), (New Microsoft.Reporting.WinForms.ReportParameter("EndDate", (CType(dr("EndDate"), Date).AddDays(1).ToString)))})
                                ReportComplete = True
                            Catch ex As Exception
                                Dim errordetail As New Info(Now.ToString + "  Itemized Billing failed for Report ID " & dr("ID") & vbCrLf & ex.Message & ex.StackTrace)
                                ' There is no GoTo here, but control still reaches
                                ' LetscontinueEmail, because it falls out of End Select and the
                                ' outer Try straight onto the label.
                                ReportComplete = False
                            End Try


                    End Select

                Catch ex As Exception

                    ' Reached only by exceptions outside the per-Case Try blocks, such as one
                    ' thrown inside a Case's own Catch. The message is also saved as ErrorDetail
                    ' on the report's ReportParameter row, and because LastSentDate stays null the
                    ' report is retried next run.
                    Dim errordetail As New Info(Now.ToString + "  Report Selection Error " + ex.Message + ex.InnerException?.Message)
                    Dim request As ReportParameter = (From rep In db.ReportParameters
                                                     Where rep.ID = CInt(dr("ID"))).First
                    request.ErrorDetail = Now() + " " + ex.Message + ex.InnerException?.Message
                    db.SubmitChanges()

                End Try

' Every row reaches this label, whether its Case succeeded, failed or matched nothing;
' ReportComplete decides what follows.
LetscontinueEmail:
                Try
                    If ReportComplete Then
                        Try
                            ' An empty result writes no file but keeps ReportComplete True, so an
                            ' email still goes out with the no-records body and no attachment
                            ' path.
                            If ReportData.Rows.Count > 0 Then

                                Dim reportdataset As New DataSet
                                reportdataset.Tables.Add(ReportData)
                                ' The time parts are joined without padding. For ID 7, type
                                ' Billing, Name Weekly, month 3, day 14 and 9:05, this gives
                                ' 7_BillingReport_Weekly_ followed by the year and 3, then _1495.
                                filename = dr("ID") & "_" & dr("ReportType") & "Report_" & dr("Name") & "_" & System.DateTime.Now.Year _
                                & System.DateTime.Now.Month & "_" & System.DateTime.Now.Day & System.DateTime.Now.Hour & System.DateTime.Now.Minute

                                ' CallRecords picks the output. True writes a CSV of the data set
                                ' through ConvertDtToCSV and adds the .csv extension to filename,
                                ' while False hands the table and the bound viewer to RenderExcel.
                                If dr("CallRecords") Then
                                    ConvertDtToCSV(reportdataset, OffineExcelPath, filename & ".csv")
                                    filename = filename & ".csv"
                                Else
                                    Dim deviceInfo As String = _
                                    "<DeviceInfo>" & _
                                    "  <OutputFormat>EMF</OutputFormat>" & _
                                    "  <PageWidth>8.5in</PageWidth>" & _
                                    "  <PageHeight>11in</PageHeight>" & _
                                    "  <MarginTop>0.25in</MarginTop>" & _
                                    "  <MarginLeft>0.25in</MarginLeft>" & _
                                    "  <MarginRight>0.25in</MarginRight>" & _
                                    "  <MarginBottom>0.25in</MarginBottom>" & _
                                    "</DeviceInfo>"
                                    ' m_streams is a class-level list, replaced before each render
                                    ' so streams from an earlier row are not carried into this
                                    ' one.
                                    m_streams = New List(Of Stream)()
                                    Dim s As Stream = RenderExcel(ReportData, viewer)
                                    ' The viewer is disposed at the end of the row, on every
                                    ' path.
                                    s.Dispose()
                                End If

                                ' FileInfo.Length throws FileNotFoundException when the file named
                                ' by filename is absent. That is an IOException, caught below,
                                ' which clears ReportComplete so no email is queued.
                                Dim i As FileInfo = My.Computer.FileSystem.GetFileInfo(OffineExcelPath + "\" + filename)
                                ' ReportSizeLimit is in megabytes. With a limit of 10 the
                                ' threshold is 10 * 1048576 = 10,485,760 bytes, and a file of
                                ' exactly that size is already passed to ZipFile.
                                If i.Length >= ReportSizeLimit * 1048576 Then
                                    ' The full file path and the requesting user's ID are passed
                                    ' to ZipFile.
                                    ZipFile(OffineExcelPath + "\" + filename, dr("UserID").ToString)

                                End If
                            End If
                        Catch ioex As IOException
                            ' IOException is caught before Exception because VB uses the first
                            ' Catch whose type matches. Both handlers clear ReportComplete, so no
                            ' email is queued for a file whose write failed.
                            Dim errordetail As New Info(Now.ToString + "  IO Error write failed " + ioex.Message + vbCrLf + ioex.InnerException?.Message + ioex.StackTrace)
                            ReportComplete = False
                        Catch ex As Exception
                            Dim errordetail As New Info(Now.ToString + "  File write failed " + ex.Message + vbCrLf + ex.InnerException?.Message + ex.StackTrace)
                            ReportComplete = False
                        End Try
                    End If
                    If ReportComplete Then
                        Try
                            ' The email insert and the LastSentDate change below are committed by
                            ' one SubmitChanges, which LINQ to SQL runs in a single transaction,
                            ' so they are saved together or not at all.
                            Dim sc As New ScheduledEmail

                            Dim body As String
                            ' This method only ever sets CUBEWeb to False. The too-big body
                            ' appears only when a call made during this row has set it True.
                            If CUBEWeb = True Then

                                ' The period shown ends at EndDate plus one day, the same end
                                ' passed to the report and its data fetch.
                                body = "Your """ & dr("ReportType") & """ report  for the period " & CType(dr("StartDate"), Date).ToLongDateString & " to " & (CType(dr("EndDate"), Date).AddDays(1).ToLongDateString) _
                                & " was too big to email. " & vbCrLf & "Please go to the reports section of the website to download the report."

                            Else

                                ' Rows.Count is checked again because an empty table still reaches
                                ' this step with ReportComplete True.
                                body = If(ReportData.Rows.Count = 0, "No records found for """ & dr("ReportType") & """ report  for the period " & CType(dr("StartDate"), Date).ToLongDateString & " to " &
                                                        (CType(dr("EndDate"), Date).AddDays(1).ToLongDateString) & ". Report generated on " & FormatDateTime(Now(), DateFormat.LongDate), _
                                                            ("Please find attached """ & dr("ReportType") & """ report  for the period " & CType(dr("StartDate"), Date).ToLongDateString & " to " &
                                                        (CType(dr("EndDate"), Date).AddDays(1).ToLongDateString) & ". Report generated on " & FormatDateTime(Now(), DateFormat.LongDate)))
                            End If
                            ' FilePath gets DBNull.Value.ToString instead of a path when there is
                            ' nothing to attach or the report was left for the website.
                            sc.FilePath = IIf(ReportData.Rows.Count = 0 Or CUBEWeb = True, DBNull.Value.ToString, OffineExcelPath + "\" + filename)
                            sc.Receipients = dr("Useremail")
                            sc.BodyText = body

                            ' The company ID goes in as the @ID parameter value, not as query
                            ' text, and the returned name is used in the subject together with the
                            ' group code.
                            Dim companyname As String = SqlHelper.ExecuteScalar(Ccnn, CommandType.Text, "select name from company where ID = @ID", New SqlParameter("@ID", dr("companyID")))

                            sc.Subject = "CUBE Offline Reports - " + companyname + " - " & dr("groupcode")
                            sc.Format = "HTML"
                            sc.DateTimeToSend = Now
                            db.ScheduledEmails.InsertOnSubmit(sc)

                            Dim request As ReportParameter = (From rep In db.ReportParameters
                                                             Where rep.ID = CInt(dr("ID"))).First
                            ' A non-null LastSentDate is what keeps this report out of the
                            ' due-report query on later runs.
                            request.LastSentDate = Now
                            db.SubmitChanges()

                        Catch ex As Exception

                            Dim errordetail2 As New Info(Now.ToString + "  Scheduled Email Save Error " + ex.Message + ex.StackTrace)
                            ' A new context drops the failed insert and LastSentDate, so the next
                            ' rows can still be saved.
                            db = New DBDataContext(Ccnn)


                        End Try
                    End If
                Catch ioex As IOException
                    ' The handlers are tried in order from IOException through DataException to
                    ' Exception. Each one only logs, and the row still ends by disposing its
                    ' viewer.
                    Dim errordetail As New Info(Now.ToString + "  File Save Error " + ioex.Message + ioex.StackTrace)
                Catch dbex As DataException
                    Dim errordetail As New Info(Now.ToString + "  Database Save error " + dbex.Message + dbex.StackTrace)

                Catch ex As Exception
                    Dim errordetail As New Info(Now.ToString + "  General Report Selection Error " + ex.Message + ex.StackTrace)
                End Try
                viewer.Dispose()

            Next


        Catch ex As Exception
            ' Errors from the directory check, the due-report query or anything escaping a row end
            ' up here, and any rows not yet processed are skipped for this call.
            Dim errordetail As New Info(Now.ToString + "  General Run Report Sub Routine Error " + ex.Message + ex.StackTrace)

        Finally

        End Try


    End Sub

#End Region

End Class
