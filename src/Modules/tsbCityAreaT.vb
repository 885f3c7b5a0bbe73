Namespace tsbCityAreaT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so tsbCityAreaRepository satisfies it by naming it.
    ''' </summary>
    Public Interface ItsbCityAreaRepository
    End Interface
End Namespace

Namespace tsbCityAreaT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations.
    ''' </summary>
    Public Interface ItsbCityAreaService
    End Interface
End Namespace

Namespace tsbCityAreaT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so registering this profile adds no mappings.
    ''' </summary>
    Public Class tsbCityAreaProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbCityAreaT.Repository
    ''' <summary>
    ''' Refers to its interface through the full namespace rather than an Imports.
    ''' </summary>
    Public Class tsbCityAreaRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbCityAreaT.Interface.Repository.ItsbCityAreaRepository

        ''' <summary>
        ''' As the only constructor, this rules out parameterless creation, so both strings are
        ''' required.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' Must stay the first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbCityAreaT.Service
    ''' <summary>
    ''' Holds no repository and has only the implicit parameterless constructor.
    ''' </summary>
    Public Class tsbCityAreaService
        Implements tsbCityAreaT.Interface.Service.ItsbCityAreaService
    End Class
End Namespace
