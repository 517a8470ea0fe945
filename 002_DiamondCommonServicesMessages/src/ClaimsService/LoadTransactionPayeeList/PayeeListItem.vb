' One payee row for LoadTransactionPayeeList, serializable both by data contract and by the
' runtime's Serializable path, with most fields also tagged by a DataField name; ClaimPayeeTypeId,
' UsedInPTTOO, TypeDescription and DigitalPayments have none. Most setters assign their field
' directly, while Vendor and DigitalPayments go through SetFieldValue. Children adds the
' DigitalPayments collection to the base children so it can be read or replaced by name. Three
' serialization hooks turn blank strings into Nothing before writing, so emitDefaultValue drops
' them, and put empty strings back after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Claims.Payee
Imports Diamond.Common.Objects


Namespace ClaimsService.LoadTransactionPayeeList
<Serializable()>
<DataContract>
Public Class PayeeListItem
    Inherits InsObject

	''' <summary>
	''' The wire name and the DataField name differ (ClaimPayeeId versus claimpayee_id); changing
	''' either one affects a separate mapping.
	''' </summary>
	<DataMember(Name:="ClaimPayeeId", emitDefaultValue:=false)> 
	<DataField("claimpayee_id")> 
	Private m_ClaimPayeeId As Integer

	Public Property ClaimPayeeId() As Integer
		Get
			Return m_ClaimPayeeId
		End Get
		Set(value As Integer)
			m_ClaimPayeeId = value
		End Set
	End Property

	<DataMember(Name:="ClaimPayeeNum", emitDefaultValue:=false)> 
	<DataField("claimpayee_num")> 
	Private m_ClaimPayeeNum As Integer

	Public Property ClaimPayeeNum() As Integer
		Get
			Return m_ClaimPayeeNum
		End Get
		Set(value As Integer)
			m_ClaimPayeeNum = value
		End Set
	End Property

	''' <summary>
	''' Unlike the id fields around it, this field and the next two carry no DataField attribute.
	''' </summary>
	<DataMember(Name:="ClaimPayeeTypeId", emitDefaultValue:=false)> 
	Private m_ClaimPayeeTypeId As Integer

	Public Property ClaimPayeeTypeId() As Integer
		Get
			Return m_ClaimPayeeTypeId
		End Get
		Set(value As Integer)
			m_ClaimPayeeTypeId = value
		End Set
	End Property

	''' <summary>
	''' False is the default, so emitDefaultValue false leaves it out of the message and the reader
	''' gets False either way.
	''' </summary>
	<DataMember(Name:="UsedInPTTOO", emitDefaultValue:=false)> 
	Private m_UsedInPTTOO As Boolean

	Public Property UsedInPTTOO() As Boolean
		Get
			Return m_UsedInPTTOO
		End Get
		Set(value As Boolean)
			m_UsedInPTTOO = value
		End Set
	End Property

	<DataMember(Name:="TypeDescription", emitDefaultValue:=false)> 
	Private m_TypeDescription As String

	Public Property TypeDescription() As String
		Get
			Return m_TypeDescription
		End Get
		Set(value As String)
			m_TypeDescription = value
		End Set
	End Property

	<DataMember(Name:="ClaimPayeeVer", emitDefaultValue:=false)> 
	<DataField("claimpayee_ver")> 
	Private m_ClaimPayeeVer As Integer

	Public Property ClaimPayeeVer() As Integer
		Get
			Return m_ClaimPayeeVer
		End Get
		Set(value As Integer)
			m_ClaimPayeeVer = value
		End Set
	End Property

	<DataMember(Name:="PayeeNumVer", emitDefaultValue:=false)> 
	<DataField("payee_numver")> 
	Private m_PayeeNumVer As String

	Public Property PayeeNumVer() As String
		Get
			Return m_PayeeNumVer
		End Get
		Set(value As String)
			m_PayeeNumVer = value
		End Set
	End Property

	<DataMember(Name:="IsLatestVersion", emitDefaultValue:=false)> 
	<DataField("latest_version")> 
	Private m_IsLatestVersion As Boolean

	Public Property IsLatestVersion() As Boolean
		Get
			Return m_IsLatestVersion
		End Get
		Set(value As Boolean)
			m_IsLatestVersion = value
		End Set
	End Property

	<DataMember(Name:="DisplayName", emitDefaultValue:=false)> 
	<DataField("display_name")> 
	Private m_DisplayName As String

	Public Property DisplayName() As String
		Get
			Return m_DisplayName
		End Get
		Set(value As String)
			m_DisplayName = value
		End Set
	End Property

	<DataMember(Name:="SortName", emitDefaultValue:=false)> 
	<DataField("sort_name")> 
	Private m_SortName As String

	Public Property SortName() As String
		Get
			Return m_SortName
		End Get
		Set(value As String)
			m_SortName = value
		End Set
	End Property

	<DataMember(Name:="TaxNum", emitDefaultValue:=false)> 
	<DataField("taxnum")> 
	Private m_TaxNum As String

	Public Property TaxNum() As String
		Get
			Return m_TaxNum
		End Get
		Set(value As String)
			m_TaxNum = value
		End Set
	End Property

	''' <summary>
	''' Typed as the TaxType enum; its zero value is the default and is omitted on the wire.
	''' </summary>
	<DataMember(Name:="TaxTypeId", emitDefaultValue:=false)> 
	<DataField("taxtype_id")> 
	Private m_TaxTypeId As TaxType

	Public Property TaxTypeId() As TaxType
		Get
			Return m_TaxTypeId
		End Get
		Set(value As TaxType)
			m_TaxTypeId = value
		End Set
	End Property

	<DataMember(Name:="Address", emitDefaultValue:=false)> 
	<DataField("address")> 
	Private m_Address As String

	Public Property Address() As String
		Get
			' Only this string getter also replaces Nothing with an empty string, so Address is
			' empty even on a freshly constructed item before any hook has run.
			If m_Address Is Nothing Then m_Address = String.Empty
			Return m_Address
		End Get
		Set(value As String)
			m_Address = value
		End Set
	End Property

	<DataMember(Name:="City", emitDefaultValue:=false)> 
	<DataField("city")> 
	Private m_City As String

	Public Property City() As String
		Get
			Return m_City
		End Get
		Set(value As String)
			m_City = value
		End Set
	End Property

	<DataMember(Name:="StateId", emitDefaultValue:=false)> 
	<DataField("state_id")> 
	Private m_StateId As Integer

	Public Property StateId() As Integer
		Get
			Return m_StateId
		End Get
		Set(value As Integer)
			m_StateId = value
		End Set
	End Property

	<DataMember(Name:="State", emitDefaultValue:=false)> 
	<DataField("state")> 
	Private m_State As String

	Public Property State() As String
		Get
			Return m_State
		End Get
		Set(value As String)
			m_State = value
		End Set
	End Property

	<DataMember(Name:="Zip", emitDefaultValue:=false)> 
	<DataField("zip")> 
	Private m_Zip As String

	Public Property Zip() As String
		Get
			Return m_Zip
		End Get
		Set(value As String)
			m_Zip = value
		End Set
	End Property

	''' <summary>
	''' The wire name Staus must match what clients read exactly; it differs from the DataField name
	''' status.
	''' </summary>
	<DataMember(Name:="Staus", emitDefaultValue:=false)> 
	<DataField("status")> 
	Private m_Staus As String

	Public Property Staus() As String
		Get
			Return m_Staus
		End Get
		Set(value As String)
			m_Staus = value
		End Set
	End Property

	<DataMember(Name:="EFTAccountId", emitDefaultValue:=false)> 
	<DataField("eftaccount_id")> 
	Private m_EFTAccountId As Integer

	Public Property EFTAccountId() As Integer
		Get
			Return m_EFTAccountId
		End Get
		Set(value As Integer)
			m_EFTAccountId = value
		End Set
	End Property

	''' <summary>
	''' Protected rather than Private, and written through SetFieldValue instead of plain assignment
	''' like the earlier fields.
	''' </summary>
	<DataMember(Name:="Vendor", EmitDefaultValue:=false)> 
	<DataField("vendor_yesno_id")> 
	Protected m_Vendor As YesNo

	Public Property Vendor() As YesNo
		Get
			Return m_Vendor
		End Get
		Set(value As YesNo)
			' Passes the field, the property name Vendor and True; DigitalPayments passes False in
			' the same position.
			SetFieldValue(m_Vendor, value, "Vendor", True)
		End Set
	End Property

	''' <summary>
	''' Reading DigitalPayments before serialization creates an empty collection, which is then sent
	''' rather than omitted.
	''' </summary>
	<DataMember(Name:="DigitalPayments", EmitDefaultValue:=false)> 
	Protected m_DigitalPayments As InsCollection(Of DigitalPayment)

    Public Overloads Property DigitalPayments() As InsCollection(Of DigitalPayment)
        Get
            If m_DigitalPayments Is Nothing Then m_DigitalPayments = New InsCollection(Of DigitalPayment)
            Return m_DigitalPayments
        End Get
        Set(ByVal value As InsCollection(Of DigitalPayment))
            ' Same SetFieldValue route as Vendor, but with False as the last argument.
            SetFieldValue(m_DigitalPayments, value, "DigitalPayments", False)
        End Set
    End Property

    ''' <summary>
    ''' NonSerialized keeps this registry out of binary serialization, and without a DataMember it
    ''' is not sent by data contract either; it is rebuilt on the next Children read.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of PayeeListItem)

    Public Overrides ReadOnly Property Children() As Children
        Get
            ' Built once: it wraps MyBase.Children and adds a DigitalPayments entry whose getter
            ' lambda goes through the property, so reading it by name also creates an empty
            ' collection when none exists.
            If m_Children Is Nothing Then
                m_Children = New Children(Of PayeeListItem)(MyBase.Children)
                m_Children.Add(Of InsCollection(Of DigitalPayment))("DigitalPayments", Function(x) x.DigitalPayments, Sub(x, y) x.DigitalPayments = y)
            End If
            Return m_Children
        End Get
    End Property

	<OnSerializing()> _
	Friend Sub OnSerializingMethod(context As StreamingContext)
		If String.IsNullOrWhiteSpace(m_TypeDescription) Then m_TypeDescription = Nothing
		If String.IsNullOrWhiteSpace(m_PayeeNumVer) Then m_PayeeNumVer = Nothing
		If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
		If String.IsNullOrWhiteSpace(m_SortName) Then m_SortName = Nothing
		If String.IsNullOrWhiteSpace(m_TaxNum) Then m_TaxNum = Nothing
		If String.IsNullOrWhiteSpace(m_Address) Then m_Address = Nothing
		If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
		If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
		If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
		If String.IsNullOrWhiteSpace(m_Staus) Then m_Staus = Nothing
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(context As StreamingContext)
		If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
		If m_PayeeNumVer Is Nothing Then m_PayeeNumVer = String.Empty
		If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
		If m_SortName Is Nothing Then m_SortName = String.Empty
		If m_TaxNum Is Nothing Then m_TaxNum = String.Empty
		If m_Address Is Nothing Then m_Address = String.Empty
		If m_City Is Nothing Then m_City = String.Empty
		If m_State Is Nothing Then m_State = String.Empty
		If m_Zip Is Nothing Then m_Zip = String.Empty
		If m_Staus Is Nothing Then m_Staus = String.Empty
	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(context As StreamingContext)
		If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
		If m_PayeeNumVer Is Nothing Then m_PayeeNumVer = String.Empty
		If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
		If m_SortName Is Nothing Then m_SortName = String.Empty
		If m_TaxNum Is Nothing Then m_TaxNum = String.Empty
		If m_Address Is Nothing Then m_Address = String.Empty
		If m_City Is Nothing Then m_City = String.Empty
		If m_State Is Nothing Then m_State = String.Empty
		If m_Zip Is Nothing Then m_Zip = String.Empty
		If m_Staus Is Nothing Then m_Staus = String.Empty
	End Sub

End Class
End Namespace
