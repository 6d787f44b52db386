' Builds a commission report table for the agents under one company over a date range. It reads
' the requested company's totals once, then takes each agent returned by GetAllAgentsByCompany
' through three queries: the agent's own totals, its own product rows and its child
' (sub-commission) rows. Each product row becomes a CommissionRow and passes the same eligibility
' chain before it is added. One DBDataContext serves all the LINQ lookups, and the filled table is
' accepted and returned.
Imports Microsoft.Reporting.WinForms
Imports System.ServiceProcess
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data

Partial Public Class OfflineReports
    Inherits System.ServiceProcess.ServiceBase

#Region "Methods"

#Region "Private Methods"

    Private Function GetCommission(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer, ByVal SubCompanies As Boolean) As DataTable

        ' Collects the eligible rows from both per-agent loops and is the function's return value.
        Dim datCOM As New dsReports.CommissionDataTable
        Dim context As New DBDataContext(ConSettings.Ccnn)
        ' This timeout covers only the LINQ queries run through context; each SqlHelper call gets
        ' its own TimeSpan of 1 h 3 min 20 s.
        context.CommandTimeout = 9000
        Dim cn As String = ConSettings.Ccnn
        ' Result columns are read by position: 0 minutes, 1 commission in hundredths, 2 base, 3
        ' count. Of these, only the minutes reach the rows, as TotalMinutes.
        Dim ds As DataTable = SqlHelper.ExecuteDataset(cn, New TimeSpan(1, 3, 20), Data.CommandType.Text, "GetMinutesAndCommissionByCompany @CompanyID, @StartDate, @EndDate", New SqlParameter("@CompanyID", iCompanyID), New SqlParameter("@StartDate", CDate(sStartDate)), New SqlParameter("@EndDate", CDate(sEndDate))).Tables(0)
        Dim dCompanyTotalMinutes As Double
        Dim dCompanyTotalCommission As Double
        Dim dCompanyBase As Double
        Dim iCompanyCount As Double
        ' If the table is empty, Rows(0) throws, and all four totals fall back to zero. A null
        ' column value does the same.
        Try
            dCompanyTotalMinutes = CDbl(ds.Rows(0).Item(0))
            ' Stored commission is in hundredths. For example, 12345 becomes 123.45 after dividing
            ' by 100 and rounding to two places.
            dCompanyTotalCommission = Math.Round(CDbl(ds.Rows(0).Item(1) / 100), 2)
            dCompanyBase = CDbl(ds.Rows(0).Item(2))
            iCompanyCount = CDbl(ds.Rows(0).Item(3))
        Catch
            dCompanyTotalMinutes = 0
            dCompanyTotalCommission = 0
            dCompanyBase = 0
            iCompanyCount = 0
        End Try

        ' Each agent's Id is passed to the same procedures as a company ID and is also looked up
        ' in context.Companies.
        Dim daC As Object = context.GetAllAgentsByCompany(iCompanyID)
        For Each r As GetAllAgentsByCompanyResult In daC
            ' The agent's own dTotalMinutes is what the level thresholds below test. The requested
            ' company's total does not play that role.
            Dim dsA As DataTable = SqlHelper.ExecuteDataset(cn, New TimeSpan(1, 3, 20), Data.CommandType.Text, "GetMinutesAndCommissionByCompany @CompanyID, @StartDate, @EndDate", New SqlParameter("@CompanyID", r.Id), New SqlParameter("@StartDate", CDate(sStartDate)), New SqlParameter("@EndDate", CDate(sEndDate))).Tables(0)
            Dim dTotalMinutes As Double
            Dim dTotalCommission As Double
            Dim dBase As Double
            Dim iCount As Double
            Try

                dTotalMinutes = CDbl(dsA.Rows(0).Item(0))
                dTotalCommission = Math.Round(CDbl(dsA.Rows(0).Item(1) / 100), 2)
                dBase = CDbl(dsA.Rows(0).Item(2))
                iCount = CDbl(dsA.Rows(0).Item(3))

            Catch
                dTotalMinutes = 0
                dTotalCommission = 0
                dBase = 0
                iCount = 0
            End Try

            ' The level name is fetched once per agent and compared as text ("0" to "3") in the
            ' eligibility chain.
            Dim sLevelName As String = (From q In context.Levels Where q.ID = CInt(r.LevelID) Select q.Name).First

            ' Column layout of each row, also used for the child rows: 0 minutes, 1 commission in
            ' hundredths, 2 product name, 3 product ID, 4 seconds, 5 pages, 6 base, 7 commission
            ' type.
            Dim dsAC As DataTable = SqlHelper.ExecuteDataset(cn, New TimeSpan(1, 3, 20), Data.CommandType.Text, "GetMinutesAndCommissionByThisCompany @CompanyID, @StartDate, @EndDate, @LevelID", New SqlParameter("@CompanyID", r.Id), New SqlParameter("@StartDate", CDate(sStartDate)), New SqlParameter("@EndDate", CDate(sEndDate)), New SqlParameter("@LevelID", r.LevelID)).Tables(0)

            For Each row As DataRow In dsAC.Rows

                ' The level's Commission rate for this product. It is used only when column 7
                ' equals 2.
                Dim dQPrice As Double = (From q In context.ProductLevels Where q.ProductID = CInt(row.Item(3)) And q.LevelID = CInt(r.LevelID) Select q.Commission).First
                Dim rCom As dsReports.CommissionRow = datCOM.NewRow
                Dim dMinutes As Double = 0
                Dim dCommission As Double = 0
                Dim dSeconds As Double = 0
                Dim dPages As Double = 0
                Dim dBase1 As Double = 0
                ' The Catch is empty, so values parsed before a failure are kept and the rest stay
                ' 0.
                Try
                    dMinutes = CDbl(row(0))

                    ' For type 2, commission is base × rate / 100. For example, base 400 at rate
                    ' 12 gives 48.00. Other types use the stored hundredths divided by 100.
                    If row(7) = 2 Then
                        dCommission = Math.Round(CDbl(row.Item(6) * dQPrice / 100), 2)
                    Else
                        dCommission = Math.Round(CDbl(row(1) / 100), 2)
                    End If

                    dSeconds = CDbl(row(4))
                    dPages = CDbl(row(5))
                    dBase1 = CDbl(row(6))
                Catch

                End Try
                rCom.ID = CStr(r.Id)
                rCom.Name = r.Name
                rCom.CompanyName = "Own Commission"
                ' agentCompany supplies Reference and also the DateCreated and GroupCode checks
                ' that decide inclusion.
                Dim agentCompany As Company = (From q In context.Companies Where q.ID = CInt(r.Id)).First
                rCom.Reference = agentCompany.Reference

                Try
                    rCom.Level = (From q In context.Levels Where q.ID = CInt(r.LevelID) Select q.Name).First
                    rCom.Price = (From q In context.ProductLevels Where q.ProductID = CInt(row(3)) And q.LevelID = CInt(r.LevelID) Select q.Commission).First
                Catch
                    ' If the level or rate lookup fails, the row shows level "3" and price 12
                    ' instead.
                    rCom.Level = "3"
                    rCom.Price = 12
                End Try
                ' One failed assignment or product-name lookup resets every numeric field to 0 and
                ' both type names to empty, including fields already set.
                Try
                    rCom.Minutes = CInt(dMinutes)
                    rCom.Commission = dCommission
                    rCom.Seconds = CInt(dSeconds)
                    rCom.Pages = CInt(dPages)
                    rCom.Base = dBase1
                    rCom.Type = (From q In context.Products Where q.ID = CInt(row(3)) Select q.ProductType.Name).First
                    rCom.CommissionType = (From q In context.Products Where q.ID = CInt(row(3)) Select q.CommissionType.Name).First
                Catch
                    rCom.Minutes = 0
                    rCom.Commission = 0
                    rCom.Seconds = 0
                    rCom.Pages = 0
                    rCom.Base = 0
                    rCom.Type = ""
                    rCom.CommissionType = ""
                End Try

                rCom.Product = CStr(row(2))
                rCom.TotalMinutes = CStr(dCompanyTotalMinutes)
                ' Every row carries the fixed rate 0.35.
                rCom.Rate = 0.35
                ' The first matching branch adds the row. A company created on or after this
                ' cutoff is always included. Otherwise the row qualifies through requested company
                ' 236, level "0", or the agent's minutes reaching 1851 for level "1", 1471 for "2"
                ' or 500 for "3". For example, a level "2" agent with 1500 minutes qualifies, but
                ' one with 1400 does not.
                Dim newcommissionDate As Date = CDate("1 March 2009")
                If agentCompany.DateCreated >= newcommissionDate Then
                    datCOM.Rows.Add(rCom)
                ElseIf iCompanyID = 236 Or sLevelName = "0" Then
                    datCOM.Rows.Add(rCom)
                ElseIf sLevelName = "1" And dTotalMinutes >= 1851 Then
                    datCOM.Rows.Add(rCom)
                ElseIf sLevelName = "2" And dTotalMinutes >= 1471 Then
                    datCOM.Rows.Add(rCom)
                ElseIf sLevelName = "3" And dTotalMinutes >= 500 Then
                    datCOM.Rows.Add(rCom)
                Else
                    ' This is the last chance: creation on or before a second cutoff together with
                    ' GroupCode "DAT002".
                    newcommissionDate = CDate("1 March 2010")
                    If agentCompany.DateCreated <= newcommissionDate And agentCompany.GroupCode = "DAT002" Then
                        datCOM.Rows.Add(rCom)
                    End If
                End If

            Next
            ' The child rows use the same column layout as the own rows. Their type 2 commission
            ' comes from SubCommission.
            Dim dsC As DataTable = SqlHelper.ExecuteDataset(cn, New TimeSpan(1, 3, 20), Data.CommandType.Text, "GetChildMinutesAndCommissionByCompany @CompanyID, @StartDate, @EndDate", New SqlParameter("@CompanyID", r.Id), New SqlParameter("@StartDate", CDate(sStartDate)), New SqlParameter("@EndDate", CDate(sEndDate))).Tables(0)
            For Each row As DataRow In dsC.Rows

                ' Selects SubCommission rather than Commission for the child rows.
                Dim dQPrice As Double = (From q In context.ProductLevels Where q.ProductID = CInt(row.Item(3)) And q.LevelID = CInt(r.LevelID) Select q.SubCommission).First
                Dim rCom As dsReports.CommissionRow = datCOM.NewRow
                Dim dMinutes As Double = 0
                Dim dCommission As Double = 0
                Dim dSeconds As Double = 0
                Dim dPages As Double = 0
                Dim dBase2 As Double = 0
                Try
                    dMinutes = CDbl(row(0))

                    If row(7) = 2 Then
                        dCommission = Math.Round(CDbl(row.Item(6) * dQPrice / 100), 2)
                    Else
                        dCommission = Math.Round(CDbl(row(1) / 100), 2)
                    End If

                    dSeconds = CDbl(row(4))
                    dPages = CDbl(row(5))

                    dBase2 = CDbl(row(6))
                Catch

                End Try
                rCom.ID = CStr(r.Id)
                rCom.Name = r.Name
                ' This label separates these rows from the agent's "Own Commission" rows in the
                ' same table.
                rCom.CompanyName = "Sub-Commission"
                Dim agentCompany As Company = (From q In context.Companies Where q.ID = CInt(r.Id)).First
                rCom.Reference = agentCompany.Reference

                Try
                    rCom.Level = (From q In context.Levels Where q.ID = CInt(r.LevelID) Select q.Name).First
                    ' Price shows the level's SubCommission, the same rate that type 2 commission
                    ' above is computed from.
                    rCom.Price = (From q In context.ProductLevels Where q.ProductID = CInt(row(3)) And q.LevelID = CInt(r.LevelID) Select q.SubCommission).First
                Catch
                    rCom.Level = "3"
                    rCom.Price = 12
                End Try

                Try
                    rCom.Minutes = CInt(dMinutes)
                    rCom.Commission = dCommission
                    rCom.Seconds = CInt(dSeconds)
                    rCom.Pages = CInt(dPages)
                    rCom.Type = (From q In context.Products Where q.ID = CInt(row(3)) Select q.ProductType.Name).First
                    rCom.Base = dBase2
                    rCom.CommissionType = (From q In context.Products Where q.ID = CInt(row(3)) Select q.CommissionType.Name).First
                Catch
                    rCom.Minutes = 0
                    rCom.Commission = 0
                    rCom.Seconds = 0
                    rCom.Pages = 0
                    rCom.Base = 0
                    rCom.Type = ""
                    rCom.CommissionType = ""
                End Try
                rCom.Product = CStr(row(2))
                rCom.TotalMinutes = CStr(dCompanyTotalMinutes)
                rCom.Rate = 0.35
                ' Every test here depends on the agent or the requested company, not on the row.
                ' So all of an agent's rows, own and child, are kept or dropped together.
                Dim newcommissionDate As Date = CDate("1 March 2009")
                If agentCompany.DateCreated >= newcommissionDate Then
                    datCOM.Rows.Add(rCom)
                ElseIf iCompanyID = 236 Or sLevelName = "0" Then
                    datCOM.Rows.Add(rCom)
                ElseIf sLevelName = "1" And dTotalMinutes >= 1851 Then
                    datCOM.Rows.Add(rCom)
                ElseIf sLevelName = "2" And dTotalMinutes >= 1471 Then
                    datCOM.Rows.Add(rCom)
                ElseIf sLevelName = "3" And dTotalMinutes >= 500 Then
                    datCOM.Rows.Add(rCom)
                Else
                    newcommissionDate = CDate("1 March 2010")
                    If agentCompany.DateCreated <= newcommissionDate And agentCompany.GroupCode = "DAT002" Then
                        datCOM.Rows.Add(rCom)
                    End If
                End If
            Next
        Next

        ' Marks every added row as Unchanged, so the caller receives a table with no pending
        ' changes.
        datCOM.AcceptChanges()
        Return datCOM
    End Function

#End Region

#End Region

End Class
