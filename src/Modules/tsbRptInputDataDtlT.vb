Namespace tsbRptInputDataDtlT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbRptInputDataDtlRepository.
    ''' </summary>
    Public Interface ItsbRptInputDataDtlRepository
    End Interface
End Namespace

Namespace tsbRptInputDataDtlT.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbRptInputDataDtlService satisfies it by naming it alone.
    ''' </summary>
    Public Interface ItsbRptInputDataDtlService
    End Interface
End Namespace

Namespace tsbRptInputDataDtlT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile contributes no mappings.
    ''' </summary>
    Public Class tsbRptInputDataDtlProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbRptInputDataDtlT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports of the interface namespace.
    ''' </summary>
    Public Class tsbRptInputDataDtlRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbRptInputDataDtlT.Interface.Repository.ItsbRptInputDataDtlRepository

        ''' <summary>
        ''' As the only constructor, this rules out parameterless creation, so both strings must be
        ''' supplied and are passed unchanged to the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' This call must remain the constructor's first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbRptInputDataDtlT.Service
    ''' <summary>
    ''' Holds no repository and needs no constructor arguments.
    ''' </summary>
    Public Class tsbRptInputDataDtlService
        Implements tsbRptInputDataDtlT.Interface.Service.ItsbRptInputDataDtlService
    End Class
End Namespace
