' BLOBManager and ErrorMessage are checked against the shared CUBE database. Each test reads back
' what was written, or not written, to the BLOBS and Error tables.
Imports System.Data.SqlClient
Imports CUBEOfflineReports

''' <summary>BLOBManager and ErrorMessage, which store into the CUBE database.</summary>
<Collection("stand-in")>
Public Class StorageTests
    Inherits ReportTestBase

    Public Sub New(ByVal standIn As StandIn)
        MyBase.New(standIn)
        ' Clears earlier blobs so each test finds only its own row.
        StandIn.Execute("DELETE FROM BLOBS")
    End Sub

    <Fact>
    Public Sub BlobManagerStoresTheFileBytes()
        Dim file As String = Path.GetTempFileName()
        ' 250 bytes, 0 through 249, so a byte lost or reordered in storage shows up in the
        ' comparison.
        Dim bytes As Byte() = Enumerable.Range(0, 250).Select(Function(i) CByte(i)).ToArray()
        IO.File.WriteAllBytes(file, bytes)
        Call New BLOBManager(StandIn.Cube).SaveFileName(7, file)
        Dim stored As DataTable = StandIn.Query("SELECT ID, [BLOB] FROM BLOBS")
        Assert.Equal(1, stored.Rows.Count)
        Assert.Equal(bytes, DirectCast(stored.Rows(0)("BLOB"), Byte()))
    End Sub

    <Fact>
    Public Sub ErrorMessageLeavesCompanyAndUsernameUnsetForTheirDefaults()
        ' Constructing an ErrorMessage is enough to write its row. No other call is made.
        Dim first As New ErrorMessage("details", "message", StartDate)
        Dim second As New ErrorMessage("other", "message", StartDate, 1, "jane")
        Dim rows As DataTable = StandIn.Query("SELECT Details, CompanyID, Username, ErrorDate FROM Error ORDER BY ID")
        Assert.True(IsDBNull(rows.Rows(0)("CompanyID")))
        Assert.True(IsDBNull(rows.Rows(0)("Username")))
        Assert.Equal(StartDate, rows.Rows(0)("ErrorDate"))
        ' CompanyID comes back as a Long, so the expected value is 1L.
        Assert.Equal(1L, rows.Rows(1)("CompanyID"))
        Assert.Equal("jane", rows.Rows(1)("Username"))
    End Sub

    <Fact>
    Public Sub ErrorMessageThatCannotBeStoredIsLoggedInstead()
        ' With no connection string, the row cannot be stored. The constructor must not throw, and
        ' Finally restores the string for later tests.
        ConSettings.Ccnn = Nothing
        Try
            Dim unstored As New ErrorMessage("details", "message", StartDate)
        Finally
            ConSettings.Ccnn = StandIn.Cube
        End Try
        ' No Error row may exist after the failed store.
        Assert.Equal(0, StandIn.Query("SELECT * FROM Error").Rows.Count)
    End Sub

End Class
