' Registers every AutoMapper profile the application uses into the static Mapper configuration in
' one Initialize call. Each profile type is created by AutoMapper and adds its own maps, so type
' conversions made through the static Mapper elsewhere work only for the types covered by a
' profile listed here.
Imports AutoMapper

Public Module AutoMapperConfig
	''' <summary>
	''' Must run before any code maps through the static Mapper; the mapping configuration is built
	''' from exactly the profiles added inside this one lambda.
	''' </summary>
	Public Sub Initialize()

		' The lambda receives the configuration under construction, and each AddProfile call
		' registers one profile type, which AutoMapper instantiates through its parameterless
		' constructor.
		Mapper.Initialize(Sub(x)
							  x.AddProfile(Of tsbApplyT.Interface.AutoMapperProfile.tsbApplyProfile)()
							  x.AddProfile(Of tsbApplyDtlT.Interface.AutoMapperProfile.tsbApplyDtlProfile)()
							  x.AddProfile(Of codPlanCodeT.Interface.AutoMapperProfile.codPlanCodeProfile)()
							  x.AddProfile(Of codDepartNameT.Interface.AutoMapperProfile.codDepartNameProfile)()
							  x.AddProfile(Of codAccKindNameT.Interface.AutoMapperProfile.codAccKindNameProfile)()
							  x.AddProfile(Of codBgtOriginT.Interface.AutoMapperProfile.codBgtOriginProfile)()
							  x.AddProfile(Of codOutlayCodeT.Interface.AutoMapperProfile.codOutlayCodeProfile)()
							  x.AddProfile(Of tsbUnfinishCauseT.Interface.AutoMapperProfile.tsbUnfinishCauseProfile)()
							  x.AddProfile(Of tsbMemoT.Interface.AutoMapperProfile.tsbMemoProfile)()
							  x.AddProfile(Of tsbDecideT.Interface.AutoMapperProfile.tsbDecideProfile)()
							  x.AddProfile(Of tsbDecideDtlT.Interface.AutoMapperProfile.tsbDecideDtlProfile)()
							  ' Same class name as the first profile but in a different namespace,
							  ' so it is a distinct type and is registered separately.
							  x.AddProfile(Of approved.Interface.AutoMapperProfile.tsbApplyProfile)()
							  x.AddProfile(Of tsbPayeeT.Interface.AutoMapperProfile.tsbPayeeProfile)()
							  x.AddProfile(Of tsbCityAreaT.Interface.AutoMapperProfile.tsbCityAreaProfile)()
							  x.AddProfile(Of tsbCityT.Interface.AutoMapperProfile.tsbCityProfile)()
							  x.AddProfile(Of tsbPayee1T.Interface.AutoMapperProfile.tsbPayee1Profile)()

							  x.AddProfile(Of tsbPayeeGroupDataT.Interface.AutoMapperProfile.tsbPayeeGroupDataProfile)()
							  x.AddProfile(Of tsbPayeeGroupNameT.Interface.AutoMapperProfile.tsbPayeeGroupNameProfile)()
							  x.AddProfile(Of tsbPayeePayee1RELT.Interface.AutoMapperProfile.tsbPayeePayee1RELProfile)()
							  x.AddProfile(Of tsbPayeePropertyT.Interface.AutoMapperProfile.tsbPayeePropertyProfile)()
							  x.AddProfile(Of tsbPayeeRoleT.Interface.AutoMapperProfile.tsbPayeeRoleProfile)()

							  x.AddProfile(Of tsbPrePayT.Interface.AutoMapperProfile.tsbPrePayProfile)()
							  x.AddProfile(Of tsbPrePayDtlT.Interface.AutoMapperProfile.tsbPrePayDtlProfile)()
							  ' Another same-named profile from a different namespace, registered
							  ' as its own type.
							  x.AddProfile(Of PrePay.Interface.AutoMapperProfile.tsbPrePayProfile)()

							  x.AddProfile(Of tsbPayT.Interface.AutoMapperProfile.tsbPayProfile)()
							  x.AddProfile(Of tsbPayDtlT.Interface.AutoMapperProfile.tsbPayDtlProfile)()
							  x.AddProfile(Of tsbPayOffsetT.Interface.AutoMapperProfile.tsbPayOffsetProfile)()

							  x.AddProfile(Of tsbRptInputDataDtlT.Interface.AutoMapperProfile.tsbRptInputDataDtlProfile)()
							  x.AddProfile(Of tsbRptInputDataMT.Interface.AutoMapperProfile.tsbRptInputDataMProfile)()
							  ' Shares the class name with the earlier pay profile but lives in
							  ' the Pay namespace, so both are added.
							  x.AddProfile(Of Pay.Interface.AutoMapperProfile.tsbPayProfile)()
							  ' Distinct from the report input master profile above because its
							  ' namespace differs.
							  x.AddProfile(Of RptInputData.Interface.AutoMapperProfile.tsbRptInputDataMProfile)()

							  x.AddProfile(Of tsbInspectT.Interface.AutoMapperProfile.tsbInspectProfile)()

							  x.AddProfile(Of codBizNameT.Interface.AutoMapperProfile.codBizNameProfile)()
						  End Sub)

	End Sub
End Module
