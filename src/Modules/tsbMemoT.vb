Namespace tsbMemoT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbMemoRepository.
    ''' </summary>
    Public Interface ItsbMemoRepository
    End Interface
End Namespace

Namespace tsbMemoT.[Interface].Service
    ''' <summary>
    ''' Has no members; naming it in Implements is enough.
    ''' </summary>
    Public Interface ItsbMemoService
    End Interface
End Namespace

Namespace tsbMemoT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it adds no mappings when registered.
    ''' </summary>
    Public Class tsbMemoProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbMemoT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports line.
    ''' </summary>
    Public Class tsbMemoRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbMemoT.Interface.Repository.ItsbMemoRepository

        ''' <summary>
        ''' This is the only constructor, so both strings are required and go unchanged to the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbMemoT.Service
    ''' <summary>
    ''' Takes no dependencies and needs no constructor arguments.
    ''' </summary>
    Public Class tsbMemoService
        Implements tsbMemoT.Interface.Service.ItsbMemoService
    End Class
End Namespace
