' Builds the fax usage and billing tables that this service's reports are filled from. GetUsage
' runs a fax stored procedure for one company, or for a company together with its sub-companies,
' and copies each result row into a typed Usage row stamped with the requested date range.
' GetBilling adds a minimum-billing row for each group code, priced from its user count, and adds
' a usage row only when the period's fax charges exceed that minimum. Both methods log any
' exception and then return Nothing.
Imports System.Data.SqlClient
Imports System.Data
Imports Microsoft.Reporting.WinForms
Imports CUBEOfflineReports.dsReports
Imports System.Threading.Thread
Imports Microsoft.ApplicationBlocks.Data
Imports System.Net.Mail
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Linq
Partial Public Class OfflineReports
    Inherits System.ServiceProcess.ServiceBase
#Region "Methods"
    Private Function GetUsage(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer, ByVal SubCompanies As Boolean, ByVal CallRecords As Boolean) As DataTable

        Dim dtUsage As New dsReports.UsageDataTable
        Dim db As New DBDataContext(ConSettings.Ccnn)
        ' LINQ to SQL timeouts are in seconds, so long-running company queries are allowed to
        ' finish.
        db.CommandTimeout = 9000
        Try
            Dim retRecords As Object

            ' The all-company procedure's rows carry no commission column, so this branch always
            ' stores a commission of 0.
            If SubCompanies = True Then
                Dim ds As DataTable = SqlHelper.ExecuteDataset(ConSettings.Ccnn.ToString, CommandType.Text, "GetFaxesByAllCompany @CompanyID, @StartDate, @EndDate", New SqlParameter("@CompanyID", iCompanyID), New SqlParameter("@StartDate", CDate(sStartDate)), New SqlParameter("@EndDate", CDate(sEndDate))).Tables(0)

                Dim row As DataRow
                Dim usageRow As UsageRow
                For Each row In ds.Rows

                    usageRow = dtUsage.NewRow
                    usageRow.Commission = 0
                    usageRow.Company = row("Name")
                    usageRow.Cost = row("Cost")
                    usageRow.DateSent = row("DateSent")
                    ' The requested range is copied as text onto every row, so each row carries
                    ' the period it belongs to.
                    usageRow.EndDate = sEndDate
                    usageRow.FromNumber = row("FromNumber")
                    usageRow.Received = row("Received")
                    usageRow.Seconds = row("Seconds")
                    usageRow.Minutes = row("Minutes")
                    usageRow.StartDate = sStartDate
                    usageRow.Status = row("FaxStatus")
                    usageRow.ToNumber = row("ToNumber")
                    usageRow.Username = row("Username")
                    usageRow.ShowCDR = CallRecords
                    usageRow.CompanyTypeName = row("CompanyTypeName")
                    ' If the Reference column is missing, or its value cannot be assigned (for
                    ' example DBNull), the row keeps an empty reference instead of failing the
                    ' whole report.
                    Try
                        usageRow.ReferenceNumber = row("Reference")
                    Catch ex As Exception
                        usageRow.ReferenceNumber = ""
                    End Try
                    dtUsage.Rows.Add(usageRow)
                Next


            Else
                retRecords = db.GetFaxesByCompany(iCompanyID, CDate(sStartDate), CDate(sEndDate))
                Dim ds As DataTable = SqlHelper.ExecuteDataset(ConSettings.Ccnn.ToString, CommandType.Text, "GetFaxesByCompany @CompanyID, @StartDate, @EndDate", New SqlParameter("@CompanyID", iCompanyID), New SqlParameter("@StartDate", CDate(sStartDate)), New SqlParameter("@EndDate", CDate(sEndDate))).Tables(0)
                Dim row As DataRow
                Dim usageRow As UsageRow
                For Each row In ds.Rows
                    usageRow = dtUsage.NewRow
                    ' This branch's procedure is expected to return a FaxCommission column, which
                    ' the sub-company branch does not read.
                    usageRow.Commission = row("FaxCommission")
                    usageRow.Company = row("Name")
                    usageRow.Cost = row("Cost")
                    usageRow.DateSent = row("DateSent")
                    usageRow.EndDate = sEndDate
                    usageRow.FromNumber = row("FromNumber")
                    usageRow.Received = row("Received")
                    usageRow.Seconds = row("Seconds")
                    usageRow.Minutes = row("Minutes")
                    usageRow.StartDate = sStartDate
                    usageRow.Status = row("FaxStatus")
                    usageRow.ToNumber = row("ToNumber")
                    usageRow.Username = row("Username")
                    usageRow.ShowCDR = CallRecords
                    usageRow.CompanyTypeName = row("CompanyTypeName")
                    Try
                        usageRow.ReferenceNumber = row("Reference")
                    Catch ex As Exception
                        usageRow.ReferenceNumber = ""
                    End Try
                    dtUsage.Rows.Add(usageRow)
                Next

            End If

            ' Marks every added row as unchanged, so the table is returned with no pending
            ' changes.
            dtUsage.AcceptChanges()

            Return dtUsage

        Catch ex As Exception
            ' On failure the function falls through after logging, so the caller receives Nothing
            ' rather than a partial table.
            Dim logEnt As New Info(Now.ToString & "  Convert to CSV Error " & ex.Message & ex.StackTrace)

        End Try

    End Function
    Private Function GetBilling(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer) As DataTable
        Dim db As New DBDataContext(ConSettings.Ccnn)
        Dim dtBilling As New dsReports.BillingDataTable
        db.CommandTimeout = 90000
        Try
            Dim Companies As IQueryable(Of String)
            Dim MinMembers As Integer
            ' The loop runs once for each distinct group code held by the company with this ID.
            Companies = (From c In db.Companies Where c.ID = iCompanyID Select c.GroupCode).Distinct
            For Each Company As String In Companies
                Dim row As BillingRow = dtBilling.NewRow
                row.Company = Company
                row.Description = "Minimum Billing"

                ' The minimum is read from the first company sharing this group code, and the
                ' member count below is the number of users in that group.
                Dim minBilling As Nullable(Of Decimal) = (From c In db.Companies Where c.GroupCode = row.Company).Select(Function(q) q.MinimumBilling).First
                'Minimum Billing calculations
                MinMembers = SqlHelper.ExecuteScalar(ConSettings.RFcnn, CommandType.Text, "select count(*) as Counter from Users u, Groups g where u.GroupID = g.handle and (g.GroupID = @GroupID)", New SqlParameter("@GroupID", row.Company))
                ' A null MinimumBilling fails the -1 test and is taken as no minimum, so only the
                ' usage is billed.
                If minBilling = -1 Then
                    'Get the minimum billing from the minimum billing table
                    Try
                        ' Picks the price tier whose member range contains the user count, then
                        ' multiplies by the count; 12 users at a tier price of 2.50 gives 30.00.
                        Dim MinBillingHold As Nullable(Of Decimal) = (From p In db.MinimumBillings Where p.MinMembers <= MinMembers And p.MaxMembers >= MinMembers).Select(Function(q) q.Price).First
                        row.Cost = Math.Round(MinBillingHold.Value * MinMembers, 2)
                    Catch ex As Exception
                        ' When no tier matches, First throws, and the cost falls back to 15 per
                        ' member; 12 users gives 180.00.
                        row.Cost = Math.Round(15 * MinMembers, 2)
                    End Try
                Else
                    ' A fixed per-member minimum; 20 with 3 members gives 60.00.
                    row.Cost = Math.Round(minBilling.GetValueOrDefault * MinMembers, 2)
                End If
                dtBilling.Rows.Add(row)

                ' Charges are summed over faxes under the group code and the same code suffixed
                ' "IN", sent from the start date up to but not including the end date.
                Dim Usage As Nullable(Of Decimal) = (From f In db.Faxes Where (f.GroupCode = row.Company Or f.GroupCode = row.Company & "IN") And f.DateSent >= CDate(sStartDate) And f.DateSent < CDate(sEndDate)).Select(Function(s) s.Price).Sum

                ' Only the amount above the minimum is billed as usage; usage of 75 against a 60
                ' minimum adds a row of 15. If no faxes match, the sum is null, this test is not
                ' true, and no usage row is added.
                If Usage > row.Cost Then
                    Dim trow As BillingRow = dtBilling.NewRow
                    trow.Company = Company
                    trow.Description = "Usage"
                    trow.Cost = Math.Round(Usage.Value - row.Cost, 2)
                    dtBilling.Rows.Add(trow)
                End If

            Next
            ' Clears the added state on every billing row before the table is returned.
            dtBilling.AcceptChanges()
            Return dtBilling
        Catch ex As Exception
            Dim logEnt As New Info(Now.ToString & "  Get Billinging Error " & ex.Message & ex.StackTrace)
        End Try
    End Function


#End Region

End Class
