Namespace tsbPayeeGroupNameT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so tsbPayeeGroupNameRepository satisfies it by naming it.
    ''' </summary>
    Public Interface ItsbPayeeGroupNameRepository
    End Interface
End Namespace

Namespace tsbPayeeGroupNameT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations to tsbPayeeGroupNameService.
    ''' </summary>
    Public Interface ItsbPayeeGroupNameService
    End Interface
End Namespace

Namespace tsbPayeeGroupNameT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings when registered.
    ''' </summary>
    Public Class tsbPayeeGroupNameProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayeeGroupNameT.Repository
    ''' <summary>
    ''' Reaches its interface through the full namespace rather than an Imports.
    ''' </summary>
    Public Class tsbPayeeGroupNameRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayeeGroupNameT.Interface.Repository.ItsbPayeeGroupNameRepository

        ''' <summary>
        ''' This is the only constructor, so both strings must be supplied; they pass unchanged to
        ''' the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' Must stay the first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayeeGroupNameT.Service
    ''' <summary>
    ''' Takes no repository and needs no constructor arguments.
    ''' </summary>
    Public Class tsbPayeeGroupNameService
        Implements tsbPayeeGroupNameT.Interface.Service.ItsbPayeeGroupNameService
    End Class
End Namespace
