' Defines the service message contracts for loading the policies tied to an agency book transfer
' plan. The request identifies both the agency and the plan by Integer ids, and the response
' returns a collection of AgencyBookTransferPolicy items, registered with KnownType. The response
' property returns its field as stored and creates nothing. The collection is therefore Nothing
' whenever the service omitted it, and readers must test for Nothing. The three serialization
' callbacks on the response are empty.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAgencyBookTransferPolicies
''' <summary>
''' Request Contract for LoadAgencyBookTransferPolicies
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' Zero ids are omitted from the message and read back as zero.
    ''' </summary>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
    ''' <summary>
    ''' Same zero-omission rule as the agency id: an unset plan id arrives as zero.
    ''' </summary>
    <DataMember(Name:="AgencyBookTransferPlanId", EmitDefaultValue:=False)> Private m_AgencyBookTransferPlanId As Integer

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
    
    ''' <summary>
    ''' Gets or sets AgencyBookTransferPlanId
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property AgencyBookTransferPlanId As Integer
    Get
        Return m_AgencyBookTransferPlanId
    End Get
    Set(ByVal value As Integer)
        m_AgencyBookTransferPlanId = value
    End Set
    End Property
    
End Class

''' <summary>
''' Response Contract for LoadAgencyBookTransferPolicies
''' </summary>
''' <remarks></remarks>
<DataContract(), KnownType(GetType(Objects.Policy.Agency.AgencyBookTransferPolicy))>
Public Class ResponseData
	Inherits ResponseDataBase
    ''' <summary>
    ''' The wire name "AgencyBookTransferPolicylink" differs from the property name. Both sender and
    ''' receiver match on this Name string, so it must stay identical on each side for the
    ''' collection to round-trip.
    ''' </summary>
    <DataMember(Name:="AgencyBookTransferPolicylink", EmitDefaultValue:=False)> Private m_AgencyBookTransferPolicies As InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPolicy)
    ''' <summary>
    ''' Gets or sets AgencyBookTransferPolicies
    ''' </summary>
    ''' <value>InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPolicy)</value>
    ''' <returns>InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPolicy)</returns>
    ''' <remarks></remarks>
    Public Property AgencyBookTransferPolicies As InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPolicy)
    Get
        ' Returns Nothing when the message had no policy element. No empty collection is created.
        Return m_AgencyBookTransferPolicies
    End Get
    Set(ByVal value As InsCollection(Of Objects.Policy.Agency.AgencyBookTransferPolicy))
        m_AgencyBookTransferPolicies = value
    End Set
    End Property
    ''' <summary>
    ''' These callbacks run before writing, after writing and after reading, and currently change
    ''' nothing.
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
''' Request Contract for LoadAgencyBookTransferPolicies
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadAgencyBookTransferPolicies.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for LoadAgencyBookTransferPolicies
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadAgencyBookTransferPolicies.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
