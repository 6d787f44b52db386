Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading
Imports CUBEOfflineReports

''' <summary>Each report type through RunReports, as the service runs it.</summary>
<Collection("stand-in")>
Public Class ReportTests
    Inherits ReportTestBase

    ''' <summary>
    ''' Every seeded product gets a level-1 ProductLevel row (Commission 0.2, SubCommission 0.1), so
    ''' a company on any other LevelID finds no pricing row for these products.
    ''' </summary>
    Public Sub New(ByVal standIn As StandIn)
        MyBase.New(standIn)
        StandIn.Execute("INSERT INTO ProductType (Name) VALUES ('Fax')")
        StandIn.Execute("INSERT INTO CommissionType (Name) VALUES ('Percentage')")
        StandIn.Execute("INSERT INTO Status (ID, Status) VALUES (1, 'Sent')")
        ' These IDs are the only products AddFax can reference unless a test inserts more, as the
        ' Base commission test does with product 20.
        For Each id In {1, 9, 11, 14, 16}
            StandIn.Execute("INSERT INTO Product (ID, Name, ProductTypeID, CommissionTypeID) VALUES (@id, @name, 1, 1)", New SqlParameter("@id", id), New SqlParameter("@name", "P" & id))
            StandIn.Execute("INSERT INTO ProductLevel (ProductID, LevelID, Commission, SubCommission) VALUES (@id, 1, 0.2, 0.1)", New SqlParameter("@id", id))
        Next
    End Sub

    ''' <summary>
    ''' Runs every due report, checks the fixed subject and the body opening of the email for the
    ''' given request ID, and returns its attached sheet, whose row 0 is the header.
    ''' </summary>
    Private Shared Function Run(ByVal id As Integer) As List(Of List(Of String))
        Call New OfflineReports().RunReports()
        Dim email As DataRow = AssertSent(id)
        Assert.Equal("CUBE Offline Reports - Acme - ACME", email("Subject"))
        Assert.StartsWith("Please find attached", CStr(email("BodyText")))
        Return Sheet(email)
    End Function

    ''' <summary>Members of the group code in the RightFax database.</summary>
    Private Shared Sub AddMembers(ByVal groupCode As String, ByVal count As Integer)
        ' Reuses the CUBE connection string but switches InitialCatalog, so the group data lands
        ' in the second catalog on the same server.
        Using rightFax As New SqlConnection(New SqlConnectionStringBuilder(StandIn.Cube) With {.InitialCatalog = "RightFax"}.ConnectionString)
            rightFax.Open()
            ' Clears any earlier groups and users, adds one group with handle h1 for the group
            ' code, then adds count users in it, named u1 to u{count}. For count 2 that is five
            ' statements.
            For Each statement In {"DELETE FROM Users", "DELETE FROM Groups", "INSERT INTO Groups (handle, GroupID) VALUES ('h1', @group)"}.Concat(Enumerable.Range(1, count).Select(Function(i) "INSERT INTO Users (UserID, GroupID) VALUES ('u" & i & "', 'h1')"))
                Using cmd As New SqlCommand(statement, rightFax)
                    ' Every statement gets the @group parameter, and those that do not name it
                    ' ignore it.
                    cmd.Parameters.AddWithValue("@group", groupCode)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Writes the profile, the user row and the membership row under one new GUID, which is used as
    ''' both ApplicationId and UserId. The approved argument becomes IsApproved.
    ''' </summary>
    Private Shared Sub AddUser(ByVal name As String, ByVal approved As Boolean, ByVal ParamArray roles As String())
        Dim user As Guid = Guid.NewGuid()
        StandIn.Execute("INSERT INTO UserData (Userid, Firstname, Surname, Phone, Fax, Username, CompanyID, Promotions) VALUES (@u, @n, 'Doe', '021', '0860001', @n, 1, 0)", New SqlParameter("@u", user), New SqlParameter("@n", name))
        StandIn.Execute("INSERT INTO aspnet_Users (ApplicationId, UserId, UserName, LoweredUserName, IsAnonymous, LastActivityDate) VALUES (@u, @u, @n, @n, 0, @d)", New SqlParameter("@u", user), New SqlParameter("@n", name), New SqlParameter("@d", StartDate))
        StandIn.Execute("INSERT INTO aspnet_Membership (ApplicationId, UserId, Password, PasswordFormat, PasswordSalt, Email, IsApproved, IsLockedOut, CreateDate, LastLoginDate, LastPasswordChangedDate, LastLockoutDate, FailedPasswordAttemptCount, FailedPasswordAttemptWindowStart, FailedPasswordAnswerAttemptCount, FailedPasswordAnswerAttemptWindowStart) " &
                        "VALUES (@u, @u, 'secret', 0, '', 'jane@acme.test', @a, 0, @d, @d, @d, @d, 0, @d, 0, @d)", New SqlParameter("@u", user), New SqlParameter("@a", approved), New SqlParameter("@d", StartDate))
        ' With no roles passed, the user belongs to no role at all.
        For Each role In roles
            AddRole(user, role)
        Next
    End Sub

    ''' <summary>
    ''' Creates a fresh role row on every call, so giving two users the same role name makes two
    ''' role rows.
    ''' </summary>
    Private Shared Sub AddRole(ByVal user As Guid, ByVal role As String)
        Dim roleId As Guid = Guid.NewGuid()
        StandIn.Execute("INSERT INTO aspnet_Roles (RoleId, RoleName) VALUES (@r, @n)", New SqlParameter("@r", roleId), New SqlParameter("@n", role))
        StandIn.Execute("INSERT INTO aspnet_UsersInRoles (UserId, RoleId) VALUES (@u, @r)", New SqlParameter("@u", user), New SqlParameter("@r", roleId))
    End Sub

    <Fact>
    Public Sub BillingChargesTheMinimumPerMemberAndTheUsageAboveIt()
        ' With two members the expected minimum is 20.00. Usage is what the 25.00 of faxes exceeds
        ' it by: 25 − 20 = 5.00.
        AddMembers("ACME", 2)
        AddFax(1, 1, False, 3, 25D)
        Dim rows = Run(AddReport("Billing", 1))
        Assert.Equal({"Company", "Description", "Cost"}, rows(0))
        Assert.Equal({"ACME", "Minimum Billing", "20.00"}, rows(1))
        Assert.Equal({"ACME", "Usage", "5.00"}, rows(2))
    End Sub

    <Fact>
    Public Sub BillingWithoutAMinimumTakesTheTierOfTheMemberCount()
        ' With no minimum on the company, the member count picks the tier: three members in the
        ' 0–5 tier at 7 each gives 3 × 7 = 21.00.
        StandIn.Execute("INSERT INTO MinimumBilling (MinMembers, MaxMembers, Price) VALUES (0, 5, 7)")
        AddMembers("SUB", 3)
        Dim id As Integer = AddReport("Billing", 2)
        Call New OfflineReports().RunReports()
        Assert.Equal({"SUB", "Minimum Billing", "21.00"}, Sheet(AssertSent(id))(1))
    End Sub

    <Fact>
    Public Sub BillingWithANullMinimumBillsTheUsageAlone()
        ' With no minimum set, the minimum line shows 0 and the whole 25.00 is billed as usage.
        StandIn.Execute("UPDATE Company SET MinimumBilling = NULL")
        AddMembers("ACME", 2)
        AddFax(1, 1, False, 3, 25D)
        Dim rows = Run(AddReport("Billing", 1))
        Assert.Equal({"ACME", "Minimum Billing", "0"}, rows(1))
        Assert.Equal({"ACME", "Usage", "25.00"}, rows(2))
    End Sub

    <Theory>
    <InlineData("Inbound minutes", 2)>
    <InlineData("Outbound minutes", 2)>
    <InlineData("Itemized Billing", 4)>
    Public Sub SubCompaniesAddTheirFaxes(ByVal type As String, ByVal faxes As Integer)
        ' Both companies get one inbound and one outbound fax, four faxes in all.
        For Each company In {1, 2}
            AddFax(company, 1, True, 3, 1D)
            AddFax(company, 1, False, 3, 1D)
        Next
        ' The extra row is the header. The inbound and outbound reports each keep one fax per
        ' company (2), while itemized billing keeps all four.
        Assert.Equal(faxes + 1, Run(AddReport(type, 1, subCompanies:=True)).Count)
    End Sub

    <Fact>
    Public Sub ItemizedBillingWithSubCompaniesGivesEachFaxItsCompanysReference()
        AddFax(1, 1, False, 3, 1D)
        AddFax(2, 1, False, 3, 1D, "SUB")
        Dim rows = Run(AddReport("Itemized Billing", 1, subCompanies:=True))
        ' Pairs each data row's company name with its reference and sorts the pairs, so the order
        ' of report rows does not matter.
        Assert.Equal({"Acme/R1", "Sub/R2"}, rows.Skip(1).Select(Function(r) r(rows(0).IndexOf("CompanyName")) & "/" & r(rows(0).IndexOf("ReferenceNumber"))).OrderBy(Function(l) l))
    End Sub

    <Fact>
    Public Sub UsageListsEachFaxOfTheCompany()
        AddFax(1, 1, False, 3, 2.5D)
        AddFax(2, 1, False, 4, 2.5D, "SUB")
        Dim rows = Run(AddReport("Usage by company", 1))
        ' The sub-company's fax is left out without the subCompanies flag, leaving the header and
        ' one row.
        Assert.Equal(2, rows.Count)
        Assert.Equal("Acme", rows(1)(0))
    End Sub

    <Fact>
    Public Sub UsageWithSubCompaniesTakesTheirFaxesToo()
        AddFax(1, 1, False, 3, 2.5D)
        AddFax(2, 1, False, 4, 2.5D, "SUB")
        Dim rows = Run(AddReport("Usage by company", 1, subCompanies:=True))
        ' With the flag, the header is followed by both companies' faxes.
        Assert.Equal(3, rows.Count)
    End Sub

    <Fact>
    Public Sub InboundSplitsReceivedMinutesByProduct()
        AddFax(1, 11, True, 7, 1D)
        AddFax(1, 11, False, 9, 1D)
        Dim rows = Run(AddReport("Inbound minutes", 1))
        ' Only the inbound fax on product 11 is reported, and its 7 minutes land in _087Minutes
        ' rather than _086Minutes.
        Assert.Equal(2, rows.Count)
        Assert.Equal("7", rows(1)(rows(0).IndexOf("_087Minutes")))
        Assert.Equal("0", rows(1)(rows(0).IndexOf("_086Minutes")))
    End Sub

    <Fact>
    Public Sub OutboundSplitsSentMinutesByProduct()
        AddFax(1, 16, False, 6, 1D)
        Dim rows = Run(AddReport("Outbound minutes", 1))
        Assert.Equal(2, rows.Count)
        Assert.Equal("6", rows(1)(rows(0).IndexOf("InternationalMinutes")))
    End Sub

    <Fact>
    Public Sub Outbound087FaxesFillThe087Columns()
        AddFax(1, 14, False, 6, 1D)
        Dim rows = Run(AddReport("Outbound minutes", 1))
        Assert.Equal("6", rows(1)(rows(0).IndexOf("_087Minutes")))
        ' The first email is removed before the second run adds the sub-company's fax.
        StandIn.Execute("DELETE FROM ScheduledEmails")
        AddFax(2, 9, False, 4, 1D, "SUB")
        rows = Run(AddReport("Outbound minutes", 1, subCompanies:=True))
        ' The parent's 6 minutes on product 14 and the sub-company's 4 minutes on product 9 both
        ' count as _087 minutes.
        Assert.Equal({"4", "6"}, rows.Skip(1).Select(Function(r) r(rows(0).IndexOf("_087Minutes"))).OrderBy(Function(m) m))
    End Sub

    <Fact>
    Public Sub AgentCommissionHasOwnAndSubCommissionLines()
        StandIn.Execute("UPDATE Company SET DateCreated = @d", New SqlParameter("@d", New Date(2020, 1, 1)))
        AddFax(1, 1, False, 10, 1D)
        AddFax(2, 1, False, 20, 1D, "SUB")
        Dim rows = Run(AddReport("Agent Commission", 1))
        Dim lines = rows.Skip(1).Select(Function(r) r(rows(0).IndexOf("Name")) & "/" & r(rows(0).IndexOf("CompanyName")) & "/" & r(rows(0).IndexOf("Minutes"))).OrderBy(Function(l) l)
        ' The sub-company's 20 minutes appear twice: as its own commission and as a sub-commission
        ' line under its parent.
        Assert.Equal({"Acme/Own Commission/10", "Acme/Sub-Commission/20", "Sub/Own Commission/20"}, lines)
    End Sub

    <Fact>
    Public Sub SubCommissionLinesPricedFromTheBaseTakeTheSubCommissionRate()
        StandIn.Execute("UPDATE Company SET DateCreated = @d", New SqlParameter("@d", New Date(2020, 1, 1)))
        StandIn.Execute("INSERT INTO CommissionType (Name) VALUES ('Base')")
        ' Product 20 uses the second commission type, the Base one, and its level-1 row carries
        ' Commission 20 and SubCommission 10.
        StandIn.Execute("INSERT INTO Product (ID, Name, ProductTypeID, CommissionTypeID) VALUES (20, 'P20', 1, 2)")
        StandIn.Execute("INSERT INTO ProductLevel (ProductID, LevelID, Commission, SubCommission) VALUES (20, 1, 20, 10)")
        AddFax(2, 20, False, 5, 50D, "SUB")
        Dim rows = Run(AddReport("Agent Commission", 1))
        Dim column = Function(r As List(Of String), name As String) r(rows(0).IndexOf(name))
        Dim subLine = rows.Single(Function(r) column(r, "Name") = "Acme" AndAlso column(r, "CompanyName") = "Sub-Commission")
        ' The parent's sub-commission line is expected to show price 10, the SubCommission value
        ' rather than Commission 20, and a commission of 5.
        Assert.Equal({"10", "5"}, {column(subLine, "Price"), column(subLine, "Commission")})
    End Sub

    <Fact>
    Public Sub SalesPersonCommissionSumsRevenuePerCompanyAndProduct()
        StandIn.Execute("INSERT INTO SalesPerson (Name) VALUES ('Sam')")
        StandIn.Execute("UPDATE Company SET SalesPersonID = 1, Target = 100")
        AddFax(1, 1, False, 10, 20D)
        AddFax(1, 1, False, 5, 20D)
        Dim rows = Run(AddReport("Sales Person Commission", 1))
        ' The two faxes merge into one row for the same company and product: 10 + 5 = 15 minutes,
        ' and 20 + 20 = 40.0000 in revenue.
        Assert.Equal({"Sam", "Acme", "2026-12", "P1", "15", "4", "40.0000", "100", "2"}, rows(1))
    End Sub

    <Fact>
    Public Sub UserListShowsCredentialsOnlyToAdministrators()
        AddUser("jane", True, "Inbound")
        Dim rows = Run(AddReport("User list", 1))
        ' Without an administrator role on the requester, the Username column comes back empty.
        ' The user's role still shows as a True flag.
        Assert.Equal("", rows(1)(rows(0).IndexOf("Username")))
        Assert.Equal("True", rows(1)(rows(0).IndexOf("Inbound")))
        StandIn.Execute("DELETE FROM ScheduledEmails")
        ' Giving the requester this role is what makes the second run show the username and
        ' password.
        AddRole(Requester, "PrirenexAdministrators")
        rows = Run(AddReport("User list", 1, subCompanies:=True))
        Assert.Equal("jane", rows(1)(rows(0).IndexOf("Username")))
        Assert.Equal("secret", rows(1)(rows(0).IndexOf("Password")))
    End Sub

    <Fact>
    Public Sub InactiveUsersListsOnlyUnapprovedUsers()
        AddUser("jane", True)
        AddUser("joe", False)
        Dim rows = Run(AddReport("Inactive Users", 1))
        ' Only the unapproved user is listed, after the header, with first name and surname
        ' joined.
        Assert.Equal(2, rows.Count)
        Assert.Equal("joe Doe", rows(1)(rows(0).IndexOf("Name")))
    End Sub

    <Fact>
    Public Sub ErrorLogWithSubCompaniesTakesTheirErrors()
        AddError(1, "disk full")
        AddError(2, "line busy")
        Dim rows = Run(AddReport("Error Log", 1, subCompanies:=True))
        Assert.Equal(3, rows.Count)
    End Sub

    <Fact>
    Public Sub ItemizedBillingListsEachFaxWithItsPrice()
        AddFax(1, 1, False, 3, 4.5D)
        Dim rows = Run(AddReport("Itemized Billing", 1))
        Assert.Equal(2, rows.Count)
        ' The price keeps four decimal places: 4.5 becomes "4.5000".
        Assert.Equal("4.5000", rows(1)(rows(0).IndexOf("Price")))
        Assert.Equal("Reseller", rows(1)(rows(0).IndexOf("CompanyTypeName")))
    End Sub

    <Fact>
    Public Sub CallRecordsAreWrittenAsCsv()
        AddError(1, "disk full")
        Dim path As String = CStr(AssertSent(AddReportAndRun("Error Log", callRecords:=True))("FilePath"))
        Assert.EndsWith(".csv", path)
        ' Backslashes in the stored path are turned into forward slashes before the file is
        ' opened. The CSV's first line holds the quoted column names.
        Assert.StartsWith("""Date"",""Description"",""User""", File.ReadAllLines(path.Replace("\", "/"))(0))
    End Sub

    <Fact>
    Public Sub AFileAtTheSizeLimitIsZipped()
        ' The limit is set to 1, and the 1,100,000-character error text pushes the spreadsheet
        ' past it, so the email carries a zip holding the .xls.
        StandIn.Execute("UPDATE Settings_Global SET ReportFileSizeLimit = 1")
        AddError(1, New String("x"c, 1100000))
        Dim path As String = CStr(AssertSent(AddReportAndRun("Error Log"))("FilePath")).Replace("\", "/")
        Assert.EndsWith(".zip", path)
        Using zip As New ICSharpCode.SharpZipLib.Zip.ZipFile(path)
            Assert.EndsWith(".xls", zip(0).Name)
        End Using
    End Sub

    <Fact>
    Public Sub AZipStillAtTheLimitIsLeftOnTheWebsite()
        ' With a limit of 0, even the zip is too big. The email has no file, and exactly one zip
        ' stays in the requester's folder under ReportsFolder.
        StandIn.Execute("UPDATE Settings_Global SET ReportFileSizeLimit = 0")
        AddError(1, "disk full")
        Dim email As DataRow = AssertSent(AddReportAndRun("Error Log"))
        Assert.Contains("was too big to email", CStr(email("BodyText")))
        Assert.Equal("", email("FilePath"))
        Assert.Single(Directory.GetFiles(Path.Combine(StandIn.ReportsFolder, Requester.ToString), "*.zip"))
    End Sub

    <Fact>
    Public Sub NoRowsSendTheNoRecordsEmailWithoutAFile()
        ' A report with no rows still sends an email, with no attachment.
        Dim email As DataRow = AssertSent(AddReportAndRun("Error Log"))
        Assert.StartsWith("No records found for ""Error Log""", CStr(email("BodyText")))
        Assert.Equal("", email("FilePath"))
    End Sub

    <Fact>
    Public Sub AReportWhoseDataFailsGetsNoEmailAndIsRetried()
        ' LevelID 99 has no ProductLevel rows, because the constructor seeded only level 1, so the
        ' commission data cannot be built. No email is queued and the request stays unsent for a
        ' later run.
        StandIn.Execute("UPDATE Company SET LevelID = 99, DateCreated = @d", New SqlParameter("@d", New Date(2020, 1, 1)))
        Dim id As Integer = AddReportAndRun("Agent Commission")
        Assert.Equal(0, StandIn.Query("SELECT * FROM ScheduledEmails").Rows.Count)
        Assert.False(IsSent(id))
    End Sub

    <Fact>
    Public Sub ARowWithoutAReportIsNeitherSentNorStopsTheRun()
        Dim first As Integer = AddReport("Error Log", 1)
        Dim unknown As Integer = AddReport("Quarterly", 1)
        Dim failed As Integer = AddReport("User list", 1)
        ' A maximum end date makes this request fail during its run.
        StandIn.Execute("UPDATE ReportParameters SET EndDate = @end WHERE ID = @id", New SqlParameter("@end", Date.MaxValue.Date), New SqlParameter("@id", failed))
        Dim last As Integer = AddReport("Error Log", 1)
        Call New OfflineReports().RunReports()
        Assert.Equal(2, StandIn.Query("SELECT * FROM ScheduledEmails").Rows.Count)
        ' The unknown type and the failing request are neither sent nor marked sent, but the
        ' requests queued after them still run.
        Assert.Equal({True, False, False, True}, {first, unknown, failed, last}.Select(AddressOf IsSent))
    End Sub

    <Fact>
    Public Sub UsageWithSubCompaniesFailsWholeOnAFaxItCannotRead()
        AddFax(1, 1, False, 3, 2.5D)
        AddFax(2, 1, False, 4, 2.5D, "SUB")
        ' One unreadable sub-company fax makes the whole report go unsent, not a partial one.
        StandIn.Execute("UPDATE Fax SET ToNumber = NULL WHERE CompanyID = 2")
        Assert.False(IsSent(AddReportAndRun("Usage by company", subCompanies:=True)))
    End Sub

    <Theory>
    <InlineData("Usage by company", False)>
    <InlineData("Usage by company", True)>
    <InlineData("Sales Person Commission", False)>
    <InlineData("Agent Commission", False)>
    Public Sub ADayFirstCultureReportsTheRequestedPeriod(ByVal type As String, ByVal subCompanies As Boolean)
        StandIn.Execute("INSERT INTO SalesPerson (Name) VALUES ('Sam')")
        StandIn.Execute("UPDATE Company SET SalesPersonID = 1, Target = 100, DateCreated = @d", New SqlParameter("@d", New Date(2020, 1, 1)))
        AddFax(1, 1, False, 10, 20D)
        ' The thread culture is switched to day-first en-GB and restored in Finally, so later
        ' tests on this thread keep the original culture.
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
        Try
            ' Header plus one data row means the requested period was read correctly under the
            ' day-first culture.
            Assert.Equal(2, Run(AddReport(type, 1, subCompanies)).Count)
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>
    ''' Queues a request for company 1, runs all due reports once and returns the request ID for the
    ''' caller to check.
    ''' </summary>
    Private Shared Function AddReportAndRun(ByVal type As String, Optional ByVal callRecords As Boolean = False, Optional ByVal subCompanies As Boolean = False) As Integer
        Dim id As Integer = AddReport(type, 1, subCompanies, callRecords)
        Call New OfflineReports().RunReports()
        Return id
    End Function

End Class
