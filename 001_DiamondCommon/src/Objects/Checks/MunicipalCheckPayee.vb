' Holds one payee row for a tax code, mapped to a table whose attribute lists only taxcode after
' the table name. Each row carries name and address ids, a minimum tax amount, a total amount and
' four display strings. Setters report every change through SetModified. Five string fields share
' one cycle across the three callbacks: blank or whitespace values become Nothing just before
' writing so they are omitted, and every Nothing is turned back into String.Empty after writing
' and after reading. A new string field has to be added to all three callbacks to keep that cycle.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Business
Imports Diamond.Common.Objects.Policy

Namespace Objects.Checks

	''' <summary>
	''' The table named in the DataTable attribute differs from the class name. Trace this mapping
	''' by the attribute's table name and its single listed column, taxcode.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable> _
	<Attributes.DataTable("Connection_Company", "TaxCodeKYCheckPayee", Nothing, "taxcode")> _
	Public Class MunicipalCheckPayee
		Inherits InsObject

#Region " Class Member Declarations "
		''' <summary>
		''' Although taxcode is the column listed in the DataTable attribute, a blank TaxCode is
		''' still cleared to Nothing during serialization. A payee with a blank tax code is
		''' therefore written without one.
		''' </summary>
		<Attributes.DataField("taxcode"), DataMember(Name:="TaxCode", EmitDefaultValue:=False)> Protected m_TaxCode As String = String.Empty
		''' <summary>
		''' NameId and AddressId are integer links kept apart from the DisplayName and
		''' DisplayAddress strings. Setting an id here does not change those strings.
		''' </summary>
		<Attributes.DataField("name_id"), DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Integer
		<Attributes.DataField("address_id"), DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Integer
		''' <summary>
		''' MinimumTaxAmount and TotalAmount are independent decimals, and nothing in this class
		''' compares them. A 0 in either is not written and reads back as 0.
		''' </summary>
		<Attributes.DataField("min_tax_amount", True), DataMember(Name:="MinimumTaxAmount", EmitDefaultValue:=False)> Protected m_MinimumTaxAmount As Decimal
		<Attributes.DataField("total_amount", True), DataMember(Name:="TotalAmount", EmitDefaultValue:=False)> Protected m_TotalAmount As Decimal
		<Attributes.DataField("dscr", True), DataMember(Name:="TaxCodeTypeDescription", EmitDefaultValue:=False)> Protected m_TaxCodeTypeDescription As String = String.Empty
		<Attributes.DataField("display_name", True), DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Protected m_DisplayName As String = String.Empty
		<Attributes.DataField("display_address", True), DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)> Protected m_DisplayAddress As String = String.Empty
		''' <summary>
		''' Name and DisplayName map to different columns, and neither setter touches the other
		''' field.
		''' </summary>
		<Attributes.DataField("name", True), DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As String = String.Empty

#End Region

#Region " Class Property Declarations "
		Public Property TaxCode As String
			Get
				Return Me.m_TaxCode
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_TaxCode
				Me.m_TaxCode = value
				SetModified(oldValue, value, "TaxCode")
			End Set
		End Property

		Public Property NameId As Integer
			Get
				Return Me.m_NameId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_NameId
				Me.m_NameId = value
				SetModified(oldValue, value, "NameId")
			End Set
		End Property

		Public Property AddressId As Integer
			Get
				Return Me.m_AddressId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_AddressId
				Me.m_AddressId = value
				SetModified(oldValue, value, "AddressId")
			End Set
		End Property

		Public Property MinimumTaxAmount As Decimal
			Get
				Return Me.m_MinimumTaxAmount
			End Get
			Set(ByVal value As Decimal)
				Dim oldValue As Decimal = Me.m_MinimumTaxAmount
				Me.m_MinimumTaxAmount = value
				SetModified(oldValue, value, "MinimumTaxAmount")
			End Set
		End Property

		Public Property TotalAmount As Decimal
			Get
				Return Me.m_TotalAmount
			End Get
			Set(ByVal value As Decimal)
				Dim oldValue As Decimal = Me.m_TotalAmount
				Me.m_TotalAmount = value
				SetModified(oldValue, value, "TotalAmount")
			End Set
		End Property

		Public Property TaxCodeTypeDescription As String
			Get
				Return Me.m_TaxCodeTypeDescription
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_TaxCodeTypeDescription
				Me.m_TaxCodeTypeDescription = value
				SetModified(oldValue, value, "TaxCodeTypeDescription")
			End Set
		End Property

		Public Property DisplayName As String
			Get
				Return Me.m_DisplayName
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_DisplayName
				Me.m_DisplayName = value
				SetModified(oldValue, value, "DisplayName")
			End Set
		End Property

		Public Property DisplayAddress As String
			Get
				Return Me.m_DisplayAddress
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_DisplayAddress
				Me.m_DisplayAddress = value
				SetModified(oldValue, value, "DisplayAddress")
			End Set
		End Property

		Public Property Name As String
			Get
				Return Me.m_Name
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_Name
				Me.m_Name = value
				SetModified(oldValue, value, "Name")
			End Set
		End Property

#End Region

		'----------------------------------------------------------------------------------
		' Name: OnSerializingMethod
		' Description: Forces empty strings to Nothing when serializing 
		'----------------------------------------------------------------------------------
		<OnSerializing> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Each field is checked on its own line, so one blank value does not affect the
			' others. For example, a DisplayName of "  " with a Name of "A" writes only Name.
			' Direct field writes also mean SetModified is not called.
			If String.IsNullOrWhiteSpace(Me.m_TaxCode) Then Me.m_TaxCode = Nothing
			If String.IsNullOrWhiteSpace(Me.m_TaxCodeTypeDescription) Then Me.m_TaxCodeTypeDescription = Nothing
			If String.IsNullOrWhiteSpace(Me.m_DisplayName) Then Me.m_DisplayName = Nothing
			If String.IsNullOrWhiteSpace(Me.m_DisplayAddress) Then Me.m_DisplayAddress = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Name) Then Me.m_Name = Nothing

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnSerializedMethod
		' Description: Forces string methods from possible Nothing to String.Empty
		'----------------------------------------------------------------------------------
		<OnSerialized> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Restores every string the previous callback set to Nothing, so the live object again
			' holds String.Empty. Original whitespace is not kept: "  " comes back as
			' String.Empty.
			If m_TaxCode Is Nothing Then Me.m_TaxCode = String.Empty
			If m_TaxCodeTypeDescription Is Nothing Then Me.m_TaxCodeTypeDescription = String.Empty
			If m_DisplayName Is Nothing Then Me.m_DisplayName = String.Empty
			If m_DisplayAddress Is Nothing Then Me.m_DisplayAddress = String.Empty
			If m_Name Is Nothing Then Me.m_Name = String.Empty

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnDeserializedMethod
		' Description: Forces string methods from possible Nothing to String.Empty
		'----------------------------------------------------------------------------------
		<OnDeserialized> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Field initializers do not run on deserialization, so each of these strings missing
			' from the input is Nothing here. All five are reset so callers can use them without
			' null checks.
			If m_TaxCode Is Nothing Then Me.m_TaxCode = String.Empty
			If m_TaxCodeTypeDescription Is Nothing Then Me.m_TaxCodeTypeDescription = String.Empty
			If m_DisplayName Is Nothing Then Me.m_DisplayName = String.Empty
			If m_DisplayAddress Is Nothing Then Me.m_DisplayAddress = String.Empty
			If m_Name Is Nothing Then Me.m_Name = String.Empty

		End Sub

	End Class

End Namespace
