' Defines four message pairs, in separate namespaces, for saving and loading a policy's filing
' info and filing history. Each save request carries a PolicyId and one item, and its response
' returns an item with a Success flag. Each load request carries a PolicyId, and its response
' returns a lazily created collection plus a maximum number. The response payloads derive from
' InsObject rather than ResponseDataBase, each registers its item type as a known type, and
' Request and Response wrap them under wrapper names that match the namespace.
#Region " Option Statements "

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region " Imports "

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services
Imports Diamond.Common.Utility

Imports System.Runtime.Serialization
Imports System.ServiceModel

#End Region

#Region " SaveFilingInfo "

Namespace PolicyService.SaveFilingInfo
	''' <summary>
	''' Save request for one FilingInfo on a policy.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Private Variables "

		''' <summary>
		''' A PolicyId of 0 is omitted from the message and reads back as 0, so the receiver cannot
		''' tell zero from unset.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Int32

		''' <summary>
		''' The FilingInfo to save. Nothing is omitted from the message and reads back as Nothing.
		''' </summary>
		<DataMember(Name:="Item", EmitDefaultValue:=False)>
		Private m_Item As FilingInfo

#End Region

#Region " Public Methods "

#End Region

#Region " Public Properties "
		''' <summary>
		''' Gets or sets the PolicyId.
		''' </summary>
		''' <value>The PolicyId.</value>
		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(value As Int32)
				m_PolicyId = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the FilingInfo.
		''' </summary>
		''' <value>The FilingInfo.</value>
		Public Property Item() As FilingInfo
			Get
				Return m_Item
			End Get
			Set(value As FilingInfo)
				m_Item = value
			End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' Returns a FilingInfo of its own beside Success, held in a field distinct from the request's
	''' item.
	''' </summary>
	<DataContract(), KnownType(GetType(FilingInfo))>
	Public Class ResponseData
		Inherits InsObject

