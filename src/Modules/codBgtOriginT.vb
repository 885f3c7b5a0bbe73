Namespace codBgtOriginT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so codBgtOriginRepository meets it by naming it.
    ''' </summary>
    Public Interface IcodBgtOriginRepository
    End Interface
End Namespace

Namespace codBgtOriginT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface IcodBgtOriginService
    End Interface
End Namespace

Namespace codBgtOriginT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings when added.
    ''' </summary>
    Public Class codBgtOriginProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace codBgtOriginT.Repository
    ''' <summary>
    ''' Reaches the interface through its full namespace rather than an Imports.
    ''' </summary>
    Public Class codBgtOriginRepository
        Inherits MyDBTools.RepositoryBase
        Implements codBgtOriginT.Interface.Repository.IcodBgtOriginRepository

        ''' <summary>
        ''' This is the only constructor, so both strings are required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' Must stay the first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace codBgtOriginT.Service
    ''' <summary>
    ''' Takes no dependencies and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class codBgtOriginService
        Implements codBgtOriginT.Interface.Service.IcodBgtOriginService
    End Class
End Namespace
