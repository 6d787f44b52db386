' Builds two typed report tables for the offline reports service: a user list and a list of
' received faxes. Each method opens its own DBDataContext and uses the SubCompanies flag to choose
' between a company-only query and a company-with-sub-companies query. Each result row is copied
' into a new typed row, and AcceptChanges then marks every row unchanged. If anything inside the
' Try fails, the method logs through Info and falls through, returning Nothing, so callers must
' handle a missing table.
Partial Public Class OfflineReports
    Inherits System.ServiceProcess.ServiceBase

    ''' <summary>
    ''' UserID only decides whether credentials are copied, through rolecheck.
    ''' </summary>
    Private Function GetUsers(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer, ByVal SubCompanies As Boolean, ByVal UserID As String) As DataTable
        Dim dt As New dsReports.UsersDataTable
        Dim db As New DBDataContext(ConSettings.Ccnn)
        db.CommandTimeout = 90000
        Try
            If SubCompanies = True Then
                ' With sub-companies, the user list comes from
                ' GetAllUsersByCompanyWithAccountTypes instead of the single-company procedure.
                For Each row As GetAllUsersByCompanyWithAccountTypesResult In db.GetAllUsersByCompanyWithAccountTypes(iCompanyID)
                    Dim newrow As dsReports.UsersRow = dt.NewRow
                    newrow.Cell = row.Phone
                    newrow.Company = row.Name
                    newrow.DateCreated = row.CreateDate
                    newrow.Email = row.Email
                    newrow.FaxNumber = row.Fax
                    newrow.IsAdministrator = row.Administrators
                    Try
                        ' The join filters on iCompanyID, not on the user's own company, so every
                        ' row gets the same type name and reference. The query runs again for each
                        ' user. If nothing matches, Rows(0) throws, the catch swallows it, and
                        ' both fields stay unset.
                        Dim typeAndReference = (From q In db.CompanyTypes Join p In db.Companies On q.ID Equals p.CompanyTypeID Where p.ID = iCompanyID Select q.Name, p.Reference).ToDataTable
                        newrow.CompanyTypeName = typeAndReference.Rows(0)("Name")
                        newrow.ReferenceNumber = typeAndReference.Rows(0)("Reference")
                    Catch ex As Exception
                    End Try
                    newrow.Name = row.Firstname & " " & row.Surname
                    ' rolecheck runs for every row. Callers outside the role get empty strings in
                    ' place of the username and password.
                    If rolecheck(UserID, "PrirenexAdministrators") = True Then
                        newrow.Username = row.Username
                        newrow.Password = row.password
                    Else
                        newrow.Username = ""
                        newrow.Password = ""
                    End If
                    Try
                        ' These conversions share one Try. If Outbound fails to convert, Inbound
                        ' keeps its value but Outbound and BulkFax stay unset.
                        newrow.Inbound = CBool(row.Inbound)
                        newrow.Outbound = CBool(row.Outbound)
                        newrow.BulkFax = CBool(row.BulkFax)
                    Catch ex As Exception
                    End Try
                    dt.Rows.Add(newrow)
                Next
            Else
                ' This branch uses the same mapping as above, fed by the procedure that returns
                ' only the given company's users.
                For Each row As GetUsersByCompanyWithAccountTypesResult In db.GetUsersByCompanyWithAccountTypes(iCompanyID)
                    Dim newrow As dsReports.UsersRow = dt.NewRow
                    newrow.Cell = row.Phone
                    newrow.Company = row.Name
                    newrow.DateCreated = row.CreateDate
                    newrow.Email = row.Email
                    newrow.FaxNumber = row.Fax
                    newrow.IsAdministrator = row.Administrators
                    Try
                        Dim typeAndReference = (From q In db.CompanyTypes Join p In db.Companies On q.ID Equals p.CompanyTypeID Where p.ID = iCompanyID Select q.Name, p.Reference).ToDataTable
                        newrow.CompanyTypeName = typeAndReference.Rows(0)("Name")
                        newrow.ReferenceNumber = typeAndReference.Rows(0)("Reference")
                    Catch ex As Exception
                    End Try
                    newrow.Name = row.Firstname & " " & row.Surname
                    If rolecheck(UserID, "PrirenexAdministrators") = True Then
                        newrow.Username = row.UserName
                        newrow.Password = row.Password
                    Else
                        newrow.Username = ""
                        newrow.Password = ""
                    End If
                    Try
                        newrow.Inbound = CBool(row.Inbound)
                        newrow.Outbound = CBool(row.Outbound)
                        newrow.BulkFax = CBool(row.BulkFax)
                    Catch ex As Exception
                    End Try
                    dt.Rows.Add(newrow)
                Next
            End If

            dt.AcceptChanges()
            Return dt
        Catch ex As Exception
            ' Logs the inner exception when there is one, otherwise the exception itself, in full
            ' ToString form with its stack trace.
            Dim write As New Info(Now.ToString & "  User List Error  Because " & If(ex.InnerException, ex).ToString)
        End Try
    End Function

    ''' <summary>
    ''' Lists only faxes whose Received flag is True. Each fax's minutes are split into three
    ''' columns by ProductID.
    ''' </summary>
    Private Function GetInbound(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer, ByVal SubCompanies As Boolean, ByVal CallRecords As Boolean) As DataTable
        Dim dt As New dsReports.InboundDataTable
        Dim db As New DBDataContext(ConSettings.Ccnn)
        db.CommandTimeout = 9000
        Try
            If SubCompanies = True Then
                ' ToList runs the procedure and buffers every result before the loop starts.
                Dim ds = db.GetFaxesByAllCompany(iCompanyID, CDate(sStartDate), CDate(sEndDate)).ToList
                For Each row As GetFaxesByAllCompanyResult In ds
                    If row.Received = True Then
                        Dim newrow As dsReports.InboundRow = dt.NewRow
                        ' Sub-company rows carry no commission, while single-company rows take
                        ' FaxCommission.
                        newrow.Commission = 0
                        newrow.Company = row.Name
                        newrow.DateSent = row.DateSent
                        ' Both dates are stored as Date values here. CDate throws on text that is
                        ' not a date, and the catch then returns Nothing.
                        newrow.EndDate = CDate(sEndDate)
                        newrow.FromNumber = row.FromNumber
                        newrow.Seconds = row.Seconds
                        newrow.Minutes = row.Minutes
                        newrow.CompanyTypeName = row.CompanyTypeName
                        newrow.ReferenceNumber = row.Reference
                        newrow.StartDate = CDate(sStartDate)
                        newrow.Username = row.Username
                        newrow.ShowCDR = CallRecords
                        newrow.PercentageofTarget = 0
                        ' The minute count goes into exactly one column and the other two get 0.
                        ' For example, ProductID 11 with 4 minutes sets _087Minutes to 4. Any ID
                        ' other than 1 or 11 lands in _011Minutes. CInt rounds half to even, so
                        ' 2.5 becomes 2.
                        Select Case row.ProductID
                            Case 1
                                newrow._086Minutes = CInt(row.Minutes)
                                newrow._087Minutes = 0
                                newrow._011Minutes = 0
                            Case 11
                                newrow._086Minutes = 0
                                newrow._087Minutes = CInt(row.Minutes)
                                newrow._011Minutes = 0
                            Case Else
                                newrow._086Minutes = 0
                                newrow._087Minutes = 0
                                newrow._011Minutes = CInt(row.Minutes)
                        End Select
                        dt.Rows.Add(newrow)
                    End If
                Next
            Else
                ' This result is enumerated directly, without ToList, and only once.
                Dim ds = db.GetFaxesByCompany(iCompanyID, CDate(sStartDate), CDate(sEndDate))
                For Each row As GetFaxesByCompanyResult In ds
                    If row.Received = True Then
                        Dim newrow As dsReports.InboundRow = dt.NewRow
                        newrow.Commission = row.FaxCommission
                        newrow.Company = row.Name
                        newrow.DateSent = row.DateSent
                        newrow.EndDate = CDate(sEndDate)
                        newrow.FromNumber = row.FromNumber
                        newrow.Seconds = row.Seconds
                        newrow.Minutes = row.Minutes
                        newrow.StartDate = CDate(sStartDate)
                        newrow.Username = row.Username
                        newrow.ShowCDR = CallRecords
                        newrow.PercentageofTarget = 0
                        newrow.CompanyTypeName = row.CompanyTypeName
                        newrow.ReferenceNumber = row.Reference
                        Select Case row.ProductID
                            Case 1
                                newrow._086Minutes = CInt(row.Minutes)
                                newrow._087Minutes = 0
                                newrow._011Minutes = 0
                            Case 11
                                newrow._086Minutes = 0
                                newrow._087Minutes = CInt(row.Minutes)
                                newrow._011Minutes = 0
                            Case Else
                                newrow._086Minutes = 0
                                newrow._087Minutes = 0
                                newrow._011Minutes = CInt(row.Minutes)
                        End Select
                        dt.Rows.Add(newrow)
                    End If
                Next
            End If
            ' Marks the copied rows as unchanged rather than added, matching the other report
            ' builders.
            dt.AcceptChanges()
            Return dt
        Catch ex As Exception
            Dim write As New Info(Now.ToString & "  Get Inbound Error " & ex.Message & ex.StackTrace)
        End Try
    End Function

End Class
