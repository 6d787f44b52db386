' Loads the service's settings into shared module fields. Ccnn is read from the config file when
' the module is first used, and is Nothing if there is no CUBE entry. GetConnectionValues must
' then run before the other fields are read, since it fills them from the first Settings_Global
' row. If anything fails, including an empty table, fields not yet assigned keep their earlier
' values and an Info is created with the message and stack trace.
Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' The service's settings: the CUBE connection string from the config file, and the rest from the
''' one row of the CUBE database's Settings_Global table.
''' </summary>
Public Module ConSettings

    Public Ccnn As String = ConfigurationManager.ConnectionStrings("CUBE")?.ConnectionString
    Public RFcnn As String
    Public OffineExcelPath As String
    Public ReportFilesPath As String
    ' Megabytes.
    Public ReportSizeLimit As Long
    ' Minutes.
    Public ServiceTimerInterval As Long
    Public ImpersonationDomain As String
    Public ImpersonationUsername As String
    Public ImpersonationPassword As String

    Public Sub GetConnectionValues()
        Try
            Dim db As New DBDataContext(Ccnn)
            Dim s As Settings_Global = db.Settings_Globals.First
            OffineExcelPath = s.OffineExcelPath
            ReportFilesPath = s.ReportFilesPath
            ReportSizeLimit = s.ReportFileSizeLimit
            ServiceTimerInterval = s.TimerInterval
            ImpersonationDomain = s.ADDomainString
            ImpersonationUsername = s.ADusername
            ImpersonationPassword = s.ADPass
            ' Starts from Ccnn so the login and other options carry over, and replaces only the
            ' server and database with the RightFax ones.
            Dim rightFax As New SqlConnectionStringBuilder(Ccnn)
            rightFax.DataSource = s.RightFaxServerIP
            rightFax.InitialCatalog = s.RightFaxDBNAme
            RFcnn = rightFax.ConnectionString
        Catch ex As Exception
            Dim information As Info = New Info(Now.ToString + "  Settings could not be read " + ex.Message + ex.StackTrace)
        End Try
    End Sub

End Module
