' Holds one company record as a data-contract type. Each protected field carries both a DataField
' column name and a DataMember wire name, so the same field backs storage mapping and
' serialization. The public properties read and write these fields directly, without the
' SetFieldValue call that the other setters in this document use.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "Company", "company_id", {})>
	Public Class Company
		Inherits InsObject

		''' <summary>
		''' EmitDefaultValue is False throughout, so a field still at its default is left out of the
		''' serialized form and comes back as that default on deserialization. The default is
		''' Nothing for the reference fields and False for status.
		''' </summary>
		<DataField("company_id")>
		<DataMember(EmitDefaultValue:=False, Name:="CompanyId")>
		Protected m_CompanyId As IdValue

		''' <summary>
		''' The wire name CompanyName differs from the commercial_name1 column, so renaming either
		''' the DataMember or the DataField changes only one side of that mapping.
		''' </summary>
		<DataField("commercial_name1")>
		<DataMember(EmitDefaultValue:=False, Name:="CompanyName")>
		Protected m_CompanyName As String

		<DataField("naic")>
		<DataMember(EmitDefaultValue:=False, Name:="NAIC")>
		Protected m_NAIC As String

		''' <summary>
		''' Because status defaults to False and false values are not emitted, serialized output
		''' shows this member only when it is True.
		''' </summary>
		<DataField("status")>
		<DataMember(EmitDefaultValue:=False, Name:="status")>
		Protected m_status As Boolean

		<DataField("am_best_number")>
		<DataMember(EmitDefaultValue:=False, Name:="AMBestNumber")>
		Protected m_AMBestNumber As String

		<DataField("company_code")>
		<DataMember(EmitDefaultValue:=False, Name:="CompanyCode")>
		Protected m_CompanyCode As String

		<DataField("clue_source")>
		<DataMember(EmitDefaultValue:=False, Name:="CLUESource")>
		Protected m_CLUESource As String

		<DataField("iso_company_code")>
		<DataMember(EmitDefaultValue:=False, Name:="ISOCompanyCode")>
		Protected m_ISOCompanyCode As String

		<DataField("corvel_code")>
		<DataMember(EmitDefaultValue:=False, Name:="CorvelCode")>
		Protected m_CorvelCode As String

		<DataField("iso_office_code")>
		<DataMember(EmitDefaultValue:=False, Name:="ISOOfficeCode")>
		Protected m_ISOOfficeCode As String

		<DataField("flood_quote_code")>
		<DataMember(EmitDefaultValue:=False, Name:="FloodQuoteCode")>
		Protected m_FloodQuoteCode As String

		''' <summary>
		''' Setters here assign the backing field straight away; unlike the SetFieldValue-based
		''' setters elsewhere in this document, no field name is passed along with the change.
		''' </summary>
		Public Property CompanyId() As IdValue
			Get
				Return m_CompanyId
			End Get

			Set(Value As IdValue)
				m_CompanyId = Value
			End Set
		End Property

		Public Property CompanyName() As String
			Get
				Return m_CompanyName
			End Get

			Set(Value As String)
				m_CompanyName = Value
			End Set
		End Property

		Public Property NAIC() As String
			Get
				Return m_NAIC
			End Get

			Set(Value As String)
				m_NAIC = Value
			End Set
		End Property

		Public Property status() As System.Boolean
			Get
				Return m_status
			End Get

			Set(Value As System.Boolean)
				m_status = Value
			End Set
		End Property

		Public Property AMBestNumber() As String
			Get
				Return m_AMBestNumber
			End Get

			Set(Value As String)
				m_AMBestNumber = Value
			End Set
		End Property

		Public Property CompanyCode() As String
			Get
				Return m_CompanyCode
			End Get

			Set(Value As String)
				m_CompanyCode = Value
			End Set
		End Property

		Public Property CLUESource() As String
			Get
				Return m_CLUESource
			End Get

			Set(Value As String)
				m_CLUESource = Value
			End Set
		End Property

		Public Property ISOCompanyCode() As String
			Get
				Return m_ISOCompanyCode
			End Get

			Set(Value As String)
				m_ISOCompanyCode = Value
			End Set
		End Property

		Public Property CorvelCode() As String
			Get
				Return m_CorvelCode
			End Get

			Set(Value As String)
				m_CorvelCode = Value
			End Set
		End Property

		Public Property ISOOfficeCode() As String
			Get
				Return m_ISOOfficeCode
			End Get

			Set(Value As String)
				m_ISOOfficeCode = Value
			End Set
		End Property

		Public Property FloodQuoteCode() As String
			Get
				Return m_FloodQuoteCode
			End Get

			Set(Value As String)
				m_FloodQuoteCode = Value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub


		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub


		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub


	End Class
End Namespace
