Namespace tsbCityT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbCityRepository.
    ''' </summary>
    Public Interface ItsbCityRepository
    End Interface
End Namespace

Namespace tsbCityT.[Interface].Service
    ''' <summary>
    ''' Has no members; naming it in Implements is enough.
    ''' </summary>
    Public Interface ItsbCityService
    End Interface
End Namespace

Namespace tsbCityT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it adds no mappings when registered.
    ''' </summary>
    Public Class tsbCityProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbCityT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports line.
    ''' </summary>
    Public Class tsbCityRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbCityT.Interface.Repository.ItsbCityRepository

        ''' <summary>
        ''' This is the only constructor, so callers must supply both strings, which pass unchanged
        ''' to the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbCityT.Service
    ''' <summary>
    ''' Takes no dependencies and needs no constructor arguments.
    ''' </summary>
    Public Class tsbCityService
        Implements tsbCityT.Interface.Service.ItsbCityService
    End Class
End Namespace
