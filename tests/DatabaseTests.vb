Imports System.IO

Public Class DatabaseTests
    <Fact>
    Public Sub GetDBTableCountsTheRowsOfY105_AccExch()
        ' A new temp folder; Execute points |DataDirectory| at it, so the schema script builds a
        ' fresh database there.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Execute(folder, File.ReadAllText(Path.Combine(Environment.GetEnvironmentVariable("NORVIREX_COPY"), "App_Data", "NORVIREX.sql")))
        For i = 1 To 3
            Execute(folder, "Insert Into Y105_AccExch (AccExchNo) Values (@p0)", i)
        Next
        ' GetDBTable keeps the |DataDirectory| Execute last set, so it counts the three rows just
        ' inserted.
        Assert.Equal(3L, MyDBTools.DBSQLTool.GetDBTable("Select Count(*) From Y105_AccExch ").Rows(0)(0))
        Directory.Delete(folder, True)
    End Sub
End Class
