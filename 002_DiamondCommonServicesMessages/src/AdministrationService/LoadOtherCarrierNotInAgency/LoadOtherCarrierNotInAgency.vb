' Defines the service message contracts for loading the other-carrier list items associated with
' an agency id. The request sends an Integer agency id, and the response returns a collection of
' AgencyOtherCarrierListItem, registered with KnownType. The response property returns its field
' directly without lazy creation, so it is Nothing when the service omitted the collection. The
' serialization callbacks are empty, so the collection is neither normalised nor replaced during
' transfer.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadOtherCarrierNotInAgency
''' <summary>
''' Request Contract for LoadOtherCarrierNotInAgency
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

    ''' <summary>
    ''' A zero id is left out of the message and reads back as zero.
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
''' Response Contract for LoadOtherCarrierNotInAgency
''' </summary>
''' <remarks></remarks>
<DataContract(), KnownType(GetType(Objects.Policy.Agency.AgencyOtherCarrierListItem))>
Public Class ResponseData
	Inherits ResponseDataBase
    ''' <summary>
    ''' The wire name is "AgencyOtherCarrierNotInAgency", while the field is named
    ''' m_LoadOtherCarrierNotInAgency. Only the Name string affects the message.
    ''' </summary>
    <DataMember(Name:="AgencyOtherCarrierNotInAgency", EmitDefaultValue:=False)> Private m_LoadOtherCarrierNotInAgency As InsCollection(Of Objects.Policy.Agency.AgencyOtherCarrierListItem)
    ''' <summary>
    ''' Gets or sets AgencyOtherCarrierNotInAgency
    ''' </summary>
    ''' <value>InsCollection(Of Objects.Policy.Agency.AgencyOtherCarrierListItem)</value>
    ''' <returns>InsCollection(Of Objects.Policy.Agency.AgencyOtherCarrierListItem)</returns>
    ''' <remarks></remarks>
    Public Property AgencyOtherCarrierNotInAgency As InsCollection(Of Objects.Policy.Agency.AgencyOtherCarrierListItem)
    Get
        ' Can return Nothing, since nothing here creates an empty collection.
        Return m_LoadOtherCarrierNotInAgency
    End Get
    Set(ByVal value As InsCollection(Of Objects.Policy.Agency.AgencyOtherCarrierListItem))
        m_LoadOtherCarrierNotInAgency = value
    End Set
    End Property
    ''' <summary>
    ''' Empty hooks that leave the collection untouched before and after serialization.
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
''' Request Contract for LoadOtherCarrierNotInAgency
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadOtherCarrierNotInAgency.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for LoadOtherCarrierNotInAgency
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="LoadOtherCarrierNotInAgency.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
