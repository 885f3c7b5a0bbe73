Namespace tsbPayeePayee1RELT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbPayeePayee1RELRepository.
    ''' </summary>
    Public Interface ItsbPayeePayee1RELRepository
    End Interface
End Namespace

Namespace tsbPayeePayee1RELT.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbPayeePayee1RELService meets it just by naming it.
    ''' </summary>
    Public Interface ItsbPayeePayee1RELService
    End Interface
End Namespace

Namespace tsbPayeePayee1RELT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class tsbPayeePayee1RELProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayeePayee1RELT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports of the interface namespace.
    ''' </summary>
    Public Class tsbPayeePayee1RELRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayeePayee1RELT.Interface.Repository.ItsbPayeePayee1RELRepository

        ''' <summary>
        ''' As the only constructor, this means there is no parameterless creation and callers must
        ''' pass both strings.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' This call must stay first in the constructor.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayeePayee1RELT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbPayeePayee1RELService
        Implements tsbPayeePayee1RELT.Interface.Service.ItsbPayeePayee1RELService
    End Class
End Namespace
