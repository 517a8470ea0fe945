' Message contracts for loading listed claimants and pilots. RequestData carries claim control,
' policy, image and package part keys. ResponseData returns a lazily created InsCollection of
' DataItem rows. DataItem uses its serialization hooks to keep blank Name and Type text out of the
' output, while its getters show String.Empty in place of Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadListedClaimantsAndPilots

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer

		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Private m_PackagePartNum As Integer

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		Public Property PackagePartNum() As Integer
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Integer)
				m_PackagePartNum = value
			End Set
		End Property
	End Class

	<Serializable()> _
	<DataContract()> _
	Public Class DataItem
		Inherits InsObject

        ''' <summary>
        ''' Each field carries two names: the DataMember name used on the wire and a
        ''' DataFieldAttribute name, which can differ. For example, this field is Number on the wire
        ''' but is tagged Num.
        ''' </summary>
        <DataMember(Name:="Number", EmitDefaultValue:=False)> _
        <DataFieldAttribute("Num")> _
        Private m_Number As Integer

		<DataMember(Name:="Name", EmitDefaultValue:=False)> _
        <DataFieldAttribute("Name")> _
        Private m_Name As String

		<DataMember(Name:="Type", EmitDefaultValue:=False)> _
        <DataFieldAttribute("Type")> _
         Private m_Type As String

        <DataMember(Name:="ExcludedDscr", EmitDefaultValue:=False)> _
        <DataFieldAttribute("excluded_dscr")> _
        Private m_ExcludedDscr As String

        <DataMember(Name:="DisplayAsExcluded", EmitDefaultValue:=False)> _
        <DataFieldAttribute("display_as_excluded")> _
        Private m_DisplayAsExcluded As Boolean

		Public Property Number() As Integer
			Get
				Return m_Number
			End Get
			Set(value As Integer)
				m_Number = value
			End Set
		End Property

		Public Property Name() As String
			Get
				' Reading the property replaces a Nothing field with String.Empty in place, so
				' after the first read the field itself is no longer Nothing.
				If m_Name Is Nothing Then
					m_Name = String.Empty
				End If
				Return m_Name
			End Get
			Set(value As String)
				m_Name = value
			End Set
		End Property

		Public Property Type() As String
			Get
				If m_Type Is Nothing Then
					m_Type = String.Empty
				End If
				Return m_Type
			End Get
			Set(value As String)
				m_Type = value
			End Set
		End Property

        ''' <summary>
        ''' The serialization hooks do not cover this field. Once this getter has turned Nothing
        ''' into String.Empty, an empty ExcludedDscr element is written, unlike an empty Name or
        ''' Type.
        ''' </summary>
        Public Property ExcludedDscr() As String
            Get
                If m_ExcludedDscr Is Nothing Then
                    m_ExcludedDscr = String.Empty
                End If
                Return m_ExcludedDscr
            End Get
            Set(value As String)
                m_ExcludedDscr = value
            End Set
        End Property

        Public Property DisplayAsExcluded() As Boolean
            Get
                Return m_DisplayAsExcluded
            End Get
            Set(value As Boolean)
                m_DisplayAsExcluded = value
            End Set
        End Property

		''' <summary>
		''' Blank text is set to Nothing so that EmitDefaultValue drops it. For example, a Name of "
		''' " or "" becomes Nothing, and no Name element is written.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
			If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
		End Sub

		''' <summary>
		''' This runs after writing and puts String.Empty back, so the object returns to the
		''' non-Nothing state its getters present. A Name of "  " comes back as "", not as the
		''' original spaces.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_Type Is Nothing Then m_Type = String.Empty
		End Sub

		''' <summary>
		''' Members missing from the incoming message stay Nothing after reading. This step turns
		''' them into String.Empty to match the getters.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_Name Is Nothing Then m_Name = String.Empty
			If m_Type Is Nothing Then m_Type = String.Empty
		End Sub
	End Class

	<DataContract()> _
	<KnownType(GetType(DataItem))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
		Private m_DataItems As InsCollection(Of DataItem)

		''' <summary>
		''' The property is read-only, so callers add to the returned collection instead of
		''' replacing it, and the serializer fills the field directly. Reading it once creates an
		''' empty collection, which is then written as an empty element rather than left out.
		''' </summary>
		Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
			Get
				If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of DataItem)
				Return m_DataItems
			End Get
		End Property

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

	<MessageContract(WrapperName:="LoadListedClaimantsAndPilots.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadListedClaimantsAndPilots.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
