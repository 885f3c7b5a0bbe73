Namespace tsbPayOffsetT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbPayOffsetRepository.
    ''' </summary>
    Public Interface ItsbPayOffsetRepository
    End Interface
End Namespace

Namespace tsbPayOffsetT.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbPayOffsetService meets it just by naming it.
    ''' </summary>
    Public Interface ItsbPayOffsetService
    End Interface
End Namespace

Namespace tsbPayOffsetT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings.
    ''' </summary>
    Public Class tsbPayOffsetProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayOffsetT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports of the interface namespace.
    ''' </summary>
    Public Class tsbPayOffsetRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayOffsetT.Interface.Repository.ItsbPayOffsetRepository

        ''' <summary>
        ''' This is the only constructor, so there is no parameterless creation and both strings are
        ''' required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' Must stay the first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayOffsetT.Service
    ''' <summary>
    ''' Takes no repository and needs no constructor arguments.
    ''' </summary>
    Public Class tsbPayOffsetService
        Implements tsbPayOffsetT.Interface.Service.ItsbPayOffsetService
    End Class
End Namespace
