Namespace tsbApplyDtlT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbApplyDtlRepository.
    ''' </summary>
    Public Interface ItsbApplyDtlRepository
    End Interface
End Namespace

Namespace tsbApplyDtlT.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbApplyDtlService meets it by naming it alone.
    ''' </summary>
    Public Interface ItsbApplyDtlService
    End Interface
End Namespace

Namespace tsbApplyDtlT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class tsbApplyDtlProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbApplyDtlT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports line.
    ''' </summary>
    Public Class tsbApplyDtlRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbApplyDtlT.Interface.Repository.ItsbApplyDtlRepository

        ''' <summary>
        ''' As the only constructor, this means both strings must be supplied; they go unchanged to
        ''' the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbApplyDtlT.Service
    ''' <summary>
    ''' Holds no repository and needs no constructor arguments.
    ''' </summary>
    Public Class tsbApplyDtlService
        Implements tsbApplyDtlT.Interface.Service.ItsbApplyDtlService
    End Class
End Namespace
