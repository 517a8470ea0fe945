' Defines the service message contracts for loading the book transfer plans of one agency. The
' request sends an Integer agency id, and the response returns a collection of
' AgencyBookTransferPlan items. The plan type is registered with KnownType. Unlike the lazy
' getters elsewhere, the response property hands back its field as stored, so it is Nothing when
' the service sent no collection. Callers must check for Nothing before enumerating it.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAgencyBookTransferPlans
''' <summary>
''' Request Contract for LoadAgencyBookTransferPlans
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' A zero id is omitted from the message and reads back as zero.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer

    ''' <summary>
    ''' Gets or sets AgencyId
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property AgencyId As Integer
    Get
        Return m_AgencyId
    End Get
    Set(ByVal value As Integer)
        m_AgencyId = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for LoadAgencyBookTransferPlans
''' </summary>
''' <remarks></remarks>
<DataContract(), KnownType(GetType(Objects.Policy.Agency.AgencyBookTransferPlan))>
Public Class ResponseData
	Inherits ResponseDataBase
    ''' <summary>
    ''' The wire name "AgencyBookTransferPlans" is what the contract matches on. Renaming the
    ''' private field leaves the message unchanged, but changing Name breaks clients using the old
    ''' element.
    ''' </summary>
    <DataMember(Name:="AgencyBookTransferPlans", EmitDefaultValue:=False)> Private m_AgencyBookTransferPlansCollection As InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPlan)
    ''' <summary>
    ''' Gets or sets AgencyBookTransferPlans
    ''' </summary>
    ''' <value>InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPlan)</value>
    ''' <returns>InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPlan)</returns>
    ''' <remarks></remarks>
    Public Property AgencyBookTransferPlans As InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPlan)
    Get
        ' No lazy creation here. If the element was absent, this returns Nothing.
        Return m_AgencyBookTransferPlansCollection
    End Get
    Set(ByVal value As InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPlan))
        m_AgencyBookTransferPlansCollection = value
    End Set
    End Property
    ''' <summary>
    ''' The three serialization callbacks are empty, so the collection is sent and received
    ''' untouched.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
End Class

''' <summary>
''' Request Contract for LoadAgencyBookTransferPlans
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadAgencyBookTransferPlans.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for LoadAgencyBookTransferPlans
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadAgencyBookTransferPlans.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
