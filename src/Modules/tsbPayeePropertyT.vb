Namespace tsbPayeePropertyT.[Interface].Repository
    ''' <summary>
    ''' Declares no members, so tsbPayeePropertyRepository satisfies it by naming it alone.
    ''' </summary>
    Public Interface ItsbPayeePropertyRepository
    End Interface
End Namespace

Namespace tsbPayeePropertyT.[Interface].Service
    ''' <summary>
    ''' Has no members, so implementing it adds no obligations to tsbPayeePropertyService.
    ''' </summary>
    Public Interface ItsbPayeePropertyService
    End Interface
End Namespace

Namespace tsbPayeePropertyT.[Interface].AutoMapperProfile
    ''' <summary>
    ''' Makes no CreateMap calls, so it contributes no mappings to a configuration.
    ''' </summary>
    Public Class tsbPayeePropertyProfile
        Inherits AutoMapper.Profile
    End Class
End Namespace

Namespace tsbPayeePropertyT.Repository
    ''' <summary>
    ''' Refers to its interface through the full namespace.
    ''' </summary>
    Public Class tsbPayeePropertyRepository
        Inherits MyDBTools.RepositoryBase
        Implements tsbPayeePropertyT.Interface.Repository.ItsbPayeePropertyRepository

        ''' <summary>
        ''' This is the only constructor, so both strings are required and go unchanged to the base.
        ''' </summary>
        Public Sub New(connectionString As String, providerName As String)
            ' Must remain the first statement.
            MyBase.New(connectionString, providerName)
        End Sub
    End Class
End Namespace

Namespace tsbPayeePropertyT.Service
    ''' <summary>
    ''' Takes no dependencies and needs no constructor arguments.
    ''' </summary>
    Public Class tsbPayeePropertyService
        Implements tsbPayeePropertyT.Interface.Service.ItsbPayeePropertyService
    End Class
End Namespace
