' Represents a LiabilityDetail row together with its LiabilityDetailItems collection. Scalar
' properties read their protected field and write through SetFieldValue under the DataMember name.
' UnitNum and DisplayNum serve IPDetObjWithDisplayNum, and LinkNumber serves IObjWithLinkNumber.
' The item collection is both a DataMember, so it travels in the data contract, and a named entry
' in the lazily built Children object, which reads and replaces it through lambdas. The
' serialization callbacks turn blank LinkNumber and Operations into Nothing for the write, then
' back into String.Empty after writing and after reading.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.ComponentModel
Namespace Objects.Policy

	''' <summary>
	''' This class represents the LiabilityDetail table in the database and its Liability Detail Number column.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<Serializable()>
	<KnownType(GetType(LiabilityDetailItem))>
	<DataTable("Connection_Company", "LiabilityDetail", "", "policy_id", "policyimage_num", "liabilitydetail_num")>
	Partial Public Class LiabilityDetail
		Inherits Diamond.Common.Objects.InsPolicyDetailTableObject
		Implements Diamond.Common.Objects.Interfaces.IPDetObjWithDisplayNum, Diamond.Common.Objects.Interfaces.IObjWithLinkNumber

		Public Sub New()
		End Sub
		''' <summary>
		''' Sets the category through the property setter rather than the field, so the assignment
		''' goes through SetFieldValue like any later change.
		''' </summary>
		Public Sub New(ByVal liabilityDetailCategoryTypeID As Integer)
			MyBase.New()

			Me.LiabilityDetailCategoryTypeID = liabilityDetailCategoryTypeID
		End Sub

		''' <summary>
		''' Must match the DataMember name and the SetFieldValue name used for m_LiabilityDetailNum.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithDisplayNum.ParentUnitNumPropertyName
			Return "LiabilityDetailNum"
		End Function

		''' <summary>
		''' Must match the DataField column of m_LiabilityDetailNum, which is also the last key
		''' column in the DataTable attribute.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithDisplayNum.ParentUnitNumFieldName
			Return "liabilitydetail_num"
		End Function

#Region "Fields"
		''' <summary>
		''' Neither serialized nor a DataMember, so a deserialized object starts with Nothing here,
		''' and Children rebuilds the object on its next read.
		''' </summary>
		<NonSerialized> _
		Private m_Children As Children(Of LiabilityDetail)
		<DataField("liabilitydetail_num")>
		<DataMember(EmitDefaultValue:=False, Name:="LiabilityDetailNum")> _
		Protected m_LiabilityDetailNum As IdValue
		<DataField("liabilitydetail_display_num")>
		<DataMember(EmitDefaultValue:=False, Name:="LiabilityDetailDisplayNum")> _
		Protected m_LiabilityDetailDisplayNum As Integer
		<DataField("liabilitydetailcategorytype_id")>
		<DataMember(EmitDefaultValue:=False, Name:="LiabilityDetailCategoryTypeID")> _
		Protected m_LiabilityDetailCategoryTypeID As Integer
		<DataField("linknumber")>
		<DataMember(EmitDefaultValue:=False, Name:="LinkNumber")> _
		Protected m_LinkNumber As String = ""
		<DataField("operations")>
		<DataMember(EmitDefaultValue:=False, Name:="Operations")> _
		Protected m_Operations As String = ""
		<DataField("number_um_autos")>
		<DataMember(EmitDefaultValue:=False, Name:="NumberUMAutos")> _
		Protected m_NumberUMAutos As Integer = 0
		<DataField("premium_fullterm")>
		<DataMember(EmitDefaultValue:=False, Name:="FullTermPremium")> _
		Protected m_FullTermPremium As Decimal = 0
		<DataField("manuallyrated")>
		<DataMember(EmitDefaultValue:=False, Name:="ManuallyRated")> _
		Protected m_ManuallyRated As Boolean = False
		<DataField("manualpremium")>
		<DataMember(EmitDefaultValue:=False, Name:="ManualPremium")> _
		Protected m_ManualPremium As Decimal = 0
		''' <summary>
		''' Unlike its neighbours, this member uses EmitDefaultValue True, so a value of 0 is
		''' written out explicitly. New objects start at 1, while a deserialized object gets the
		''' value that was sent, or 0 if the member is absent, since initializers do not run then.
		''' </summary>
		<DataField("coveragebasistype_id")>
		<DataMember(EmitDefaultValue:=True, Name:="CoverageBasisTypeId")> _
		Protected m_CoverageBasisTypeId As Integer = 1
		<DataField("rate")>
		<DataMember(EmitDefaultValue:=False, Name:="Rate")> _
		Protected m_Rate As Decimal = 0
		''' <summary>
		''' Carries no DataField, so it maps to no column of this row; the items are reached through
		''' the Children entry registered below.
		''' </summary>
		<DataMember(Name:="LiabilityDetailItems", EmitDefaultValue:=False)>
		Protected m_LiabilityDetailItems As InsCollection(Of LiabilityDetailItem)
