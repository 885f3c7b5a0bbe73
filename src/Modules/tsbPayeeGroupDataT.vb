Namespace tsbPayeeGroupDataT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbPayeeGroupDataRepository.
    ''' </summary>
    Public Interface ItsbPayeeGroupDataRepository
    End Interface
End Namespace

Namespace tsbPayeeGroupDataT.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbPayeeGroupDataService meets it by naming it alone.
    ''' </summary>
    Public Interface ItsbPayeeGroupDataService
    End Interface
End Namespace

Namespace tsbPayeeGroupDataT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile contributes no mappings.
    ''' </summary>
    Public Class tsbPayeeGroupDataProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayeeGroupDataT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports line for the interface namespace.
    ''' </summary>
    Public Class tsbPayeeGroupDataRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayeeGroupDataT.Interface.Repository.ItsbPayeeGroupDataRepository

        ''' <summary>
        ''' As the only constructor, this rules out parameterless creation, so both strings are
        ''' required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' This call must remain the constructor's first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayeeGroupDataT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbPayeeGroupDataService
        Implements tsbPayeeGroupDataT.Interface.Service.ItsbPayeeGroupDataService
    End Class
End Namespace
