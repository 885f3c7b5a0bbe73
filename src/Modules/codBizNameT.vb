Namespace codBizNameT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it places no requirements on codBizNameRepository.
    ''' </summary>
    Public Interface IcodBizNameRepository
    End Interface
End Namespace

Namespace codBizNameT.[Interface].Service
    ''' <summary>
    ''' Has no members; naming it in Implements is enough.
    ''' </summary>
    Public Interface IcodBizNameService
    End Interface
End Namespace

Namespace codBizNameT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class codBizNameProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace codBizNameT.Repository
    ''' <summary>
    ''' The fully qualified Implements needs no Imports line.
    ''' </summary>
    Public Class codBizNameRepository
        Inherits MyDBTools.RepositoryBase
        Implements codBizNameT.Interface.Repository.IcodBizNameRepository

        ''' <summary>
        ''' As the only constructor, this means callers must pass both strings, which go unchanged
        ''' to the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace codBizNameT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class codBizNameService
        Implements codBizNameT.Interface.Service.IcodBizNameService
    End Class
End Namespace
