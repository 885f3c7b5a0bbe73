Namespace tsbRptInputDataMT.[Interface].Repository
    ''' <summary>
    ''' Declares no members; RptInputData declares an interface with the same name under its
    ''' Responsitory namespace.
    ''' </summary>
    Public Interface ItsbRptInputDataMRepository
    End Interface
End Namespace

Namespace tsbRptInputDataMT.[Interface].Service
    ''' <summary>
    ''' Has no members and shares its name with RptInputData's service interface.
    ''' </summary>
    Public Interface ItsbRptInputDataMService
    End Interface
End Namespace

Namespace tsbRptInputDataMT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it adds no mappings.
    ''' </summary>
    Public Class tsbRptInputDataMProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbRptInputDataMT.Repository
    ''' <summary>
    ''' Shares its simple name with RptInputData.Repository.tsbRptInputDataMRepository, so importing
    ''' both namespaces would make the short name ambiguous.
    ''' </summary>
    Public Class tsbRptInputDataMRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbRptInputDataMT.Interface.Repository.ItsbRptInputDataMRepository

        ''' <summary>
        ''' This is the only constructor, so both strings are required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbRptInputDataMT.Service
    ''' <summary>
    ''' Takes no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbRptInputDataMService
        Implements tsbRptInputDataMT.Interface.Service.ItsbRptInputDataMService
    End Class
End Namespace
