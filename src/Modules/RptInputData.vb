Namespace RptInputData.[Interface].Responsitory
    ''' <summary>
    ''' Declares no members; the namespace is spelled Responsitory, and the Implements clause below
    ''' must keep that spelling.
    ''' </summary>
    Public Interface ItsbRptInputDataMRepository
    End Interface
End Namespace

Namespace RptInputData.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbRptInputDataMT declares an interface with the same name.
    ''' </summary>
    Public Interface ItsbRptInputDataMService
    End Interface
End Namespace

Namespace RptInputData.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering it contributes no mappings.
    ''' </summary>
    Public Class tsbRptInputDataMProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace RptInputData.Repository
    ''' <summary>
    ''' The full qualification avoids ambiguity with tsbRptInputDataMT's repository of the same
    ''' name.
    ''' </summary>
    Public Class tsbRptInputDataMRepository
        Inherits MyDBTools.RepositoryBase
        Implements RptInputData.Interface.Responsitory.ItsbRptInputDataMRepository

        ''' <summary>
        ''' Both strings go unchanged to the base constructor; without a parameterless constructor,
        ''' callers must provide them.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace RptInputData.Service
    ''' <summary>
    ''' Takes no dependencies and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbRptInputDataMService
        Implements RptInputData.Interface.Service.ItsbRptInputDataMService
    End Class
End Namespace
