Namespace tsbPrePayDtlT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbPrePayDtlRepository.
    ''' </summary>
    Public Interface ItsbPrePayDtlRepository
    End Interface
End Namespace

Namespace tsbPrePayDtlT.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbPrePayDtlService meets it just by naming it.
    ''' </summary>
    Public Interface ItsbPrePayDtlService
    End Interface
End Namespace

Namespace tsbPrePayDtlT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class tsbPrePayDtlProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPrePayDtlT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports line.
    ''' </summary>
    Public Class tsbPrePayDtlRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPrePayDtlT.Interface.Repository.ItsbPrePayDtlRepository

        ''' <summary>
        ''' As the only constructor, this means there is no parameterless creation and both strings
        ''' are required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' Must stay the first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPrePayDtlT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbPrePayDtlService
        Implements tsbPrePayDtlT.Interface.Service.ItsbPrePayDtlService
    End Class
End Namespace
