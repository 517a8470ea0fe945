Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyProducers

    ''' <summary>
    ''' False for IncludeLicenseInformation and MinValue for EffectiveDate are the type defaults, so
    ''' neither is written. The receiver still gets False and MinValue, which keeps the no-license,
    ''' current-effectivity behaviour described in the remarks.
    ''' </summary>
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' EmitDefaultValue False drops an AgencyId of 0, so the receiver cannot tell 0 from no id.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

        ''' <summary>
        ''' If true, the load will join the PROD table with the PRLIC to include licensing information for each producer.
        ''' </summary>
        ''' <remarks>Leave this property false unless you need the license information, since joining this table into the query may result in a performance hit for the AdministrationService service.</remarks>
        <DataMember(Name:="IncludeLicenseInformation", EmitDefaultValue:=False)> Public Property IncludeLicenseInformation As Boolean


        ''' <summary>
        ''' The date used for selecting a valid effectivity record and license record. The default value is MinValue.
        ''' </summary>
        ''' <remarks>When using this property for selecting an effectivity record, the system will select the latest effectivity record that is before or equals the date given for this property. 
        ''' The default value is MinValue. When the current date is given or MinValue is given, the system will always select the current effectivity record if it exists. This leaves the
        ''' old behavior of the system to select effectivity record mentioned above untouched. If a date is given on this parameter and if there are multiple effectivity records, the system
        ''' will select the correct effectivity record depends on the date given.
        ''' For license record, the system can also select the latest license record that is before or equals the date given for this property.</remarks>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Public Property EffectiveDate As Date


    End Class

    ''' <summary>
    ''' AgencyProducers has no initializer and is omitted when Nothing. A receiver may therefore get
    ''' Nothing rather than an empty collection, so check for it before iterating.
    ''' </summary>
    <KnownType(GetType(AgencyProducer))> <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AgencyProducers", EmitDefaultValue:=False)> Public Property AgencyProducers As InsCollection(Of AgencyProducer)

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgencyProducers.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgencyProducers.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