#Region " Private Data Members "

		''' <summary>
		''' Success defaults to False, and False is not emitted, so a receiver sees False both when
		''' the flag is False and when it was never set.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="Item", EmitDefaultValue:=False)>
		Private m_Item As FilingInfo


#End Region

#Region " Public Properties "

		''' <summary>
		''' Gets or sets the success.
		''' </summary>
		''' <value>The success.</value>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Item.
		''' </summary>
		''' <value>The Item.</value>
		Public Property Item() As FilingInfo
			Get
				Return m_Item
			End Get
			Set(value As FilingInfo)
				m_Item = value
			End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' Request and Response wrap the save payloads under the SaveFilingInfo wrapper names.
	''' </summary>
	<MessageContract(WrapperName:="SaveFilingInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="SaveFilingInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace

#End Region

#Region " LoadFilingInfo "
Namespace PolicyService.LoadFilingInfo

	''' <summary>
	''' Load request for filing info: it carries the PolicyId to load and an
	''' IgnoreFilingRequiredType switch.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Private Variables "

		''' <summary>
		''' Holds the PolicyID.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Int32

		''' <summary>
		''' True is sent as true, while False is omitted and reads back as False, so a default
		''' request leaves the switch off.
		''' </summary>
		<DataMember(Name:="IgnoreFilingRequiredType", EmitDefaultValue:=False)>
		Private m_IgnoreFilingRequiredType As Boolean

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

		Public Property IgnoreFilingRequiredType() As Boolean
			Set(value As Boolean)
				Me.m_IgnoreFilingRequiredType = value
			End Set
			Get
				Return Me.m_IgnoreFilingRequiredType
			End Get
		End Property

#End Region

	End Class

	''' <summary>
	''' Load response for filing info; unlike the save response, it has no Success member.
	''' </summary>
	<DataContract(), KnownType(GetType(FilingInfo))>
	Public Class ResponseData
		Inherits InsObject

#Region " Private Variables "

		'''' <summary>
		'''' Holds the FilingInfo data.
		'''' </summary>
		<DataMember(Name:="Items", EmitDefaultValue:=False)>
		Private m_Items As InsCollection(Of FilingInfo)

		''' <summary>
		''' A maximum number returned with the list. A value of 0 is omitted and reads back as 0.
		''' </summary>
		<DataMember(Name:="FilingInfoMaxNum", EmitDefaultValue:=False)>
		Private m_FilingInfoMaxNum As Int32

		''' <summary>
		''' The current policy image number is returned beside the items. Like the other integers, 0
		''' is not emitted.
		''' </summary>
		<DataMember(Name:="CurrentPolicyImageNum", EmitDefaultValue:=False)>
		Private m_CurrentPolicyImageNum As Int32

#End Region

#Region " Public Properties "
		''' <summary>
		''' Gets the FilingInfo items.
		''' </summary>
		''' <value>The property data.</value>
		Public ReadOnly Property Items() As InsCollection(Of FilingInfo)
			Get
				' Created on first read so callers can add to Items without a setter. After that
				' first read, an empty collection is serialized rather than omitted.
				If (m_Items Is Nothing) Then
					m_Items = New InsCollection(Of FilingInfo)()
				End If
				Return m_Items
			End Get
		End Property

		Public Property FilingInfoMaxNum() As Int32
			Get
				Return m_FilingInfoMaxNum
			End Get
			Set(ByVal Value As Int32)
				m_FilingInfoMaxNum = Value
			End Set
		End Property

		Public Property CurrentPolicyImageNum() As Int32
			Get
				Return m_CurrentPolicyImageNum
			End Get
			Set(ByVal Value As Int32)
				m_CurrentPolicyImageNum = Value
			End Set
		End Property

		''' <summary>
		''' The three callbacks are empty and leave the response unchanged.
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
	''' The wrapper names LoadFilingInfo.Request and LoadFilingInfo.Response set the message element
	''' names, so renaming them changes what appears on the wire.
	''' </summary>
	<MessageContract(WrapperName:="LoadFilingInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadFilingInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace

#End Region


#Region " SaveFilingHistory "

Namespace PolicyService.SaveFilingHistory
	''' <summary>
	''' Has the same shape as the SaveFilingInfo request, but carries a FilingHistory item.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Private Variables "

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Int32

		''' <summary>
		''' The FilingHistory to save. Nothing is left out of the message.
		''' </summary>
		<DataMember(Name:="Item", EmitDefaultValue:=False)>
		Private m_Item As FilingHistory

#End Region

#Region " Public Methods "

#End Region

#Region " Public Properties "
		''' <summary>
		''' Gets or sets the PolicyId.
		''' </summary>
		''' <value>The PolicyId.</value>
		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(value As Int32)
				m_PolicyId = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the FilingHistory.
		''' </summary>
		''' <value>The FilingHistory.</value>
		Public Property Item() As FilingHistory
			Get
				Return m_Item
			End Get
			Set(value As FilingHistory)
				m_Item = value
			End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' Mirrors the SaveFilingInfo response by returning a FilingHistory together with Success.
	''' </summary>
	<DataContract(), KnownType(GetType(FilingHistory))>
	Public Class ResponseData
		Inherits InsObject

#Region " Private Data Members "

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		<DataMember(Name:="Item", EmitDefaultValue:=False)>
		Private m_Item As FilingHistory


#End Region

#Region " Public Properties "

		''' <summary>
		''' Gets or sets the success.
		''' </summary>
		''' <value>The success.</value>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Item.
		''' </summary>
		''' <value>The Item.</value>
		Public Property Item() As FilingHistory
			Get
				Return m_Item
			End Get
			Set(value As FilingHistory)
				m_Item = value
			End Set
		End Property

#End Region

	End Class

	<MessageContract(WrapperName:="SaveFilingHistory.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="SaveFilingHistory.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace

#End Region

#Region " LoadFilingHistory "
Namespace PolicyService.LoadFilingHistory

	''' <summary>
	''' The filing history load request takes only a PolicyId and has no IgnoreFilingRequiredType
	''' counterpart.
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Private Variables "

		''' <summary>
		''' Holds the PolicyID.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Int32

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

#End Region

	End Class

	''' <summary>
	''' Load response for filing history; compared with the filing info load response, it has no
	''' CurrentPolicyImageNum.
	''' </summary>
	<DataContract(), KnownType(GetType(FilingHistory))>
	Public Class ResponseData
		Inherits InsObject

#Region " Private Variables "

		'''' <summary>
		'''' Holds the FilingHistory data.
		'''' </summary>
		<DataMember(Name:="Items", EmitDefaultValue:=False)>
		Private m_Items As InsCollection(Of FilingHistory)

		''' <summary>
		''' Returned with the history list. A value of 0 is not emitted.
		''' </summary>
		<DataMember(Name:="FilingHistoryMaxNum", EmitDefaultValue:=False)>
		Private m_FilingHistoryMaxNum As Int32

#End Region

#Region " Public Properties "
		''' <summary>
		''' Gets the FilingHistory items.
		''' </summary>
		''' <value>The property data.</value>
		Public ReadOnly Property Items() As InsCollection(Of FilingHistory)
			Get
				' Uses the same lazy creation as the filing info Items getter: it never returns
				' Nothing to callers, and once read it is serialized empty rather than omitted.
				If (m_Items Is Nothing) Then
					m_Items = New InsCollection(Of FilingHistory)()
				End If
				Return m_Items
			End Get
		End Property

		Public Property FilingHistoryMaxNum() As Int32
			Get
				Return m_FilingHistoryMaxNum
			End Get
			Set(ByVal Value As Int32)
				m_FilingHistoryMaxNum = Value
			End Set
		End Property

		''' <summary>
		''' These callbacks are empty; the serializer calls them and they have no effect.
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

	<MessageContract(WrapperName:="LoadFilingHistory.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	''' <summary>
	''' Wraps the filing history load payload under the LoadFilingHistory.Response element name.
	''' </summary>
	<MessageContract(WrapperName:="LoadFilingHistory.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace

#End Region
