Namespace codAccKindNameT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so implementing it requires nothing of codAccKindNameRepository.
    ''' </summary>
    Public Interface IcodAccKindNameRepository
    End Interface
End Namespace

Namespace codAccKindNameT.[Interface].Service
    ''' <summary>
    ''' Has no members; codAccKindNameService satisfies it by naming it alone.
    ''' </summary>
    Public Interface IcodAccKindNameService
    End Interface
End Namespace

Namespace codAccKindNameT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile contributes no mappings.
    ''' </summary>
    Public Class codAccKindNameProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace codAccKindNameT.Repository
    ''' <summary>
    ''' The fully qualified Implements works without an Imports of the interface namespace.
    ''' </summary>
    Public Class codAccKindNameRepository
        Inherits MyDBTools.RepositoryBase
        Implements codAccKindNameT.Interface.Repository.IcodAccKindNameRepository

        ''' <summary>
        ''' As the only constructor, this rules out parameterless creation, so callers must supply
        ''' both strings.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace codAccKindNameT.Service
    ''' <summary>
    ''' Takes no repository and needs no constructor arguments.
    ''' </summary>
    Public Class codAccKindNameService
        Implements codAccKindNameT.Interface.Service.IcodAccKindNameService
    End Class
End Namespace
