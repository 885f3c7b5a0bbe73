Namespace codDepartNameT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so codDepartNameRepository satisfies it by naming it alone.
    ''' </summary>
    Public Interface IcodDepartNameRepository
    End Interface
End Namespace

Namespace codDepartNameT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface IcodDepartNameService
    End Interface
End Namespace

Namespace codDepartNameT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings when registered.
    ''' </summary>
    Public Class codDepartNameProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace codDepartNameT.Repository
    ''' <summary>
    ''' Refers to its interface through the full namespace rather than an Imports.
    ''' </summary>
    Public Class codDepartNameRepository
        Inherits MyDBTools.RepositoryBase
        Implements codDepartNameT.Interface.Repository.IcodDepartNameRepository

        ''' <summary>
        ''' This is the only constructor, so parameterless creation is impossible and both strings
        ''' must be supplied.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' Must remain the first statement of the constructor.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace codDepartNameT.Service
    ''' <summary>
    ''' Takes no repository and needs no constructor arguments.
    ''' </summary>
    Public Class codDepartNameService
        Implements codDepartNameT.Interface.Service.IcodDepartNameService
    End Class
End Namespace
