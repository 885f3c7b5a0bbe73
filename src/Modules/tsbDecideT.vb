Namespace tsbDecideT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbDecideRepository.
    ''' </summary>
    Public Interface ItsbDecideRepository
    End Interface
End Namespace

Namespace tsbDecideT.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbDecideService meets it just by naming it.
    ''' </summary>
    Public Interface ItsbDecideService
    End Interface
End Namespace

Namespace tsbDecideT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings.
    ''' </summary>
    Public Class tsbDecideProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbDecideT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports line.
    ''' </summary>
    Public Class tsbDecideRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbDecideT.Interface.Repository.ItsbDecideRepository

        ''' <summary>
        ''' This is the only constructor, so callers must pass both strings, which go unchanged to
        ''' the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbDecideT.Service
    ''' <summary>
    ''' Takes no repository and needs no constructor arguments.
    ''' </summary>
    Public Class tsbDecideService
        Implements tsbDecideT.Interface.Service.ItsbDecideService
    End Class
End Namespace
