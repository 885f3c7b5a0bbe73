Namespace Global.MyDBTools
    ''' <summary>
    ''' Keeps the connection string and provider name that UnityWebFormsStart hands to every
    ''' repository through its InjectionConstructor.
    ''' </summary>
    Public MustInherit Class RepositoryBase
        Protected ReadOnly connectionString As String
        Protected ReadOnly providerName As String

        Protected Sub New(connectionString As String, providerName As String)
            Me.connectionString = connectionString
            Me.providerName = providerName
        End Sub
    End Class
End Namespace
