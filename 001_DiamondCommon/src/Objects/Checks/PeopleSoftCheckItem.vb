' Holds one check item row keyed by peoplesoftcheckitem_id. The row carries an amount, links to a
' billing account, a disbursement check item and a client, two payor names, a payor address,
' routing and account numbers, and an integer key. Setters pass old and new values to SetModified.
' The three serialization callbacks cover only the five string fields: blank values are set to
' Nothing before writing so EmitDefaultValue:=False omits them, and Nothing is replaced by
' String.Empty after writing and after reading. The integer and decimal fields are not touched by
' the callbacks, so zero values are omitted on write and read back as zero.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Products
Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects.Policy

Namespace Objects.Checks

	''' <summary>
	''' The DataTable attribute names the id column in both trailing positions. It is the same
	''' column the first field below maps.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable> _
	<Attributes.DataTable("Connection_Company", "PeopleSoftCheckItem", "peoplesoftcheckitem_id", "peoplesoftcheckitem_id")> _
	Public Class PeopleSoftCheckItem
		Inherits InsTableObject

#Region " Class Member Declarations "
		<Attributes.DataField("peoplesoftcheckitem_id"), DataMember(Name:="PeopleSoftCheckItemId", EmitDefaultValue:=False)> Protected m_PeopleSoftCheckItemId As Integer
		''' <summary>
		''' The field name lacks the Amount suffix, but its column, DataMember name and property all
		''' carry it. Code inside this class must use the field name as written, while serialized
		''' data and callers see the amount name.
		''' </summary>
		<Attributes.DataField("peoplesoft_check_item_amount"), DataMember(Name:="PeopleSoftCheckItemAmount", EmitDefaultValue:=False)> Protected m_PeopleSoftCheckItem As Decimal
		<Attributes.DataField("billingaccount_id"), DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Protected m_BillingAccountId As Integer
		''' <summary>
		''' DisbursementCheckItemId, BillingAccountId and ClientId are plain integer links. This
		''' class does not check that they refer to existing rows, and a 0 is left out when writing.
		''' </summary>
		<Attributes.DataField("disbursement_checkitem_id"), DataMember(Name:="DisbursementCheckItemId", EmitDefaultValue:=False)> Protected m_DisbursementCheckItemId As Integer
		<Attributes.DataField("client_id"), DataMember(Name:="ClientId", EmitDefaultValue:=False)> Protected m_ClientId As Integer
		<Attributes.DataField("payor_name1"), DataMember(Name:="PayorName1", EmitDefaultValue:=False)> Protected m_PayorName1 As String = String.Empty
		<Attributes.DataField("payor_name2"), DataMember(Name:="PayorName2", EmitDefaultValue:=False)> Protected m_PayorName2 As String = String.Empty
		<Attributes.DataField("payor_address"), DataMember(Name:="PayorAddress", EmitDefaultValue:=False)> Protected m_PayorAddress As String = String.Empty
		''' <summary>
		''' RoutingNumber and AccountNumber are strings rather than numbers, so leading zeros are
		''' kept exactly as set. Like the payor strings, blank values are cleared during
		''' serialization and restored afterward.
		''' </summary>
		<Attributes.DataField("routing_number"), DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)> Protected m_RoutingNumber As String = String.Empty
		<Attributes.DataField("account_number"), DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> Protected m_AccountNumber As String = String.Empty
		''' <summary>
		''' Being an integer, this key is not handled by the callbacks. A key of 0 is not written
		''' and reads back as 0.
		''' </summary>
		<Attributes.DataField("peoplesoft_key"), DataMember(Name:="PeopleSoftKey", EmitDefaultValue:=False)> Protected m_PeopleSoftKey As Integer

#End Region

#Region " Class Property Declarations "
		Public Property PeopleSoftCheckItemId As Integer
			Get
				Return Me.m_PeopleSoftCheckItemId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_PeopleSoftCheckItemId
				Me.m_PeopleSoftCheckItemId = value
				SetModified(oldValue, value, "PeopleSoftCheckItemId")
			End Set
		End Property

		Public Property PeopleSoftCheckItemAmount As Decimal
			Get
				Return Me.m_PeopleSoftCheckItem
			End Get
			Set(ByVal value As Decimal)
				' Reads and writes the differently named amount field. The literal given to
				' SetModified is the property name, not the field name.
				Dim oldValue As Decimal = Me.m_PeopleSoftCheckItem
				Me.m_PeopleSoftCheckItem = value
				SetModified(oldValue, value, "PeopleSoftCheckItemAmount")
			End Set
		End Property

		Public Property BillingAccountId As Integer
			Get
				Return Me.m_BillingAccountId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_BillingAccountId
				Me.m_BillingAccountId = value
				SetModified(oldValue, value, "BillingAccountId")
			End Set
		End Property

		Public Property DisbursementCheckItemId As Integer
			Get
				Return Me.m_DisbursementCheckItemId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_DisbursementCheckItemId
				Me.m_DisbursementCheckItemId = value
				SetModified(oldValue, value, "DisbursementCheckItemId")
			End Set
		End Property

		Public Property ClientId As Integer
			Get
				Return Me.m_ClientId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_ClientId
				Me.m_ClientId = value
				SetModified(oldValue, value, "ClientId")
			End Set
		End Property

		Public Property PayorName1 As String
			Get
				Return Me.m_PayorName1
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_PayorName1
				Me.m_PayorName1 = value
				SetModified(oldValue, value, "PayorName1")
			End Set
		End Property

		Public Property PayorName2 As String
			Get
				Return Me.m_PayorName2
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_PayorName2
				Me.m_PayorName2 = value
				SetModified(oldValue, value, "PayorName2")
			End Set
		End Property

		Public Property PayorAddress As String
			Get
				Return Me.m_PayorAddress
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_PayorAddress
				Me.m_PayorAddress = value
				SetModified(oldValue, value, "PayorAddress")
			End Set
		End Property

		Public Property RoutingNumber As String
			Get
				Return Me.m_RoutingNumber
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_RoutingNumber
				Me.m_RoutingNumber = value
				SetModified(oldValue, value, "RoutingNumber")
			End Set
		End Property

		Public Property AccountNumber As String
			Get
				Return Me.m_AccountNumber
			End Get
			Set(ByVal value As String)
				Dim oldValue As String = Me.m_AccountNumber
				Me.m_AccountNumber = value
				SetModified(oldValue, value, "AccountNumber")
			End Set
		End Property

		Public Property PeopleSoftKey As Integer
			Get
				Return Me.m_PeopleSoftKey
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_PeopleSoftKey
				Me.m_PeopleSoftKey = value
				SetModified(oldValue, value, "PeopleSoftKey")
			End Set
		End Property

#End Region

		'----------------------------------------------------------------------------------
		' Name: OnSerializingMethod
		' Description: Forces empty strings to Nothing when serializing 
		'----------------------------------------------------------------------------------
		<OnSerializing> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Direct field writes bypass the setters, so SetModified is not called. Whitespace
			' counts as blank: a PayorName2 of " " is omitted from the output and becomes
			' String.Empty once OnSerializedMethod runs.
			If String.IsNullOrWhiteSpace(Me.m_PayorName1) Then Me.m_PayorName1 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PayorName2) Then Me.m_PayorName2 = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PayorAddress) Then Me.m_PayorAddress = Nothing
			If String.IsNullOrWhiteSpace(Me.m_RoutingNumber) Then Me.m_RoutingNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_AccountNumber) Then Me.m_AccountNumber = Nothing

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnSerializedMethod
		' Description: Forces string methods from possible Nothing to String.Empty
		'----------------------------------------------------------------------------------
		<OnSerialized> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Restores each string nulled just before writing, so the object keeps non-null
			' strings after serialization. The original whitespace is not restored.
			If m_PayorName1 Is Nothing Then Me.m_PayorName1 = String.Empty
			If m_PayorName2 Is Nothing Then Me.m_PayorName2 = String.Empty
			If m_PayorAddress Is Nothing Then Me.m_PayorAddress = String.Empty
			If m_RoutingNumber Is Nothing Then Me.m_RoutingNumber = String.Empty
			If m_AccountNumber Is Nothing Then Me.m_AccountNumber = String.Empty

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnDeserializedMethod
		' Description: Forces string methods from possible Nothing to String.Empty
		'----------------------------------------------------------------------------------
		<OnDeserialized> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Deserialization skips the String.Empty initializers, so any of these strings absent
			' from the input is Nothing here. All five are reset so readers never get Nothing from
			' these properties.
			If m_PayorName1 Is Nothing Then Me.m_PayorName1 = String.Empty
			If m_PayorName2 Is Nothing Then Me.m_PayorName2 = String.Empty
			If m_PayorAddress Is Nothing Then Me.m_PayorAddress = String.Empty
			If m_RoutingNumber Is Nothing Then Me.m_RoutingNumber = String.Empty
			If m_AccountNumber Is Nothing Then Me.m_AccountNumber = String.Empty

		End Sub

	End Class

End Namespace
