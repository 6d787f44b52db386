' Runs the GetSalesPersonCommission query for a date range and copies each returned row into a
' typed commission table used by the offline reports.
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Partial Public Class OfflineReports
    Inherits System.ServiceProcess.ServiceBase
#Region " QOS Improvements"

    Private Function GetSalesPersonCommission(ByVal sStartDate As String, ByVal sEndDate As String) As DataTable
        Dim conn As String = ConSettings.Ccnn

        Dim dsResults As New dsReports.GetSalesPersonCommissionDataTable
        ' CDate parses both strings before the query runs, so an unparseable date throws here; the
        ' TimeSpan gives 10 minutes 20 seconds, and only the first result table is read.
        Dim ds As DataTable = SqlHelper.ExecuteDataset(conn, New TimeSpan(0, 10, 20), CommandType.Text, "GetSalesPersonCommission @StartDate, @EndDate", New SqlParameter("@StartDate", CDate(sStartDate)), New SqlParameter("@EndDate", CDate(sEndDate))).Tables(0)

        For Each dr As DataRow In ds.Rows
            Dim drNew As dsReports.GetSalesPersonCommissionRow = dsResults.NewRow()

            ' Columns are read by name, so a missing column throws.
            drNew.SalesPerson = dr("SalesPerson")
            drNew.Company = dr("Company")
            drNew.Month = dr("Month")
            drNew.Product = dr("Product")
            drNew.minutes = dr("minutes")
            drNew.Pages = dr("Pages")
            drNew.revenue = dr("revenue")
            drNew.Target = dr("Target")
            drNew.Commission = dr("Commission")
            dsResults.Rows.Add(drNew)
        Next
        ' Marks the added rows unchanged, so the returned table carries no pending inserts.
        dsResults.AcceptChanges()
        Return dsResults
    End Function
#End Region
End Class
