' Creates the Unity container the site uses for dependency injection and fills it with
' interface-to-class mappings for the data layer. PostStart attaches the new container to
' HttpContext.Current.Application through the Unity.WebForms SetContainer extension, so it needs a
' current HttpContext when it runs, and then calls RegisterDependencies. RegisterDependencies maps
' each repository interface to a class built with the SqlDbConnStr connection string and provider
' name. It maps each service interface to a class built with its parameterless constructor. The
' started flag is the only state kept between calls.
Imports System.Web
Imports Unity.WebForms

<Assembly: WebActivator.PostApplicationStartMethod(GetType(NORVIREX.UnityWebFormsStart), "PostStart")>

''' <summary>
''' Holds the Unity setup. PostStart is named in the WebActivator attribute above and is also called
''' directly from Global_asax.Application_Start. Only the first call creates a container and passes
''' it to SetContainer.
''' </summary>
Public Module UnityWebFormsStart

    ''' <summary>
    ''' A module field is shared by the whole application domain, so this flag carries over from the
    ''' WebActivator call to the Application_Start call. It starts as False and nothing here resets
    ''' it.
    ''' </summary>
    Private started As Boolean

    ''' <summary>Contains the PostStart method called by WebActivator.</summary>
    Public Sub PostStart()
        ' A repeat call leaves the existing container and its registrations untouched rather than
        ' replacing the one already handed to SetContainer.
        If started Then Return
        ' The flag is set before the container exists. If SetContainer or any registration throws,
        ' later calls still return at the check above, and no second attempt is made in the same
        ' application domain.
        started = True
        ' Create the IoC container
        Dim container As Microsoft.Practices.Unity.IUnityContainer = New Microsoft.Practices.Unity.UnityContainer()

        ' Set the container instance as the dependency resolver 
        HttpContext.Current.Application.SetContainer(container)

        ' Register services and repostories
        RegisterDependencies(container)
    End Sub

    ''' <summary>
    ''' Registering only records mappings, and nothing is constructed until an interface is
    ''' resolved. Because of this, the order of the calls below has no effect, and a repository need
    ''' not come before the service that follows it. No call passes a lifetime manager, so Unity's
    ''' default transient lifetime applies and each resolve returns a new instance.
    ''' </summary>
    Private Sub RegisterDependencies(container As Microsoft.Practices.Unity.IUnityContainer)
        ' Both values come from the same SqlDbConnStr configuration entry and are read once, then
        ' shared by every repository registration below. If that entry is absent, the collection
        ' indexer returns Nothing and reading ConnectionString throws, which ends PostStart before
        ' any mapping is added.
        Dim connectionString = System.Web.Configuration.WebConfigurationManager.ConnectionStrings("SqlDbConnStr").ConnectionString
        ' The provider name becomes the second constructor argument of every repository, after the
        ' connection string, matching the order used in each InjectionConstructor below.
        Dim providerName = System.Web.Configuration.WebConfigurationManager.ConnectionStrings("SqlDbConnStr").ProviderName

        ' An InjectionConstructor with two values makes Unity pick the implementing class's
        ' constructor that takes two string parameters and pass these values in this order. Unity
        ' then does not try to resolve those parameters from the container. Every repository
        ' mapping below follows the same pattern.
        container.RegisterType(Of tsbApplyT.Interface.Repository.ItsbApplyRepository, tsbApplyT.Repository.tsbApplyRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbApplyDtlT.Interface.Repository.ItsbApplyDtlRepository, tsbApplyDtlT.Repository.tsbApplyDtlRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        ' RegisterType(Of TFrom, TTo) requires the second type to implement the first, so a
        ' mismatched interface and class pair fails to compile instead of failing at resolve time.
        container.RegisterType(Of codPlanCodeT.Interface.Repository.IcodPlanCodeRepository, codPlanCodeT.Repository.codPlanCodeRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of codDepartNameT.Interface.Repository.IcodDepartNameRepository, codDepartNameT.Repository.codDepartNameRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of codAccKindNameT.Interface.Repository.IcodAccKindNameRepository, codAccKindNameT.Repository.codAccKindNameRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of codBgtOriginT.Interface.Repository.IcodBgtOriginRepository, codBgtOriginT.Repository.codBgtOriginRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of codOutlayCodeT.Interface.Repository.IcodOutlayCodeRepository, codOutlayCodeT.Repository.codOutlayCodeRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of tsbUnfinishCauseT.Interface.Repository.ItsbUnfinishCauseRepository, tsbUnfinishCauseT.Repository.tsbUnfinishCauseRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of tsbMemoT.Interface.Repository.ItsbMemoRepository, tsbMemoT.Repository.tsbMemoRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of tsbDecideDtlT.Interface.Repository.ItsbDecideDtlRepository, tsbDecideDtlT.Repository.tsbDecideDtlRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbDecideT.Interface.Repository.ItsbDecideRepository, tsbDecideT.Repository.tsbDecideRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        'approved
        container.RegisterType(Of approved.Interface.Repository.ItsbApplyRepository, approved.Repository.tsbApplyRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        ' The approved mapping just above is keyed by the ItsbApplyRepository interface in the
        ' approved namespace. That is a different type from the tsbApplyT interface of the same
        ' name, so both mappings stay in the container side by side.
        container.RegisterType(Of tsbPayeeT.Interface.Repository.ItsbPayeeRepository, tsbPayeeT.Repository.tsbPayeeRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbCityAreaT.Interface.Repository.ItsbCityAreaRepository, tsbCityAreaT.Repository.tsbCityAreaRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbCityT.Interface.Repository.ItsbCityRepository, tsbCityT.Repository.tsbCityRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPayee1T.Interface.Repository.ItsbPayee1Repository, tsbPayee1T.Repository.tsbPayee1Repository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPayeeGroupDataT.Interface.Repository.ItsbPayeeGroupDataRepository, tsbPayeeGroupDataT.Repository.tsbPayeeGroupDataRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPayeeGroupNameT.Interface.Repository.ItsbPayeeGroupNameRepository, tsbPayeeGroupNameT.Repository.tsbPayeeGroupNameRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPayeePayee1RELT.Interface.Repository.ItsbPayeePayee1RELRepository, tsbPayeePayee1RELT.Repository.tsbPayeePayee1RELRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPayeePropertyT.Interface.Repository.ItsbPayeePropertyRepository, tsbPayeePropertyT.Repository.tsbPayeePropertyRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPayeeRoleT.Interface.Repository.ItsbPayeeRoleRepository, tsbPayeeRoleT.Repository.tsbPayeeRoleRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPrePayDtlT.Interface.Repository.ItsbPrePayDtlRepository, tsbPrePayDtlT.Repository.tsbPrePayDtlRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPrePayT.Interface.Repository.ItsbPrePayRepository, tsbPrePayT.Repository.tsbPrePayRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        ' PrePay.Interface.Repository.ItsbPrePayRepository is a separate interface from the
        ' tsbPrePayT one on the previous line, so this adds a second mapping rather than replacing
        ' the first. Code resolving either interface gets the class from the same namespace.
        container.RegisterType(Of PrePay.Interface.Repository.ItsbPrePayRepository, PrePay.Repository.tsbPrePayRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        'tsb_Pay專案
        container.RegisterType(Of tsbPayT.Interface.Repository.ItsbPayRepository, tsbPayT.Repository.tsbPayRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPayDtlT.Interface.Repository.ItsbPayDtlRepository, tsbPayDtlT.Repository.tsbPayDtlRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbPayOffsetT.Interface.Repository.ItsbPayOffsetRepository, tsbPayOffsetT.Repository.tsbPayOffsetRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbRptInputDataMT.Interface.Repository.ItsbRptInputDataMRepository, tsbRptInputDataMT.Repository.tsbRptInputDataMRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))
        container.RegisterType(Of tsbRptInputDataDtlT.Interface.Repository.ItsbRptInputDataDtlRepository, tsbRptInputDataDtlT.Repository.tsbRptInputDataDtlRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        ' The Pay namespace repeats this split: its ItsbPayRepository is distinct from the tsbPayT
        ' interface, so each resolves to its own class.
        container.RegisterType(Of Pay.Interface.Repository.ItsbPayRepository, Pay.Repository.tsbPayRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        ' This interface sits under RptInputData.Interface.Responsitory while its class is under
        ' RptInputData.Repository. Callers must resolve this exact interface type, not the
        ' tsbRptInputDataMT one registered above.
        container.RegisterType(Of RptInputData.Interface.Responsitory.ItsbRptInputDataMRepository, RptInputData.Repository.tsbRptInputDataMRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of tsbInspectT.Interface.Repository.ItsbInspectRepository, tsbInspectT.Repository.tsbInspectRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        container.RegisterType(Of codBizNameT.Interface.Repository.IcodBizNameRepository, codBizNameT.Repository.codBizNameRepository)(New Microsoft.Practices.Unity.InjectionConstructor(connectionString, providerName))

        ' Service mappings pass an empty InjectionConstructor, which makes Unity call the class's
        ' parameterless constructor. The container therefore injects nothing through the
        ' constructor of any service registered from here on.
        container.RegisterType(Of tsbApplyT.Interface.Service.ItsbApplyService, tsbApplyT.Service.tsbApplyService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of tsbApplyDtlT.Interface.Service.ItsbApplyDtlService, tsbApplyDtlT.Service.tsbApplyDtlService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of codPlanCodeT.Interface.Service.IcodPlanCodeService, codPlanCodeT.Service.codPlanCodeService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of codDepartNameT.Interface.Service.IcodDepartNameService, codDepartNameT.Service.codDepartNameService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of codAccKindNameT.Interface.Service.IcodAccKindNameService, codAccKindNameT.Service.codAccKindNameService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of codBgtOriginT.Interface.Service.IcodBgtOriginService, codBgtOriginT.Service.codBgtOriginService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of codOutlayCodeT.Interface.Service.IcodOutlayCodeService, codOutlayCodeT.Service.codOutlayCodeService)(New Microsoft.Practices.Unity.InjectionConstructor())

        ' The mappings from here through codOutlayCodeT repeat mappings already registered above
        ' with identical arguments. A later unnamed registration for the same interface replaces
        ' the earlier one, so the effective mapping is unchanged. Removing either copy keeps the
        ' same behaviour, but removing both leaves the interface unresolvable.
        container.RegisterType(Of tsbApplyT.Interface.Service.ItsbApplyService, tsbApplyT.Service.tsbApplyService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of tsbApplyDtlT.Interface.Service.ItsbApplyDtlService, tsbApplyDtlT.Service.tsbApplyDtlService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of codPlanCodeT.Interface.Service.IcodPlanCodeService, codPlanCodeT.Service.codPlanCodeService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of codDepartNameT.Interface.Service.IcodDepartNameService, codDepartNameT.Service.codDepartNameService)(New Microsoft.Practices.Unity.InjectionConstructor())

        ' codAccKindNameT and codBgtOriginT are not repeated here, and their first registrations
        ' above stay in effect.
        container.RegisterType(Of codOutlayCodeT.Interface.Service.IcodOutlayCodeService, codOutlayCodeT.Service.codOutlayCodeService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of tsbUnfinishCauseT.Interface.Service.ItsbUnfinishCauseService, tsbUnfinishCauseT.Service.tsbUnfinishCauseService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of tsbMemoT.Interface.Service.ItsbMemoService, tsbMemoT.Service.tsbMemoService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of tsbDecideT.Interface.Service.ItsbDecideService, tsbDecideT.Service.tsbDecideService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbDecideDtlT.Interface.Service.ItsbDecideDtlService, tsbDecideDtlT.Service.tsbDecideDtlService)(New Microsoft.Practices.Unity.InjectionConstructor())

        'approved
        container.RegisterType(Of approved.Interface.Service.ItsbApplyService, approved.Service.tsbApplyService)(New Microsoft.Practices.Unity.InjectionConstructor())

        ' The approved service above is keyed by approved.Interface.Service.ItsbApplyService,
        ' which is separate from the tsbApplyT service interface registered earlier.
        container.RegisterType(Of tsbPayeeT.Interface.Service.ItsbPayeeService, tsbPayeeT.Service.tsbPayeeService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbCityAreaT.Interface.Service.ItsbCityAreaService, tsbCityAreaT.Service.tsbCityAreaService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbCityT.Interface.Service.ItsbCityService, tsbCityT.Service.tsbCityService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPayee1T.Interface.Service.ItsbPayee1Service, tsbPayee1T.Service.tsbPayee1Service)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPayeeGroupDataT.Interface.Service.ItsbPayeeGroupDataService, tsbPayeeGroupDataT.Service.tsbPayeeGroupDataService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPayeeGroupNameT.Interface.Service.ItsbPayeeGroupNameService, tsbPayeeGroupNameT.Service.tsbPayeeGroupNameService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPayeePayee1RELT.Interface.Service.ItsbPayeePayee1RELService, tsbPayeePayee1RELT.Service.tsbPayeePayee1RELService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPayeePropertyT.Interface.Service.ItsbPayeePropertyService, tsbPayeePropertyT.Service.tsbPayeePropertyService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPayeeRoleT.Interface.Service.ItsbPayeeRoleService, tsbPayeeRoleT.Service.tsbPayeeRoleService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPrePayDtlT.Interface.Service.ItsbPrePayDtlService, tsbPrePayDtlT.Service.tsbPrePayDtlService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPrePayT.Interface.Service.ItsbPrePayService, tsbPrePayT.Service.tsbPrePayService)(New Microsoft.Practices.Unity.InjectionConstructor())
        ' As with the repositories, the PrePay service interface is distinct from the tsbPrePayT
        ' one above, so both mappings coexist.
        container.RegisterType(Of PrePay.Interface.Service.ItsbPrePayService, PrePay.Service.tsbPrePayService)(New Microsoft.Practices.Unity.InjectionConstructor())
        'tsb_Pay專案
        container.RegisterType(Of tsbPayT.Interface.Service.ItsbPayService, tsbPayT.Service.tsbPayService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPayDtlT.Interface.Service.ItsbPayDtlService, tsbPayDtlT.Service.tsbPayDtlService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbPayOffsetT.Interface.Service.ItsbPayOffsetService, tsbPayOffsetT.Service.tsbPayOffsetService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbRptInputDataMT.Interface.Service.ItsbRptInputDataMService, tsbRptInputDataMT.Service.tsbRptInputDataMService)(New Microsoft.Practices.Unity.InjectionConstructor())
        container.RegisterType(Of tsbRptInputDataDtlT.Interface.Service.ItsbRptInputDataDtlService, tsbRptInputDataDtlT.Service.tsbRptInputDataDtlService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of Pay.Interface.Service.ItsbPayService, Pay.Service.tsbPayService)(New Microsoft.Practices.Unity.InjectionConstructor())

        ' Unlike its repository, this service interface is under RptInputData.Interface.Service,
        ' so the two namespaces for this feature differ by folder name.
        container.RegisterType(Of RptInputData.Interface.Service.ItsbRptInputDataMService, RptInputData.Service.tsbRptInputDataMService)(New Microsoft.Practices.Unity.InjectionConstructor())

        container.RegisterType(Of tsbInspectT.Interface.Service.ItsbInspectService, tsbInspectT.Service.tsbInspectService)(New Microsoft.Practices.Unity.InjectionConstructor())
        ' Once this last mapping is added and PostStart returns, every interface registered here
        ' can be resolved from the container attached to Application state.
        container.RegisterType(Of codBizNameT.Interface.Service.IcodBizNameService, codBizNameT.Service.codBizNameService)(New Microsoft.Practices.Unity.InjectionConstructor())
    End Sub

End Module
