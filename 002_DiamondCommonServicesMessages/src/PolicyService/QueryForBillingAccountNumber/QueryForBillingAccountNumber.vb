' Queries by billing account number: the request carries the number and the response returns a
' collection of quick-lookup results. DataItem is a separate contract holding arrays of billing
' account ids and policy numbers. Like the request, it uses serialization callbacks so empty
' values are dropped on the wire yet never left as Nothing in memory. The response collection is
' created on first read, so callers always get a collection, and Request and Response wrap the
' data classes in message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.QueryForBillingAccountNumber
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		<DataMember(Name:="BillingAccountNumber", EmitDefaultValue:=False)> _
		Private m_BillingAccountNumber As String

		Public Property BillingAccountNumber() As String
			Get
				Return m_BillingAccountNumber
			End Get

			Set(value As String)
				m_BillingAccountNumber = value
			End Set
		End Property

#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

		''' <summary>
		''' An empty or whitespace-only number becomes Nothing so it is omitted; for example "  " is
		''' sent as no BillingAccountNumber element.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_BillingAccountNumber) Then m_BillingAccountNumber = Nothing
		End Sub

		''' <summary>
		''' After writing, and likewise after reading below, Nothing becomes an empty string, so
		''' callers never get Nothing from BillingAccountNumber.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_BillingAccountNumber Is Nothing Then m_BillingAccountNumber = String.Empty
		End Sub

		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_BillingAccountNumber Is Nothing Then m_BillingAccountNumber = String.Empty
		End Sub

	End Class

	<DataContract()> _
	Public Class DataItem
		Inherits Objects.InsObject

#Region "Constructors"
#End Region

#Region "Properties"
		''' <summary>
		''' The wire name is BillingAccountId while the field and property are plural; peers must
		''' match the Name argument, not the property name.
		''' </summary>
		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
		Private m_BillingAccountIds As String()

		Public Property BillingAccountIds() As String()
			Get
				Return m_BillingAccountIds
			End Get

			Set(value As String())
				m_BillingAccountIds = value
			End Set
		End Property

		<DataMember(Name:="PolicyNumbers", EmitDefaultValue:=False)> _
		Private m_PolicyNumbers As String()

		Public Property PolicyNumbers() As String()
			Get
				Return m_PolicyNumbers
			End Get

			Set(value As String())
				m_PolicyNumbers = value
			End Set
		End Property
#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

		''' <summary>
		''' Zero-length arrays are set to Nothing so they are omitted; for example an empty
		''' BillingAccountIds sends no element, while PolicyNumbers with two entries is sent
		''' unchanged.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_BillingAccountIds IsNot Nothing AndAlso m_BillingAccountIds.Count = 0 Then m_BillingAccountIds = Nothing
			If m_PolicyNumbers IsNot Nothing AndAlso m_PolicyNumbers.Count = 0 Then m_PolicyNumbers = Nothing
		End Sub

		''' <summary>
		''' Any array that is Nothing after writing becomes a new empty array, including one that
		''' was already Nothing before serialization began.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_BillingAccountIds Is Nothing Then m_BillingAccountIds = New String() {}
			If m_PolicyNumbers Is Nothing Then m_PolicyNumbers = New String() {}
		End Sub

		''' <summary>
		''' A missing element yields an empty array instead of Nothing, so callers can loop over
		''' both arrays without a null check.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_BillingAccountIds Is Nothing Then m_BillingAccountIds = New String() {}
			If m_PolicyNumbers Is Nothing Then m_PolicyNumbers = New String() {}
		End Sub

	End Class

	<DataContract(), KnownType(GetType(Diamond.Common.Objects.Policy.QuickLookup))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		''' <summary>
		''' The wire name is QuickLookup, not DataItems, so peers must match QuickLookup.
		''' </summary>
		<DataMember(Name:="QuickLookup", EmitDefaultValue:=False)> _
		Private m_QuickLookup As Objects.InsCollection(Of Diamond.Common.Objects.Policy.QuickLookup)

		Public Property DataItems() As Objects.InsCollection(Of Diamond.Common.Objects.Policy.QuickLookup)
			Get
				' Creating the collection on demand means DataItems never returns Nothing, even
				' when the response had no QuickLookup element; once read, the field is no longer
				' Nothing and will be serialized.
				If m_QuickLookup Is Nothing Then m_QuickLookup = New Objects.InsCollection(Of Diamond.Common.Objects.Policy.QuickLookup)
				Return m_QuickLookup
			End Get

			Set(value As Objects.InsCollection(Of Diamond.Common.Objects.Policy.QuickLookup))
				m_QuickLookup = value
			End Set
		End Property

#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		End Sub

		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="QueryForBillingAccountNumber.Request")> _
	Public Class Request
		Inherits Common.Services.Messages.RequestBase(Of RequestData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

	<MessageContract(WrapperName:="QueryForBillingAccountNumber.Response")> _
	Public Class Response
		Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

End Namespace
