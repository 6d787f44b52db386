' Stand-in for Microsoft.ApplicationBlocks.Data.SqlHelper (the Data Access Application Block), with
' only the members the service calls. It does the real work over System.Data.SqlClient.
Imports System.Data.SqlClient

Namespace Microsoft.ApplicationBlocks.Data

    Public NotInheritable Class SqlHelper

        Private Sub New()
        End Sub

        ''' <summary>Runs the command with the given timeout and returns its result sets.</summary>
        Public Shared Function ExecuteDataset(ByVal connectionString As String, ByVal commandTimeout As TimeSpan, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As SqlParameter) As DataSet
            Using cn As New SqlConnection(connectionString)
                Using cmd As New SqlCommand(commandText, cn)
                    cmd.CommandType = commandType
                    cmd.CommandTimeout = CInt(commandTimeout.TotalSeconds)
                    cmd.Parameters.AddRange(commandParameters)
                    Dim ds As New DataSet
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(ds)
                    End Using
                    Return ds
                End Using
            End Using
        End Function

        Public Shared Function ExecuteDataset(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As SqlParameter) As DataSet
            Return ExecuteDataset(connectionString, TimeSpan.FromSeconds(30), commandType, commandText, commandParameters)
        End Function

        ''' <summary>Runs the command and returns the first column of its first row.</summary>
        Public Shared Function ExecuteScalar(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As SqlParameter) As Object
            Using cn As New SqlConnection(connectionString)
                Using cmd As New SqlCommand(commandText, cn)
                    cmd.CommandType = commandType
                    cmd.Parameters.AddRange(commandParameters)
                    cn.Open()
                    Return cmd.ExecuteScalar()
                End Using
            End Using
        End Function

    End Class

End Namespace
