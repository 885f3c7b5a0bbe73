Namespace codOutlayCodeT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of codOutlayCodeRepository.
    ''' </summary>
    Public Interface IcodOutlayCodeRepository
    End Interface
End Namespace

Namespace codOutlayCodeT.[Interface].Service
    ''' <summary>
    ''' Has no members; codOutlayCodeService meets it just by naming it.
    ''' </summary>
    Public Interface IcodOutlayCodeService
    End Interface
End Namespace

Namespace codOutlayCodeT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class codOutlayCodeProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace codOutlayCodeT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports of the interface namespace.
    ''' </summary>
    Public Class codOutlayCodeRepository
        Inherits MyDBTools.RepositoryBase
        Implements codOutlayCodeT.Interface.Repository.IcodOutlayCodeRepository

        ''' <summary>
        ''' As the only constructor, this forces callers to pass both strings, which go unchanged to
        ''' the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace codOutlayCodeT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class codOutlayCodeService
        Implements codOutlayCodeT.Interface.Service.IcodOutlayCodeService
    End Class
End Namespace
