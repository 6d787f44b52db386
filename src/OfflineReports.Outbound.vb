' Builds the outbound fax report for one company over a date range, as a typed Outbound table that
' is filled row by row and returned to the caller. The SubCompanies flag picks between two
' data-context queries: one also covers the company's sub-companies, the other covers the company
' alone. Only faxes that were not received are kept. Each fax's minutes and cost go into the
' column group chosen by its ProductID, and the Total columns repeat the same figures. Commission
' is read only on the single-company path and is zero on the sub-company path. Any exception is
' caught and reported through an Info object.
#Region "Imports"
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient
Imports System.Threading.ThreadPool
#End Region

Partial Public Class OfflineReports
    Inherits System.ServiceProcess.ServiceBase


    ''' <summary>
    ''' sStartDate and sEndDate are strings that CDate turns into dates using the current culture,
    ''' so a string it cannot parse raises an error that the Catch below handles. CallRecords is not
    ''' used for filtering; it is only copied into each row's ShowCDR column. If no faxes match, the
    ''' method returns an empty table rather than Nothing.
    ''' </summary>
    Private Function GetOutbound(ByVal sStartDate As String, ByVal sEndDate As String, ByVal iCompanyID As Integer, ByVal SubCompanies As Boolean, ByVal CallRecords As Boolean) As DataTable
        ' The table is created before the Try, so both query paths add their rows to this same
        ' instance.
        Dim dtOutbound As New dsReports.OutboundDataTable
        Dim db As New DBDataContext(ConSettings.Ccnn)
        ' The value 9000 gives the report queries far more time than the default timeout, since a
        ' wide date range or a company with many sub-companies can return a large result set.
        db.CommandTimeout = 9000
        Try
            Dim drOutbound As dsReports.OutboundRow

            ' When this branch runs, it returns from inside the If, so the single-company query
            ' below runs only when SubCompanies is False.
            If SubCompanies = True Then
                ' The query receives the company ID and the parsed period bounds; the rows it
                ' returns supply Name, Minutes, Cost and ProductID, which the loop below copies.
                Dim result = db.GetFaxesByAllCompany(iCompanyID, CDate(sStartDate), CDate(sEndDate))

                For Each row As GetFaxesByAllCompanyResult In result
                    ' Rows with Received set to True are skipped, so only faxes sent out appear in
                    ' the report and add to its totals.
                    If row.Received = False Then
                        ' The row comes from NewRow on the typed table, so it has the Outbound
                        ' schema, but it is not part of the table until the Rows.Add call at the
                        ' end of the loop body.
                        drOutbound = dtOutbound.NewRow()
                        drOutbound.Company = row.Name
                        drOutbound.DateSent = row.DateSent
                        ' The requested period is stored on every row, so report output that reads
                        ' any single row can show the range without a separate parameter.
                        drOutbound.EndDate = CDate(sEndDate)
                        drOutbound.ToNumber = row.ToNumber
                        drOutbound.StartDate = CDate(sStartDate)
                        drOutbound.Username = row.Username
                        ' Every row carries the same ShowCDR value, copied from the CallRecords
                        ' argument.
                        drOutbound.ShowCDR = CallRecords
                        ' PercentageofTarget is always set to 0 here and is never calculated in
                        ' this method.
                        drOutbound.PercentageofTarget = 0
                        drOutbound.CompanyTypeName = row.CompanyTypeName
                        drOutbound.ReferenceNumber = row.Reference
                        ' Each branch writes all eighteen category columns, so no column is left
                        ' unset. Exactly one group receives the row's Minutes and Cost, and the
                        ' others are zeroed. On this path every Commission column is 0. For
                        ' example, ProductID 13 with 7 minutes and cost 21 gives CellMinutes 7 and
                        ' CellCost 21, and every other group is 0.
                        Select Case row.ProductID
                            Case 15
                                drOutbound.PSTNMinutes = row.Minutes
                                drOutbound.PSTNCommission = 0
                                drOutbound.PSTNCost = row.Cost

                                drOutbound.InternationalMinutes = 0
                                drOutbound.InternationalCommission = 0
                                drOutbound.InternationalCost = 0

                                drOutbound.CellMinutes = 0
                                drOutbound.CellCommission = 0
                                drOutbound.CellCost = 0

                                drOutbound._086Minutes = 0
                                drOutbound._086Commission = 0
                                drOutbound._086Cost = 0

                                drOutbound._087Minutes = 0
                                drOutbound._087Commission = 0
                                drOutbound._087Cost = 0

                                drOutbound.CUGMinutes = 0
                                drOutbound.CUGCommission = 0
                                drOutbound.CUGCost = 0

                            ' ProductID 16 puts the minutes and cost into the International group.
                            Case 16
                                drOutbound.PSTNMinutes = 0
                                drOutbound.PSTNCommission = 0
                                drOutbound.PSTNCost = 0

                                drOutbound.InternationalMinutes = row.Minutes
                                drOutbound.InternationalCommission = 0
                                drOutbound.InternationalCost = row.Cost

                                drOutbound.CellMinutes = 0
                                drOutbound.CellCommission = 0
                                drOutbound.CellCost = 0

                                drOutbound._086Minutes = 0
                                drOutbound._086Commission = 0
                                drOutbound._086Cost = 0

                                drOutbound._087Minutes = 0
                                drOutbound._087Commission = 0
                                drOutbound._087Cost = 0

                                drOutbound.CUGMinutes = 0
                                drOutbound.CUGCommission = 0
                                drOutbound.CUGCost = 0

                            Case 13
                                drOutbound.PSTNMinutes = 0
                                drOutbound.PSTNCommission = 0
                                drOutbound.PSTNCost = 0

                                drOutbound.InternationalMinutes = 0
                                drOutbound.InternationalCommission = 0
                                drOutbound.InternationalCost = 0

                                drOutbound.CellMinutes = row.Minutes
                                drOutbound.CellCommission = 0
                                drOutbound.CellCost = row.Cost

                                drOutbound._086Minutes = 0
                                drOutbound._086Commission = 0
                                drOutbound._086Cost = 0

                                drOutbound._087Minutes = 0
                                drOutbound._087Commission = 0
                                drOutbound._087Cost = 0

                                drOutbound.CUGMinutes = 0
                                drOutbound.CUGCommission = 0
                                drOutbound.CUGCost = 0

                            Case 15
                                drOutbound.PSTNMinutes = 0
                                drOutbound.PSTNCommission = 0
                                drOutbound.PSTNCost = 0

                                drOutbound.InternationalMinutes = 0
                                drOutbound.InternationalCommission = 0
                                drOutbound.InternationalCost = 0

                                drOutbound.CellMinutes = 0
                                drOutbound.CellCommission = 0
                                drOutbound.CellCost = 0

                                drOutbound._086Minutes = row.Minutes
                                drOutbound._086Commission = 0
                                drOutbound._086Cost = row.Cost

                                drOutbound._087Minutes = 0
                                drOutbound._087Commission = 0
                                drOutbound._087Cost = 0

                                drOutbound.CUGMinutes = 0
                                drOutbound.CUGCommission = 0
                                drOutbound.CUGCost = 0

                            ' ProductID 9 (regular 087 minutes) and ProductID 14 map to the _087
                            ' columns.
                            Case 9, 14
                                drOutbound.PSTNMinutes = 0
                                drOutbound.PSTNCommission = 0
                                drOutbound.PSTNCost = 0

                                drOutbound.InternationalMinutes = 0
                                drOutbound.InternationalCommission = 0
                                drOutbound.InternationalCost = 0

                                drOutbound.CellMinutes = 0
                                drOutbound.CellCommission = 0
                                drOutbound.CellCost = 0

                                drOutbound._086Minutes = 0
                                drOutbound._086Commission = 0
                                drOutbound._086Cost = 0

                                drOutbound._087Minutes = row.Minutes
                                drOutbound._087Commission = 0
                                drOutbound._087Cost = row.Cost

                                drOutbound.CUGMinutes = 0
                                drOutbound.CUGCommission = 0
                                drOutbound.CUGCost = 0
                            ' Any ProductID not matched by an earlier Case lands in the CUG group,
                            ' so unknown product codes are still counted rather than dropped.
                            Case Else
                                drOutbound.PSTNMinutes = 0
                                drOutbound.PSTNCommission = 0
                                drOutbound.PSTNCost = 0

                                drOutbound.InternationalMinutes = 0
                                drOutbound.InternationalCommission = 0
                                drOutbound.InternationalCost = 0

                                drOutbound.CellMinutes = 0
                                drOutbound.CellCommission = 0
                                drOutbound.CellCost = 0

                                drOutbound._086Minutes = 0
                                drOutbound._086Commission = 0
                                drOutbound._086Cost = 0

                                drOutbound._087Minutes = 0
                                drOutbound._087Commission = 0
                                drOutbound._087Cost = 0

                                drOutbound.CUGMinutes = row.Minutes
                                drOutbound.CUGCommission = 0
                                drOutbound.CUGCost = row.Cost
                        End Select
                        ' The totals repeat the one group that was filled. As a result, in every
                        ' row the six per-group minute columns add up to TotalMinutes, and the
                        ' same holds for cost and commission.
                        drOutbound.TotalMinutes = row.Minutes
                        drOutbound.TotalCommission = 0
                        drOutbound.TotalCost = row.Cost
                        ' The row is added only after every column has been set, so the table
                        ' never holds a half-filled row.
                        dtOutbound.Rows.Add(drOutbound)
                    End If
                Next
                ' AcceptChanges marks the newly added rows as Unchanged. After this, the table
                ' reports no pending inserts to code that checks its row states.
                dtOutbound.AcceptChanges()
                Return dtOutbound
            End If

            ' This path is reached only when SubCompanies is False, and it queries the given
            ' company alone.
            Dim res = db.GetFaxesByCompany(iCompanyID, CDate(sStartDate), CDate(sEndDate))

            For Each row As GetFaxesByCompanyResult In res
                ' The same filter for sent faxes applies here as on the sub-company path.
                If row.Received = False Then
                    drOutbound = dtOutbound.NewRow()
                    drOutbound.Company = row.Name
                    drOutbound.DateSent = row.DateSent
                    drOutbound.EndDate = CDate(sEndDate)
                    drOutbound.ToNumber = row.ToNumber
                    drOutbound.StartDate = CDate(sStartDate)
                    ' Apart from the commission fields, the columns are the same as on the other
                    ' path, just assigned in a slightly different order.
                    drOutbound.CompanyTypeName = row.CompanyTypeName
                    drOutbound.ReferenceNumber = row.Reference
                    drOutbound.Username = row.Username
                    drOutbound.ShowCDR = CallRecords
                    drOutbound.PercentageofTarget = 0
                    ' This Select works like the one above, except that the filled group also
                    ' takes row.FaxCommission. ProductID 9 has no Case of its own here, so it goes
                    ' to Case Else and lands in the CUG columns. On the sub-company path, by
                    ' contrast, ProductID 9 goes to the _087 columns. For example, ProductID 15
                    ' with 10 minutes, commission 2 and cost 40 gives PSTN values of 10, 2 and 40,
                    ' and zeros in every other group.
                    Select Case row.ProductID
                        Case 15
                            drOutbound.PSTNMinutes = row.Minutes
                            drOutbound.PSTNCommission = row.FaxCommission
                            drOutbound.PSTNCost = row.Cost

                            drOutbound.InternationalMinutes = 0
                            drOutbound.InternationalCommission = 0
                            drOutbound.InternationalCost = 0

                            drOutbound.CellMinutes = 0
                            drOutbound.CellCommission = 0
                            drOutbound.CellCost = 0

                            drOutbound._086Minutes = 0
                            drOutbound._086Commission = 0
                            drOutbound._086Cost = 0

                            drOutbound._087Minutes = 0
                            drOutbound._087Commission = 0
                            drOutbound._087Cost = 0

                            drOutbound.CUGMinutes = 0
                            drOutbound.CUGCommission = 0
                            drOutbound.CUGCost = 0

                        ' ProductID 16 sends the minutes, commission and cost into the
                        ' International group.
                        Case 16
                            drOutbound.PSTNMinutes = 0
                            drOutbound.PSTNCommission = 0
                            drOutbound.PSTNCost = 0

                            drOutbound.InternationalMinutes = row.Minutes
                            drOutbound.InternationalCommission = row.FaxCommission
                            drOutbound.InternationalCost = row.Cost

                            drOutbound.CellMinutes = 0
                            drOutbound.CellCommission = 0
                            drOutbound.CellCost = 0

                            drOutbound._086Minutes = 0
                            drOutbound._086Commission = 0
                            drOutbound._086Cost = 0

                            drOutbound._087Minutes = 0
                            drOutbound._087Commission = 0
                            drOutbound._087Cost = 0

                            drOutbound.CUGMinutes = 0
                            drOutbound.CUGCommission = 0
                            drOutbound.CUGCost = 0

                        ' ProductID 13 fills the Cell group, this time including the fax
                        ' commission.
                        Case 13
                            drOutbound.PSTNMinutes = 0
                            drOutbound.PSTNCommission = 0
                            drOutbound.PSTNCost = 0

                            drOutbound.InternationalMinutes = 0
                            drOutbound.InternationalCommission = 0
                            drOutbound.InternationalCost = 0

                            drOutbound.CellMinutes = row.Minutes
                            drOutbound.CellCommission = row.FaxCommission
                            drOutbound.CellCost = row.Cost

                            drOutbound._086Minutes = 0
                            drOutbound._086Commission = 0
                            drOutbound._086Cost = 0

                            drOutbound._087Minutes = 0
                            drOutbound._087Commission = 0
                            drOutbound._087Cost = 0

                            drOutbound.CUGMinutes = 0
                            drOutbound.CUGCommission = 0
                            drOutbound.CUGCost = 0

                        Case 15
                            drOutbound.PSTNMinutes = 0
                            drOutbound.PSTNCommission = 0
                            drOutbound.PSTNCost = 0

                            drOutbound.InternationalMinutes = 0
                            drOutbound.InternationalCommission = 0
                            drOutbound.InternationalCost = 0

                            drOutbound.CellMinutes = 0
                            drOutbound.CellCommission = 0
                            drOutbound.CellCost = 0

                            drOutbound._086Minutes = row.Minutes
                            drOutbound._086Commission = row.FaxCommission
                            drOutbound._086Cost = row.Cost

                            drOutbound._087Minutes = 0
                            drOutbound._087Commission = 0
                            drOutbound._087Cost = 0

                            drOutbound.CUGMinutes = 0
                            drOutbound.CUGCommission = 0
                            drOutbound.CUGCost = 0

                        ' ProductID 14 maps to the _087 columns, commission included.
                        Case 14
                            drOutbound.PSTNMinutes = 0
                            drOutbound.PSTNCommission = 0
                            drOutbound.PSTNCost = 0

                            drOutbound.InternationalMinutes = 0
                            drOutbound.InternationalCommission = 0
                            drOutbound.InternationalCost = 0

                            drOutbound.CellMinutes = 0
                            drOutbound.CellCommission = 0
                            drOutbound.CellCost = 0

                            drOutbound._086Minutes = 0
                            drOutbound._086Commission = 0
                            drOutbound._086Cost = 0

                            drOutbound._087Minutes = row.Minutes
                            drOutbound._087Commission = row.FaxCommission
                            drOutbound._087Cost = row.Cost

                            drOutbound.CUGMinutes = 0
                            drOutbound.CUGCommission = 0
                            drOutbound.CUGCost = 0
                        ' As on the other path, any unmatched ProductID goes to CUG, and here it
                        ' keeps its FaxCommission as well.
                        Case Else
                            drOutbound.PSTNMinutes = 0
                            drOutbound.PSTNCommission = 0
                            drOutbound.PSTNCost = 0

                            drOutbound.InternationalMinutes = 0
                            drOutbound.InternationalCommission = 0
                            drOutbound.InternationalCost = 0

                            drOutbound.CellMinutes = 0
                            drOutbound.CellCommission = 0
                            drOutbound.CellCost = 0

                            drOutbound._086Minutes = 0
                            drOutbound._086Commission = 0
                            drOutbound._086Cost = 0

                            drOutbound._087Minutes = 0
                            drOutbound._087Commission = 0
                            drOutbound._087Cost = 0

                            drOutbound.CUGMinutes = row.Minutes
                            drOutbound.CUGCommission = row.FaxCommission
                            drOutbound.CUGCost = row.Cost
                    End Select
                    drOutbound.TotalMinutes = row.Minutes
                    ' TotalCommission equals the single group's commission. Summing
                    ' TotalCommission over the table therefore gives the company's whole
                    ' commission for the period.
                    drOutbound.TotalCommission = row.FaxCommission
                    drOutbound.TotalCost = row.Cost
                    ' Rows are added in the order the query returns them; this method does no
                    ' sorting of its own.
                    dtOutbound.Rows.Add(drOutbound)
                End If
            Next


            ' AcceptChanges runs here for the same reason as on the sub-company path, so both
            ' paths hand back a table whose rows are all Unchanged.
            dtOutbound.AcceptChanges()
            Return dtOutbound

        Catch ex As Exception
            ' The Info object receives a timestamp, the exception message and the stack trace in
            ' one string. No value is returned after the Catch, so the caller receives Nothing
            ' instead of a table and should check for it before using the result.
            Dim info As New Info(Now.ToString & "  Get Outbound Error " & ex.Message & ex.StackTrace)
        End Try
    End Function

    
End Class
