Namespace codPlanCodeT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so codPlanCodeRepository satisfies it by naming it.
    ''' </summary>
    Public Interface IcodPlanCodeRepository
    End Interface
End Namespace

Namespace codPlanCodeT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface IcodPlanCodeService
    End Interface
End Namespace

Namespace codPlanCodeT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings.
    ''' </summary>
    Public Class codPlanCodeProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace codPlanCodeT.Repository
    ''' <summary>
    ''' Reaches its interface through the full namespace.
    ''' </summary>
    Public Class codPlanCodeRepository
        Inherits MyDBTools.RepositoryBase
        Implements codPlanCodeT.Interface.Repository.IcodPlanCodeRepository

        ''' <summary>
        ''' This is the only constructor, so there is no parameterless creation and both strings are
        ''' required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' This call must stay first in the constructor.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace codPlanCodeT.Service
    ''' <summary>
    ''' Takes no dependencies and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class codPlanCodeService
        Implements codPlanCodeT.Interface.Service.IcodPlanCodeService
    End Class
End Namespace
