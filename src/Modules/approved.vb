Namespace approved.[Interface].Repository
    ''' <summary>
    ''' Declares no members; tsbApplyT declares an interface with the same name, so the full
    ''' qualification matters when both namespaces are imported.
    ''' </summary>
    Public Interface ItsbApplyRepository
    End Interface
End Namespace

Namespace approved.[Interface].Service
    ''' <summary>
    ''' Has no members, so tsbApplyService meets it just by naming it.
    ''' </summary>
    Public Interface ItsbApplyService
    End Interface
End Namespace

Namespace approved.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it adds no mappings to a configuration.
    ''' </summary>
    Public Class tsbApplyProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace approved.Repository
    ''' <summary>
    ''' Shares its simple name with tsbApplyT.Repository.tsbApplyRepository.
    ''' </summary>
    Public Class tsbApplyRepository
        Inherits MyDBTools.RepositoryBase
        Implements approved.Interface.Repository.ItsbApplyRepository

        ''' <summary>
        ''' This is the only constructor, so both values are required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace approved.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbApplyService
        Implements approved.Interface.Service.ItsbApplyService
    End Class
End Namespace
