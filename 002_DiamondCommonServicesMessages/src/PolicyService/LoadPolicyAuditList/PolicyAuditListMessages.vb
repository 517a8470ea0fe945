#Region " Imports "

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

Namespace PolicyService.LoadPolicyAuditList
''' <summary>
''' Request to load the audit list of one policy. It may narrow by renewal version and audit number.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Private Variables "

	''' <summary>
	''' Holds the property policy ID.
	''' </summary>
	<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
	Private m_PolicyId As Int32

	''' <summary>
	''' Holds the Renewal Version.
	''' </summary>
	<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
	Private m_RenewalVer As Int32

	''' <summary>
	''' Holds the Policy Audit Number.
	''' </summary>
	<DataMember(Name:="PolicyAuditNum", EmitDefaultValue:=False)>
	Private m_PolicyAuditNum As Int32

#End Region

#Region " Public Properties "
	''' <summary>
	''' Gets or sets the PolicyId.
	''' </summary>
	''' <value>The property data.</value>
	Public Property PolicyId() As Int32
		Set(value As Int32)
			m_PolicyId = value
		End Set
		Get
			Return m_PolicyId
		End Get
	End Property

	''' <summary>
	''' Gets or sets the RenewalVer.
	''' </summary>
	''' <value>The property data.</value>
	Public Property RenewalVer() As Int32
		Set(value As Int32)
			m_RenewalVer = value
		End Set
		Get
			Return m_RenewalVer
		End Get
	End Property

	''' <summary>
	''' Gets or sets the PolicyAuditNum.
	''' </summary>
	''' <value>The property data.</value>
	Public Property PolicyAuditNum() As Int32
		Set(value As Int32)
			m_PolicyAuditNum = value
		End Set
		Get
			Return m_PolicyAuditNum
		End Get
	End Property

#End Region

End Class

''' <summary>
''' Response holding the audit list entries.
''' </summary>
<DataContract(), KnownType(GetType(PolicyAuditList))>
Public Class ResponseData
    Inherits InsObject

#Region " Private Variables "

	'''' <summary>
	'''' Holds the response data.
	'''' </summary>
	<DataMember(Name:="Items", EmitDefaultValue:=False)>
	Private m_Items As InsCollection(Of PolicyAuditList)

#End Region

#Region " Public Properties "

	''' <summary>
	''' Gets the items.
	''' </summary>
	''' <value>The property data.</value>
	Public ReadOnly Property Items() As InsCollection(Of PolicyAuditList)
		Get
			' Items is created on first read, so callers get an empty collection rather than
			' Nothing.
			If (m_Items Is Nothing) Then
				m_Items = New InsCollection(Of PolicyAuditList)()
			End If
			Return m_Items
		End Get
	End Property

	''' <summary>
	''' The serialization hooks have empty bodies.
	''' </summary>
	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
	End Sub

#End Region

End Class

''' <summary>
''' The wrapper name is part of the wire contract, and both ends must use the same one.
''' </summary>
<MessageContract(WrapperName:="LoadPolicyAuditList.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="LoadPolicyAuditList.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class

End Namespace
