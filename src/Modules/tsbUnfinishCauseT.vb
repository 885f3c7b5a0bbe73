Namespace tsbUnfinishCauseT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of tsbUnfinishCauseRepository.
    ''' </summary>
    Public Interface ItsbUnfinishCauseRepository
    End Interface
End Namespace

Namespace tsbUnfinishCauseT.[Interface].Service
    ''' <summary>
    ''' Has no members; tsbUnfinishCauseService meets it just by naming it.
    ''' </summary>
    Public Interface ItsbUnfinishCauseService
    End Interface
End Namespace

Namespace tsbUnfinishCauseT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile contributes no mappings.
    ''' </summary>
    Public Class tsbUnfinishCauseProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbUnfinishCauseT.Repository
    ''' <summary>
    ''' Refers to its interface through the full namespace rather than an Imports.
    ''' </summary>
    Public Class tsbUnfinishCauseRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbUnfinishCauseT.Interface.Repository.ItsbUnfinishCauseRepository

        ''' <summary>
        ''' As the only constructor, this means callers must pass both strings, which go unchanged
        ''' to the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' This call must stay first in the constructor.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbUnfinishCauseT.Service
    ''' <summary>
    ''' Holds no repository and needs no constructor arguments.
    ''' </summary>
    Public Class tsbUnfinishCauseService
        Implements tsbUnfinishCauseT.Interface.Service.ItsbUnfinishCauseService
    End Class
End Namespace
