Namespace tsbPayee1T.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so tsbPayee1Repository satisfies it by naming it.
    ''' </summary>
    Public Interface ItsbPayee1Repository
    End Interface
End Namespace

Namespace tsbPayee1T.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface ItsbPayee1Service
    End Interface
End Namespace

Namespace tsbPayee1T.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class tsbPayee1Profile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayee1T.Repository
    ''' <summary>
    ''' Refers to its interface through the full namespace rather than an Imports.
    ''' </summary>
    Public Class tsbPayee1Repository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayee1T.Interface.Repository.ItsbPayee1Repository

        ''' <summary>
        ''' This is the only constructor, so callers must pass both strings, which go unchanged to
        ''' the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayee1T.Service
    ''' <summary>
    ''' Takes no dependencies and needs no constructor arguments.
    ''' </summary>
    Public Class tsbPayee1Service
        Implements tsbPayee1T.Interface.Service.ItsbPayee1Service
    End Class
End Namespace
