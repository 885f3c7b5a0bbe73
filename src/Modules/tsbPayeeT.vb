Namespace tsbPayeeT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so tsbPayeeRepository satisfies it by naming it.
    ''' </summary>
    Public Interface ItsbPayeeRepository
    End Interface
End Namespace

Namespace tsbPayeeT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface ItsbPayeeService
    End Interface
End Namespace

Namespace tsbPayeeT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it adds no mappings when registered.
    ''' </summary>
    Public Class tsbPayeeProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayeeT.Repository
    ''' <summary>
    ''' Reaches its interface through the full namespace.
    ''' </summary>
    Public Class tsbPayeeRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayeeT.Interface.Repository.ItsbPayeeRepository

        ''' <summary>
        ''' This is the only constructor, so callers must pass both strings, which go unchanged to
        ''' the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayeeT.Service
    ''' <summary>
    ''' Takes no repository and needs no constructor arguments.
    ''' </summary>
    Public Class tsbPayeeService
        Implements tsbPayeeT.Interface.Service.ItsbPayeeService
    End Class
End Namespace
