Namespace tsbPayDtlT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so tsbPayDtlRepository meets it by naming it alone.
    ''' </summary>
    Public Interface ItsbPayDtlRepository
    End Interface
End Namespace

Namespace tsbPayDtlT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface ItsbPayDtlService
    End Interface
End Namespace

Namespace tsbPayDtlT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile contributes no mappings.
    ''' </summary>
    Public Class tsbPayDtlProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayDtlT.Repository
    ''' <summary>
    ''' Reaches its interface through the full namespace.
    ''' </summary>
    Public Class tsbPayDtlRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayDtlT.Interface.Repository.ItsbPayDtlRepository

        ''' <summary>
        ''' As the only constructor, this means callers must supply both strings.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' This call must stay first in the constructor.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayDtlT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbPayDtlService
        Implements tsbPayDtlT.Interface.Service.ItsbPayDtlService
    End Class
End Namespace
