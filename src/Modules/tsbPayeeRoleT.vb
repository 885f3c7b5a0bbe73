Namespace tsbPayeeRoleT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbPayeeRoleRepository.
    ''' </summary>
    Public Interface ItsbPayeeRoleRepository
    End Interface
End Namespace

Namespace tsbPayeeRoleT.[Interface].Service
    ''' <summary>
    ''' Has no members; naming it in Implements is enough.
    ''' </summary>
    Public Interface ItsbPayeeRoleService
    End Interface
End Namespace

Namespace tsbPayeeRoleT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile contributes no mappings.
    ''' </summary>
    Public Class tsbPayeeRoleProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayeeRoleT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports line.
    ''' </summary>
    Public Class tsbPayeeRoleRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayeeRoleT.Interface.Repository.ItsbPayeeRoleRepository

        ''' <summary>
        ''' As the only constructor, this forces callers to supply both strings.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' This call must stay first in the constructor.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayeeRoleT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbPayeeRoleService
        Implements tsbPayeeRoleT.Interface.Service.ItsbPayeeRoleService
    End Class
End Namespace
