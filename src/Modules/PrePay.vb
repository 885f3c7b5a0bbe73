Namespace PrePay.[Interface].Repository
    ''' <summary>
    ''' Declares no members; the fully qualified name separates it from tsbPrePayT's interface of
    ''' the same name.
    ''' </summary>
    Public Interface ItsbPrePayRepository
    End Interface
End Namespace

Namespace PrePay.[Interface].Service
    ''' <summary>
    ''' Has no members, so naming it in Implements is all tsbPrePayService needs.
    ''' </summary>
    Public Interface ItsbPrePayService
    End Interface
End Namespace

Namespace PrePay.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it adds no mappings when registered with AutoMapper.
    ''' </summary>
    Public Class tsbPrePayProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace PrePay.Repository
    ''' <summary>
    ''' Shares its simple name with the class in tsbPrePayT.Repository.
    ''' </summary>
    Public Class tsbPrePayRepository
        Inherits MyDBTools.RepositoryBase
        Implements PrePay.Interface.Repository.ItsbPrePayRepository

        ''' <summary>
        ''' Because this constructor is the only one, both strings must be supplied.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace PrePay.Service
    ''' <summary>
    ''' Holds no repository and needs no constructor arguments.
    ''' </summary>
    Public Class tsbPrePayService
        Implements PrePay.Interface.Service.ItsbPrePayService
    End Class
End Namespace
