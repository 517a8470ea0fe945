' Holds a policy-detail record (policy number, status code id, package part number, effective and
' expiration dates) that is mapped to a table row by DataTable and DataField attributes and
' exchanged through DataContract members. Every setter routes through the inherited SetFieldValue
' with the data-member name. The UnitNum property reads and writes the same m_OtherPolicyNum field
' that ParentUnitNumPropertyName and ParentUnitNumFieldName return as strings. The three
' serialization hooks run around each write: they blank empty strings and dates so
' EmitDefaultValue:=False leaves them out, restore them afterward, and fill the same defaults
' after a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

	''' <summary>
	''' The trailing names end with otherpolicy_num, which is the same column mapped to
	''' m_OtherPolicyNum and exposed by UnitNum.
	''' </summary>
	<Serializable()> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "OtherPolicy", "", "policy_id", "policyimage_num", "otherpolicy_num")> _
	<DataFieldMissing("added_date", "detailstatuscode_id")> _
	Public Class OtherPolicy
		Inherits InsPolicyDetailTableObject
		Implements Interfaces.IPDetObjWithPackagePartNum, Interfaces.IPDetObjWithUnitNum

		''' <summary>
		''' Starts PolicyNumber as an empty string so a fresh object reads as empty rather than
		''' Nothing; the two dates are left at their default here.
		''' </summary>
		Sub New()
			Me.m_PolicyNumber = String.Empty
		End Sub


#Region "Fields"

		''' <summary>
		''' Serialized as OtherPolicyNum but exposed through the UnitNum property, not a property of
		''' that name; the name passed to SetFieldValue in UnitNum and the string from
		''' ParentUnitNumPropertyName both match this data-member name, so keep all three in step
		''' when renaming.
		''' </summary>
		<DataField("otherpolicy_num")> _
		<DataMember(Name:="OtherPolicyNum", EmitDefaultValue:=False)> _
		Protected m_OtherPolicyNum As IdValue

		<DataField("packagepart_num")> _
		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Protected m_PackagePartNum As Integer

		<DataField("policy_number")> _
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
		Protected m_PolicyNumber As String

		<DataField("policystatuscode_id")> _
		<DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> _
		Protected m_PolicyStatusCodeId As Integer

		<DataField("eff_date")> _
		<DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
		Protected m_EffectiveDate As InsDateTime

		<DataField("exp_date")> _
		<DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
		Protected m_ExpirationDate As InsDateTime

#End Region

#Region "IPDetObjWithUnitNum Members"

		'This is going to be the fastest way to return this value for this object
		Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
			' Returns a constant instead of looking the name up, so renaming the OtherPolicyNum
			' data member means changing this string by hand.
			Return "OtherPolicyNum"
		End Function

		Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
			' Matches the DataField column on m_OtherPolicyNum and the last name in the class's
			' DataTable attribute.
			Return "otherpolicy_num"
		End Function

		Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
			Throw New NotImplementedException()
		End Sub

#End Region

#Region "Properties"

		Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				' Creates the IdValue on first read and stores it, so callers always get an
				' object, and later reads return that same instance until the setter replaces it.
				If m_OtherPolicyNum Is Nothing Then m_OtherPolicyNum = New IdValue()
				Return m_OtherPolicyNum
			End Get
			Set(ByVal value As IdValue)
				Me.SetFieldValue(Of IdValue)(Me.m_OtherPolicyNum, value, "OtherPolicyNum")
			End Set
		End Property

		Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return Me.m_PackagePartNum
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_PackagePartNum, value, "PackagePartNum")
			End Set
		End Property

		Public Property PolicyNumber() As String
			Get
				Return Me.m_PolicyNumber
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber")
			End Set
		End Property

		Public Property PolicyStatusCodeId() As Integer
			Get
				Return Me.m_PolicyStatusCodeId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_PolicyStatusCodeId, value, "PolicyStatusCodeId")
			End Set
		End Property

		Public Property EffectiveDate() As InsDateTime
			Get
				Return Me.m_EffectiveDate
			End Get
			Set(ByVal value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(Me.m_EffectiveDate, value, "EffectiveDate")
			End Set
		End Property

		Public Property ExpirationDate() As InsDateTime
			Get
				Return Me.m_ExpirationDate
			End Get
			Set(ByVal value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(Me.m_ExpirationDate, value, "ExpirationDate")
			End Set
		End Property

#End Region

#Region "Serialization Handling"

		''' <summary>
		''' Runs just before the object is written. For example, a PolicyNumber of three spaces
		''' becomes Nothing here, so with EmitDefaultValue:=False the member is left out of the
		''' output.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
			If Me.m_EffectiveDate.IsEmpty() Then Me.m_EffectiveDate.SetToNothing()
			If Me.m_ExpirationDate.IsEmpty() Then Me.m_ExpirationDate.SetToNothing()
		End Sub

		''' <summary>
		''' Runs after the write and undoes the blanking done before it. The three-space
		''' PolicyNumber from the example above now reads as an empty string, not its old spaces.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
			If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
			If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
		End Sub

		''' <summary>
		''' Members absent from incoming data stay Nothing, because data-contract deserialization
		''' does not run the constructor, so this reapplies the empty defaults the constructor would
		''' have set.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
			If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
			If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
		End Sub

#End Region


	End Class

End Namespace
