' Gives report tests a common starting state and the helpers to build and check it. The
' constructor empties the listed tables through StandIn, sets ReportFileSizeLimit to 5, seeds one
' recurrence, company type and level, and two companies with Sub a child of Acme, then deletes
' StandIn.ExcelFolder. AddReport, AddError and AddFax insert rows dated inside the shared
' StartDate to EndDate window. AssertSent, IsSent and Sheet then read back what the code under
' test wrote: the report's LastSentDate, the single queued email and the rows of the XML
' spreadsheet that email points at.
Imports System.Data.SqlClient
Imports System.Xml.Linq

''' <summary>
''' Each test starts from companies 1 (Acme, an agent) and 2 (Sub, its sub-company) and no reports,
''' emails, errors or faxes; the report period is 1 to 10 December 2026.
''' </summary>
Public MustInherit Class ReportTestBase

    Public Shared ReadOnly StartDate As New Date(2026, 12, 1)
    Public Shared ReadOnly EndDate As New Date(2026, 12, 10)
    Public Shared ReadOnly Requester As Guid = New Guid("11111111-2222-3333-4444-555555555555")

    Protected Sub New(ByVal standIn As StandIn)
        ' The tables are emptied in this order, with rows that refer to Company and its lookup
        ' tables removed before those tables. This keeps the deletes working if the schema
        ' enforces foreign keys.
        For Each table In {"ReportParameters", "ScheduledEmails", "Error", "Fax", "Company", "CompanyType", "Level", "RecurrenceDefinations", "Product",
                           "ProductLevel", "ProductType", "CommissionType", "Status", "MinimumBilling", "UserData", "aspnet_Users", "aspnet_Membership",
                           "aspnet_Roles", "aspnet_UsersInRoles", "SalesPerson"}
            StandIn.Execute("DELETE FROM " & table)
        Next
        ' The limit is set to 5 on every construction, so no test depends on the value left by the
        ' loaded script or an earlier test.
        StandIn.Execute("UPDATE Settings_Global SET ReportFileSizeLimit = 5")
        StandIn.Execute("INSERT INTO RecurrenceDefinations (Recurrence) VALUES ('Once')")
        StandIn.Execute("INSERT INTO CompanyType (Name) VALUES ('Reseller')")
        StandIn.Execute("INSERT INTO Level (Name) VALUES ('Gold')")
        StandIn.Execute("INSERT INTO Company (Name, GroupCode, CompanyTypeID, LevelID, Reference, IsAgent, MinimumBilling) VALUES ('Acme', 'ACME', 1, 1, 'R1', 1, 10)")
        ' Sub is tied to Acme through ParentID 1, and its MinimumBilling of -1 differs from Acme's
        ' 10, so a test can tell the two companies' billing apart.
        StandIn.Execute("INSERT INTO Company (Name, GroupCode, CompanyTypeID, LevelID, Reference, IsAgent, ParentID, MinimumBilling) VALUES ('Sub', 'SUB', 1, 1, 'R2', 1, 1, -1)")
        ' Deleting the whole folder removes workbooks from earlier tests, so a check of that
        ' folder sees only the files the current test produced.
        If Directory.Exists(StandIn.ExcelFolder) Then Directory.Delete(StandIn.ExcelFolder, True)
    End Sub

    Protected Shared Function AddReport(ByVal type As String, ByVal companyID As Long, Optional ByVal subCompanies As Boolean = False, Optional ByVal callRecords As Boolean = False) As Integer
        ' NextSendDate is an hour before the moment of insertion, so it is already in the past
        ' when the code under test runs. The subCompanies and callRecords flags go into
        ' SubCompanies and CallRecords, and the period is always StartDate to EndDate.
        StandIn.Execute("INSERT INTO ReportParameters (UserID, UserEmail, ReportType, StartDate, EndDate, CompanyID, SubCompanies, CallRecords, Frequency, NextSendDate, Name) " &
                        "VALUES (@user, 'boss@acme.test', @type, @start, @end, @company, @sub, @csv, 1, @next, 'Monthly')",
                        New SqlParameter("@user", Requester), New SqlParameter("@type", type), New SqlParameter("@start", StartDate), New SqlParameter("@end", EndDate),
                        New SqlParameter("@company", companyID), New SqlParameter("@sub", subCompanies), New SqlParameter("@csv", callRecords), New SqlParameter("@next", Now.AddHours(-1)))
        ' The new ID is taken as MAX(ID). That is correct only while no other report is inserted
        ' between these two statements.
        Return CInt(StandIn.Query("SELECT MAX(ID) AS ID FROM ReportParameters").Rows(0)(0))
    End Function

    Protected Shared Sub AddError(ByVal companyID As Long, ByVal details As String)
        ' ErrorDate is StartDate plus 2 days, 3 December 2026, which falls inside the report
        ' period.
        StandIn.Execute("INSERT INTO Error (Details, Message, ErrorDate, CompanyID, Username) VALUES (@details, 'm', @date, @company, 'jane')",
                        New SqlParameter("@details", details), New SqlParameter("@date", StartDate.AddDays(2)), New SqlParameter("@company", companyID))
    End Sub

    Protected Shared Sub AddFax(ByVal companyID As Long, ByVal productID As Integer, ByVal received As Boolean, ByVal minutes As Integer, ByVal price As Decimal, Optional ByVal groupCode As String = "ACME")
        ' Cost is set equal to Price, and Seconds is minutes times 60, so minutes 4 gives 240.
        ' DateSent is StartDate plus 3 days, 4 December 2026, inside the period.
        StandIn.Execute("INSERT INTO Fax (Username, FromNumber, ToNumber, StatusID, Pages, Minutes, DateSent, CompanyID, Received, LevelID, Price, ProductID, GroupCode, Cost, Commission, SubCommission, Seconds) " &
                        "VALUES ('jane', '0860001', '0110002', 1, 2, @minutes, @date, @company, @received, 1, @price, @product, @group, @price, 1.5, 0.5, @seconds)",
                        New SqlParameter("@minutes", minutes), New SqlParameter("@date", StartDate.AddDays(3)), New SqlParameter("@company", companyID),
                        New SqlParameter("@received", received), New SqlParameter("@price", price), New SqlParameter("@product", productID),
                        New SqlParameter("@group", groupCode), New SqlParameter("@seconds", minutes * 60))
    End Sub

    ''' <summary>The report was marked sent, with one email queued for the requester.</summary>
    Protected Shared Function AssertSent(ByVal id As Integer) As DataRow
        Assert.True(IsSent(id))
        Dim emails As DataTable = StandIn.Query("SELECT * FROM ScheduledEmails")
        ' Exactly one email is expected, since the constructor empties ScheduledEmails before
        ' every test.
        Assert.Equal(1, emails.Rows.Count)
        Dim email As DataRow = emails.Rows(0)
        Assert.Equal("boss@acme.test", email("Receipients"))
        ' Format is trimmed before comparing, so trailing padding in the stored value, as a
        ' fixed-length column would add, does not fail the check.
        Assert.Equal("HTML", CStr(email("Format")).Trim())
        Return email
    End Function

    ''' <summary>The report has its LastSentDate.</summary>
    Protected Shared Function IsSent(ByVal id As Integer) As Boolean
        Return Not IsDBNull(StandIn.Query("SELECT LastSentDate FROM ReportParameters WHERE ID = @id", New SqlParameter("@id", id)).Rows(0)(0))
    End Function

    ''' <summary>The rows of the workbook the email carries, header first.</summary>
    Protected Shared Function Sheet(ByVal email As DataRow) As List(Of List(Of String))
        Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
        ' Backslashes in the stored FilePath become forward slashes so the path can be opened on
        ' this machine. Each Row element becomes a list of its Cell texts, in document order, so
        ' the header row comes first.
        Return XDocument.Load(CStr(email("FilePath")).Replace("\", "/")).Descendants(ss + "Row").
            Select(Function(r) r.Elements(ss + "Cell").Select(Function(c) c.Value).ToList).ToList
    End Function

End Class
