Namespace Pay.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it puts no requirements on tsbPayRepository.
    ''' </summary>
    Public Interface ItsbPayRepository
    End Interface
End Namespace

Namespace Pay.[Interface].Service
    ''' <summary>
    ''' Has no members, so tsbPayService satisfies it just by naming it.
    ''' </summary>
    Public Interface ItsbPayService
    End Interface
End Namespace

Namespace Pay.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class tsbPayProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace Pay.Repository
    ''' <summary>
    ''' The fully qualified Implements keeps this apart from the interface of the same name in
    ''' tsbPayT.
    ''' </summary>
    Public Class tsbPayRepository
        Inherits MyDBTools.RepositoryBase
        Implements Pay.Interface.Repository.ItsbPayRepository

        ''' <summary>
        ''' This is the only constructor, so there is no parameterless one and callers must supply
        ''' both strings.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace Pay.Service
    ''' <summary>
    ''' Takes no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbPayService
        Implements Pay.Interface.Service.ItsbPayService
    End Class
End Namespace
