Namespace tsbInspectT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so tsbInspectRepository satisfies it by naming it.
    ''' </summary>
    Public Interface ItsbInspectRepository
    End Interface
End Namespace

Namespace tsbInspectT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface ItsbInspectService
    End Interface
End Namespace

Namespace tsbInspectT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class tsbInspectProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbInspectT.Repository
    ''' <summary>
    ''' Refers to its interface through the full namespace.
    ''' </summary>
    Public Class tsbInspectRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbInspectT.Interface.Repository.ItsbInspectRepository

        ''' <summary>
        ''' As the only constructor, this rules out parameterless creation, so both strings must be
        ''' supplied.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' Must remain the first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbInspectT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbInspectService
        Implements tsbInspectT.Interface.Service.ItsbInspectService
    End Class
End Namespace
