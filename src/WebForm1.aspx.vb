' On page load, runs a row-count query through GetDBTable and writes any error to the response,
' prefixing the SQL Server error number for SqlException.
Imports System.Data.SqlClient
Imports MyDBTools.DBSQLTool
Public Class WebForm1
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            GetDBTable("Select Count(*) From Y105_AccExch ")
        Catch ex As SqlException
            Response.Write(ex.Number & "<BR>" & ex.Message)
        Catch ex As System.Exception
            Response.Write(ex.Message)
        End Try
    End Sub

End Class
