' Defines the message pair for loading reinsurer broker names: the request carries an appraiser
' id, state id, county and zip, and the response returns a collection of ReinsurerBrokerName items
' with a success flag. The request's hooks run in sequence around each write and read. Blank
' strings are set to Nothing just before writing, so EmitDefaultValue drops them from the message.
' They are reset to String.Empty after writing and after reading, so code holding the object sees
' empty strings rather than Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrativeService.LoadReinsurerNames

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
		Public Sub New()
			MyBase.New()
		End Sub
		<DataMember(Name:="AppraiserId", EmitDefaultValue:=False)>
		Private m_AppraiserId As Integer
		Public Property AppraiserId As Integer
			Get
				Return m_AppraiserId
			End Get
			Set(value As Integer)
				m_AppraiserId = value
			End Set
		End Property
		<DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Private m_StateId As Integer
		Public Property StateId As Integer
			Get
				Return m_StateId
			End Get
			Set(value As Integer)
				m_StateId = value
			End Set
		End Property
		<DataMember(Name:="County", EmitDefaultValue:=False)>
		Private m_County As String
		Public Property County As String
			Get
				Return m_County
			End Get
			Set(value As String)
				m_County = value
			End Set
		End Property
		<DataMember(Name:="Zip", EmitDefaultValue:=False)>
		Private m_Zip As String
		Public Property Zip As String
			Get
				Return m_Zip
			End Get
			Set(value As String)
				m_Zip = value
			End Set
		End Property

		''' <summary>
		''' Whitespace-only values count as blank too, so a Zip of "  " is sent as no element at
		''' all.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' set all strings to null if they are empty to reduce message size
			If String.IsNullOrWhiteSpace(m_County) Then
				m_County = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_Zip) Then
				m_Zip = Nothing
			End If
		End Sub

		''' <summary>
		''' Without this reset the sender's own object would be left holding Nothing after the call;
		''' a whitespace-only Zip comes back as String.Empty, not its old value.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' set all strings to String.Empty if they are nothing to avoid having to deal with null
			If m_County Is Nothing Then
				m_County = String.Empty
			End If

			If m_Zip Is Nothing Then
				m_Zip = String.Empty
			End If
		End Sub

		''' <summary>
		''' Omitted members arrive as Nothing, so after this step a receiver cannot tell a value
		''' that was never set from one that was blank.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' set all strings to String.Empty if they are nothing to avoid having to deal with null
			If m_County Is Nothing Then
				m_County = String.Empty
			End If

			If m_Zip Is Nothing Then
				m_Zip = String.Empty
			End If
		End Sub

	End Class

	<DataContract()>
	<KnownType(GetType(ReinsurerBrokerName))>
	Public Class ResponseData
		Inherits ResponseDataBase
		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' No hook fills this in, so a Nothing collection is omitted and arrives as Nothing rather
		''' than as an empty collection.
		''' </summary>
		<DataMember(Name:="ReinsurerBrokerNames", EmitDefaultValue:=False)>
		Private m_ReinsurerBrokerNames As InsCollection(Of ReinsurerBrokerName)
		Public Property ReinsurerBrokerNames As InsCollection(Of ReinsurerBrokerName)
			Get
				Return m_ReinsurerBrokerNames
			End Get
			Set(value As InsCollection(Of ReinsurerBrokerName))
				m_ReinsurerBrokerNames = value
			End Set
		End Property
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class

	<MessageContract(WrapperName:="LoadReinsurerNames.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<MessageContract(WrapperName:="LoadReinsurerNames.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
