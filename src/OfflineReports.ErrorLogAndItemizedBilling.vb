' Builds report tables from database procedure results for one company and date range, using the
' sub-company procedure when the flag is set. Each function copies the result rows field by field
' into a typed dataset table, accepts the changes and returns it. On any failure the exception
' goes to the Windows event log through Info and the function returns Nothing. ErrorMessage saves
' an error record to the database and falls back to Info if that save fails.
Imports System.ServiceProcess
Imports Microsoft.Reporting.WinForms
Imports System.Configuration.Install
Partial Public Class OfflineReports
    Inherits ServiceBase

    ''' <summary>
    ''' The dates arrive as strings and are parsed with CDate inside the Try, so an unparseable date
    ''' is logged and the caller gets Nothing instead of an exception.
    ''' </summary>
    Private Function GetErrorLog(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer, ByVal SubCompanies As Boolean) As DataTable
        Dim dtErrorLog As New dsReports.ErrorLogDataTable
       
        Dim mydb As New DBDataContext(ConSettings.Ccnn)
        ' LINQ to SQL measures CommandTimeout in seconds, so 9000 allows a query to run for up to
        ' two and a half hours.
        mydb.CommandTimeout = 9000
        Try
            ' Both branches copy the same four fields; only the procedure differs.
            If SubCompanies Then
                Dim drList = mydb.GetAllErrorLogByCompany(iCompanyID, CDate(sStartDate), CDate(sEndDate)).ToList
                For Each dr In drList
                    Dim drNew As dsReports.ErrorLogRow = DirectCast(dtErrorLog.NewRow, dsReports.ErrorLogRow)
                    drNew.Description = dr.Details
                    drNew._Date = dr.ErrorDate
                    drNew.User = dr.Username
                    drNew.Company = dr.Name
                    dtErrorLog.Rows.Add(drNew)
                Next
            Else
                Dim drList = mydb.GetErrorLogByCompany(iCompanyID, CDate(sStartDate), CDate(sEndDate)).ToList
                For Each dr In drList
                    Dim drNew As dsReports.ErrorLogRow = DirectCast(dtErrorLog.NewRow, dsReports.ErrorLogRow)
                    drNew.Description = dr.Details
                    drNew._Date = dr.ErrorDate
                    drNew.User = dr.Username
                    drNew.Company = dr.name
                    dtErrorLog.Rows.Add(drNew)
                Next
            End If
            ' AcceptChanges marks the added rows as unchanged, so the returned table carries no
            ' pending inserts.
            dtErrorLog.AcceptChanges()
            Return dtErrorLog
        Catch ex As Exception
            Dim objInfo As New Info(DateTime.Now.ToString & "  Convert to CSV Error " & ex.Message & ex.StackTrace)
        End Try
    End Function
    Private Function GetItemizedBilling(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer, ByVal SubCompanies As Boolean) As DataTable
         

        Dim dtItemizing As New dsReports.ItemizedBillDataTable
        Dim mydb As New DBDataContext(ConSettings.Ccnn)
        mydb.CommandTimeout = 9000
        Try
            Dim GroupCode As String = (From gc In mydb.Companies Where gc.ID = iCompanyID Select Code = gc.GroupCode).FirstOrDefault
            ' First throws if no company has this ID; the outer Catch logs it and the function
            ' returns Nothing. The company's GroupCode is passed to the sub-company procedure.
            Dim sCompany = (From q In mydb.Companies Where q.ID = iCompanyID Select q).First
            If SubCompanies Then
                Dim drList = mydb.GetAllItemizedBillByCompany(iCompanyID, sCompany.GroupCode, CDate(sStartDate), CDate(sEndDate)).ToList
                For Each dr In drList
                    Dim drNew As dsReports.ItemizedBillRow = DirectCast(dtItemizing.NewRow(), dsReports.ItemizedBillRow)
                    drNew.Name = dr.Name
                    drNew.DateSent = dr.DateSent
                    drNew.Direction = dr.Direction
                    drNew.Firstname = dr.Firstname
                    drNew.FromNumber = dr.FromNumber
                    drNew.Minutes = dr.Minutes
                    drNew.Pages = dr.Pages
                    drNew.Price = dr.Price
                    drNew.ToNumber = dr.ToNumber
                    drNew.Username = dr.Username
                    drNew.CompanyName = dr.CompanyName
                    ' The lookup gets its own Try so that a missing match does not lose the row.
                    ' Rows(0) then throws, the error is logged, and the row is still added without
                    ' a type name or reference.
                    Try
                        ' This looks up the company on the row, so with sub-companies each row gets
                        ' its own company's type and reference.
                        Dim typeAndReference = general.ToDataTable((From q In mydb.CompanyTypes Join p In mydb.Companies On q.ID Equals p.CompanyTypeID
                                        Where p.Name = dr.CompanyName
                                        Select Name = q.Name, Reference = p.Reference))
                        ' If several companies share the row's name, the values come from the
                        ' first joined row.
                        drNew.CompanyTypeName = typeAndReference.Rows(0).Item("Name")
                        drNew.ReferenceNumber = typeAndReference.Rows(0).Item("Reference")
                    Catch ex As Exception
                        Dim objInfo As New Info(DateTime.Now.ToString & "  Itemized Billing Error " & ex.Message & ex.StackTrace)
                    End Try
                    dtItemizing.Rows.Add(drNew)
                Next
            Else
                ' Without sub-companies every row belongs to iCompanyID, so the lookup below gives
                ' the same type and reference for each row. It is still queried once per row.
                Dim drList = mydb.GetItemizedBill(iCompanyID, CDate(sStartDate), CDate(sEndDate), "0").ToList

                For Each dr In drList
                    Dim drNew As dsReports.ItemizedBillRow = DirectCast(dtItemizing.NewRow(), dsReports.ItemizedBillRow)
                    drNew.Name = dr.Name
                    drNew.DateSent = dr.DateSent
                    drNew.Direction = dr.Direction
                    drNew.Firstname = dr.Firstname
                    drNew.FromNumber = dr.FromNumber
                    drNew.Minutes = dr.Minutes
                    drNew.Pages = dr.Pages
                    drNew.Price = dr.Price
                    Try
                        ' The filter is on the ID, not on the row's company name as in the branch
                        ' above.
                        Dim typeAndReference = general.ToDataTable((From q In mydb.CompanyTypes Join p In mydb.Companies On q.ID Equals p.CompanyTypeID
                                        Where p.ID = iCompanyID
                                        Select Name = q.Name, Reference = p.Reference))
                        drNew.CompanyTypeName = typeAndReference.Rows(0).Item("Name")
                        drNew.ReferenceNumber = typeAndReference.Rows(0).Item("Reference")
                    Catch ex As Exception
                        Dim objInfo As New Info(DateTime.Now.ToString & "  Itemized Billing Error " & ex.Message & ex.StackTrace)
                    End Try


                    drNew.ToNumber = dr.ToNumber
                    drNew.Username = dr.Username
                    drNew.CompanyName = dr.CompanyName
                    dtItemizing.Rows.Add(drNew)
                Next
            End If
            ' As in GetErrorLog, the table is returned with all of its rows already accepted.
            dtItemizing.AcceptChanges()
            Return dtItemizing
        Catch ex As Exception
            Dim objInfo As New Info(DateTime.Now.ToString & "  Itemized Billing Error " & ex.Message & ex.StackTrace)
        End Try
    End Function
   
