Namespace DB.sysMenu.DAT
    Public Module sysMenuBZ
        ''' <summary>
        ''' Sets the logoff time of the user whose number is in the session's default_UserSysNo to now
        ''' in the sys user table. Nothing stands for the current session.
        ''' </summary>
        Public Sub Logout(session As HttpSessionState)
            If session Is Nothing Then session = HttpContext.Current.Session
            ' Read before the connection opens: under Mono the ending session's items can be cleared
            ' while Session_End still runs.
            Dim userNumber = ToolsFun.StrFun.atoi(session("default_UserSysNo"))
            Using cn = MyDBTools.DBSQLTool.OpenConnection(), cmd = cn.CreateCommand()
                cmd.CommandText = "Update sysUser Set LogoffTime = @LogoffTime Where UserSysNo = @UserSysNo"
                Dim logoffTime = cmd.CreateParameter()
                logoffTime.ParameterName = "@LogoffTime"
                logoffTime.Value = Now
                cmd.Parameters.Add(logoffTime)
                Dim userSysNo = cmd.CreateParameter()
                userSysNo.ParameterName = "@UserSysNo"
                userSysNo.Value = userNumber
                cmd.Parameters.Add(userSysNo)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Module
End Namespace
