Namespace tsbPrePayT.[Interface].Repository
    ''' <summary>
    ''' Declares no members; PrePay.Interface.Repository declares an interface with the same name.
    ''' </summary>
    Public Interface ItsbPrePayRepository
    End Interface
End Namespace

Namespace tsbPrePayT.[Interface].Service
    ''' <summary>
    ''' Has no members and shares its name with PrePay's service interface.
    ''' </summary>
    Public Interface ItsbPrePayService
    End Interface
End Namespace

Namespace tsbPrePayT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings.
    ''' </summary>
    Public Class tsbPrePayProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPrePayT.Repository
    ''' <summary>
    ''' Shares its simple name with PrePay.Repository.tsbPrePayRepository.
    ''' </summary>
    Public Class tsbPrePayRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPrePayT.Interface.Repository.ItsbPrePayRepository

        ''' <summary>
        ''' This is the only constructor, so callers must supply both strings.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPrePayT.Service
    ''' <summary>
    ''' Takes no dependencies and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbPrePayService
        Implements tsbPrePayT.Interface.Service.ItsbPrePayService
    End Class
End Namespace