End Class
Public Class ErrorMessage
    ''' <summary>
    ''' The work happens in the constructor, so creating the object inserts and submits the record
    ''' at once. CompanyID 0 and Username "0" mean the value was not given, and those columns are
    ''' then left unset.
    ''' </summary>
    Sub New(ByVal Details As String, ByVal Message As String, ByVal ErrorDate As DateTime, Optional ByVal CompanyID As Integer = 0, Optional ByVal Username As String = "0")
        Try
            Dim myDB As New DBDataContext(ConSettings.Ccnn)
            Dim myError As New [Error]
            myError.Details = Details
            myError.Message = Message
            myError.ErrorDate = ErrorDate
            If CompanyID <> 0 Then
                myError.CompanyID = CompanyID
            End If
            If Username <> "0" Then
                myError.Username = Username
            End If
            myDB.Errors.InsertOnSubmit(myError)
            myDB.SubmitChanges()
        Catch ex As Exception
            ' If saving fails, the failure goes to the event log rather than being thrown, so the
            ' caller never sees it.
            Dim Objerror As New Info(Now.ToString & "  Error Message Save Error " & ex.Message & ex.StackTrace)
        End Try
    End Sub
End Class
Public Class Info
    Public Sub New(ByVal errordetails As String)
        ' Info is also used purely for its constructor. Each instance writes one Error entry;
        ' callers put the timestamp in the text themselves.
        System.Diagnostics.EventLog.WriteEntry("Cube Offline reports: ", errordetails, EventLogEntryType.Error)
    End Sub
End Class