#End Region

#Region "Properties"

		Public Property UnitNum As IdValue Implements Interfaces.IPDetObjWithDisplayNum.UnitNum
			Get
				If m_LiabilityDetailNum Is Nothing Then
					m_LiabilityDetailNum = New IdValue
				End If

				Return m_LiabilityDetailNum
			End Get
			Set(ByVal Value As IdValue)
				SetFieldValue(m_LiabilityDetailNum, Value, "LiabilityDetailNum", True)
			End Set
		End Property

		Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
			Get
				Return m_LiabilityDetailDisplayNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_LiabilityDetailDisplayNum, Value, "LiabilityDetailDisplayNum", True)
			End Set
		End Property

		Public Property LiabilityDetailCategoryTypeID As Integer
			Get
				Return m_LiabilityDetailCategoryTypeID
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_LiabilityDetailCategoryTypeID, Value, "LiabilityDetailCategoryTypeID", True)
			End Set
		End Property

		Public Property LinkNumber As String Implements IObjWithLinkNumber.LinkNumber
			Get
				Return m_LinkNumber
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_LinkNumber, Value, "LinkNumber", True)
			End Set
		End Property

		Public Property Operations As String
			Get
				Return m_Operations
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Operations, Value, "Operations", True)
			End Set
		End Property

		Public Property NumberUMAutos As Integer
			Get
				Return m_NumberUMAutos
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_NumberUMAutos, Value, "NumberUMAutos", True)
			End Set
		End Property

		Public Property FullTermPremium As Decimal
			Get
				Return m_FullTermPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_FullTermPremium, Value, "FullTermPremium", True)
			End Set
		End Property

		Public Property ManuallyRated As Boolean
			Get
				Return m_ManuallyRated
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_ManuallyRated, Value, "ManuallyRated", True)
			End Set
		End Property

		Public Property ManualPremium As Decimal
			Get
				Return m_ManualPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_ManualPremium, Value, "ManualPremium", True)
			End Set
		End Property

		Public Property CoverageBasisTypeId As Integer
			Get
				Return m_CoverageBasisTypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_CoverageBasisTypeId, Value, "CoverageBasisTypeId", True)
			End Set
		End Property

		Public Property Rate As Decimal
			Get
				Return m_Rate
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_Rate, Value, "Rate", True)
			End Set
		End Property

		''' <summary>
		''' Created empty on first read, so callers can add items without a null check. The setter
		''' passes False as SetFieldValue's last argument, where every other setter in this class
		''' passes True.
		''' </summary>
		Public Property LiabilityDetailItems As InsCollection(Of LiabilityDetailItem)
			Get
				If m_LiabilityDetailItems Is Nothing Then m_LiabilityDetailItems = New InsCollection(Of LiabilityDetailItem)
				Return m_LiabilityDetailItems
			End Get
			Set(ByVal value As InsCollection(Of LiabilityDetailItem))
				SetFieldValue(m_LiabilityDetailItems, value, "LiabilityDetailItems", False)
			End Set
		End Property

		''' <summary>
		''' Built once per instance: it wraps the base class Children and registers
		''' LiabilityDetailItems by name, with a lambda that reads the collection and one that
		''' replaces it. Reading through the getter lambda also triggers the lazy creation in
		''' LiabilityDetailItems.
		''' </summary>
		Public Overrides ReadOnly Property Children As Children
			Get
				If (m_Children Is Nothing) Then
					m_Children = New Children(Of LiabilityDetail)(MyBase.Children)

					m_Children.Add(Of InsCollection(Of LiabilityDetailItem))("LiabilityDetailItems", Function(x) x.LiabilityDetailItems, Sub(x, y) x.LiabilityDetailItems = y)
				End If

				Return m_Children
			End Get
		End Property

#End Region

#Region "Serialization Methods"
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Whitespace-only values are dropped too, so after a serialization round a LinkNumber
			' of " " becomes String.Empty on the live object.
			If String.IsNullOrWhiteSpace(m_LinkNumber) Then m_LinkNumber = Nothing
			If String.IsNullOrWhiteSpace(m_Operations) Then m_Operations = Nothing
		End Sub
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Restores String.Empty right after the write, so the live object matches its
			' pre-write state apart from the whitespace case.
			If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
			If m_Operations Is Nothing Then m_Operations = String.Empty
		End Sub
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
			If m_Operations Is Nothing Then m_Operations = String.Empty
		End Sub
#End Region

	End Class
End Namespace
