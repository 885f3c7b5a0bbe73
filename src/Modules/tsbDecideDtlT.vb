Namespace tsbDecideDtlT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so tsbDecideDtlRepository meets it by naming it alone.
    ''' </summary>
    Public Interface ItsbDecideDtlRepository
    End Interface
End Namespace

Namespace tsbDecideDtlT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface ItsbDecideDtlService
    End Interface
End Namespace

Namespace tsbDecideDtlT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile contributes no mappings.
    ''' </summary>
    Public Class tsbDecideDtlProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbDecideDtlT.Repository
    ''' <summary>
    ''' Reaches its interface through the full namespace.
    ''' </summary>
    Public Class tsbDecideDtlRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbDecideDtlT.Interface.Repository.ItsbDecideDtlRepository

        ''' <summary>
        ''' As the only constructor, this means there is no parameterless creation and both strings
        ''' are required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' This call must stay first in the constructor.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbDecideDtlT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbDecideDtlService
        Implements tsbDecideDtlT.Interface.Service.ItsbDecideDtlService
    End Class
End Namespace
