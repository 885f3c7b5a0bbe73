Namespace tsbApplyT.[Interface].Repository
    ''' <summary>
    ''' Declares no members; approved.Interface.Repository declares an interface with the same name.
    ''' </summary>
    Public Interface ItsbApplyRepository
    End Interface
End Namespace

Namespace tsbApplyT.[Interface].Service
    ''' <summary>
    ''' Has no members and shares its name with approved's service interface.
    ''' </summary>
    Public Interface ItsbApplyService
    End Interface
End Namespace

Namespace tsbApplyT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings.
    ''' </summary>
    Public Class tsbApplyProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbApplyT.Repository
    ''' <summary>
    ''' Shares its simple name with approved.Repository.tsbApplyRepository.
    ''' </summary>
    Public Class tsbApplyRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbApplyT.Interface.Repository.ItsbApplyRepository

        ''' <summary>
        ''' This is the only constructor, so callers must pass both strings.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbApplyT.Service
    ''' <summary>
    ''' Takes no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbApplyService
        Implements tsbApplyT.Interface.Service.ItsbApplyService
    End Class
End Namespace
