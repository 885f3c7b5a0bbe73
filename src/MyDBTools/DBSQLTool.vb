Imports System.Data.Common
Imports System.Web.Configuration

Namespace Global.MyDBTools
    ''' <summary>
    ''' Runs SQL on the connection string SqlDbConnStr, the one UnityWebFormsStart reads, through the
    ''' ADO.NET provider that its providerName names. Errors of the provider reach the caller as they are.
    ''' </summary>
    Public Module DBSQLTool

        Public Function GetDBTable(sql As String) As DataTable
            Using cn = OpenConnection(), cmd = cn.CreateCommand()
                cmd.CommandText = sql
                Using reader = cmd.ExecuteReader()
                    Dim table As New DataTable
                    table.Load(reader)
                    Return table
                End Using
            End Using
        End Function

        Friend Function OpenConnection() As DbConnection
            Dim setting = WebConfigurationManager.ConnectionStrings("SqlDbConnStr")
            Dim cn = DbProviderFactories.GetFactory(setting.ProviderName).CreateConnection()
            cn.ConnectionString = setting.ConnectionString
            cn.Open()
            Return cn
        End Function
    End Module
End Namespace
