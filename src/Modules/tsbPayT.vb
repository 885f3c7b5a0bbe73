Namespace tsbPayT.[Interface].Repository
    ''' <summary>
    ''' Declares no members; Pay.Interface.Repository declares an interface with the same name.
    ''' </summary>
    Public Interface ItsbPayRepository
    End Interface
End Namespace

Namespace tsbPayT.[Interface].Service
    ''' <summary>
    ''' Has no members and shares its name with Pay's service interface.
    ''' </summary>
    Public Interface ItsbPayService
    End Interface
End Namespace

Namespace tsbPayT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it adds no mappings.
    ''' </summary>
    Public Class tsbPayProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayT.Repository
    ''' <summary>
    ''' Shares its simple name with Pay.Repository.tsbPayRepository.
    ''' </summary>
    Public Class tsbPayRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayT.Interface.Repository.ItsbPayRepository

        ''' <summary>
        ''' As the only constructor, this means both strings must be supplied.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbPayService
        Implements tsbPayT.Interface.Service.ItsbPayService
    End Class
End Namespace
