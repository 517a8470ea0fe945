' Holds one municipal check activity row, keyed by municipalcheckactivity_id, with a tax code,
' year and month, amount and balance, a generated flag, a linked check item id, an activity type
' id and a check date. Setters report each change through SetModified with the old and new values.
' The three serialization callbacks handle the tax code and the check date. Before writing, a
' blank tax code becomes Nothing and an empty date is switched to its Nothing state. After writing
' and after reading, both are returned to String.Empty and the empty date state.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Business
Imports Diamond.Common.Objects.Policy

Namespace Objects.Checks

	''' <summary>
	''' The DataTable attribute names municipalcheckactivity_id in both of its trailing positions,
	''' which is the same column the MunicipalCheckActivityId field maps.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable> _
	<Attributes.DataTable("Connection_Company", "MunicipalCheckActivity", "municipalcheckactivity_id", "municipalcheckactivity_id")> _
	Public Class MunicipalCheckActivity
		Inherits InsObject

#Region " Class Member Declarations "
		''' <summary>
		''' Starts as String.Empty but is briefly Nothing while a blank value is being serialized.
		''' </summary>
		<Attributes.DataField("taxcode"), DataMember(Name:="TaxCode", EmitDefaultValue:=False)> Protected m_TaxCode As String = String.Empty
		<Attributes.DataField("municipalcheckactivity_id"), DataMember(Name:="MunicipalCheckActivityId", EmitDefaultValue:=False)> Protected m_MunicipalCheckActivityId As Integer
		''' <summary>
		''' Year and Month are plain integers, and their setters accept any value. With
		''' EmitDefaultValue:=False a 0 in either is not written and reads back as 0, so zero and
		''' absent cannot be told apart.
		''' </summary>
		<Attributes.DataField("year"), DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
		<Attributes.DataField("month"), DataMember(Name:="Month", EmitDefaultValue:=False)> Protected m_Month As Integer
		''' <summary>
		''' Amount and Balance are stored separately. Nothing in this class derives one from the
		''' other, so each has to be set on its own.
		''' </summary>
		<Attributes.DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
		<Attributes.DataField("balance"), DataMember(Name:="Balance", EmitDefaultValue:=False)> Protected m_Balance As Decimal
		<Attributes.DataField("generated"), DataMember(Name:="Generated", EmitDefaultValue:=False)> Protected m_Generated As Boolean
		<Attributes.DataField("checkitem_id"), DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> Protected m_CheckItemId As Integer
		<Attributes.DataField("municipalcheckactivitytype_id"), DataMember(Name:="MunicipalCheckActivityTypeId", EmitDefaultValue:=False)> Protected m_MunicipalCheckActivityTypeId As Integer
		''' <summary>
		''' Unlike TaxCode it has no initializer. The callbacks switch it between its empty and
		''' Nothing states using the type's own IsEmpty and IsNothing checks.
		''' </summary>
		<Attributes.DataField("check_date", True), DataMember(Name:="CheckDate", EmitDefaultValue:=False)> Protected m_CheckDate As InsDateTime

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

		Public Property MunicipalCheckActivityId As Integer
			Get
				Return Me.m_MunicipalCheckActivityId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_MunicipalCheckActivityId
				Me.m_MunicipalCheckActivityId = value
				SetModified(oldValue, value, "MunicipalCheckActivityId")
			End Set
		End Property

		Public Property Year As Integer
			Get
				Return Me.m_Year
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_Year
				Me.m_Year = value
				SetModified(oldValue, value, "Year")
			End Set
		End Property

		Public Property Month As Integer
			Get
				Return Me.m_Month
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_Month
				Me.m_Month = value
				SetModified(oldValue, value, "Month")
			End Set
		End Property

		Public Property Amount As Decimal
			Get
				Return Me.m_Amount
			End Get
			Set(ByVal value As Decimal)
				Dim oldValue As Decimal = Me.m_Amount
				Me.m_Amount = value
				SetModified(oldValue, value, "Amount")
			End Set
		End Property

		Public Property Balance As Decimal
			Get
				Return Me.m_Balance
			End Get
			Set(ByVal value As Decimal)
				Dim oldValue As Decimal = Me.m_Balance
				Me.m_Balance = value
				SetModified(oldValue, value, "Balance")
			End Set
		End Property

		Public Property Generated As Boolean
			Get
				Return Me.m_Generated
			End Get
			Set(ByVal value As Boolean)
				Dim oldValue As Boolean = Me.m_Generated
				Me.m_Generated = value
				SetModified(oldValue, value, "Generated")
			End Set
		End Property

		Public Property CheckItemId As Integer
			Get
				Return Me.m_CheckItemId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_CheckItemId
				Me.m_CheckItemId = value
				SetModified(oldValue, value, "CheckItemId")
			End Set
		End Property

		Public Property MunicipalCheckActivityTypeId As Integer
			Get
				Return Me.m_MunicipalCheckActivityTypeId
			End Get
			Set(ByVal value As Integer)
				Dim oldValue As Integer = Me.m_MunicipalCheckActivityTypeId
				Me.m_MunicipalCheckActivityTypeId = value
				SetModified(oldValue, value, "MunicipalCheckActivityTypeId")
			End Set
		End Property

		Public Property CheckDate As InsDateTime
			Get
				Return Me.m_CheckDate
			End Get
			Set(ByVal value As InsDateTime)
				' As in every setter here, the literal passed to SetModified matches the property
				' name. Keep that literal in step if the property is renamed.
				Dim oldValue As InsDateTime = Me.m_CheckDate
				Me.m_CheckDate = value
				SetModified(oldValue, value, "CheckDate")
			End Set
		End Property

#End Region

		'----------------------------------------------------------------------------------
		' Name: OnSerializingMethod
		' Description: Forces DateTimes to nullable when serializing 
		'----------------------------------------------------------------------------------
		<OnSerializing> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Fields are written directly, so SetModified is not called. A whitespace-only tax
			' code such as " " is also left out of the output and is String.Empty afterward.
			If String.IsNullOrWhiteSpace(Me.m_TaxCode) Then Me.m_TaxCode = Nothing
			' Only an empty date is switched. A real date is written unchanged.
			If Me.m_CheckDate.IsEmpty Then Me.m_CheckDate.SetToNothing()

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnSerializedMethod
		' Description: Forces string methods from possible Nothing to String.Empty
		'----------------------------------------------------------------------------------
		<OnSerialized> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_TaxCode Is Nothing Then Me.m_TaxCode = String.Empty
			' Reverses the serializing step, so after a write the object has the same shape as
			' before. The one difference is that a whitespace tax code is now String.Empty.
			If Me.m_CheckDate.IsNothing Then Me.m_CheckDate.SetToEmpty()

		End Sub

		'----------------------------------------------------------------------------------
		' Name: OnDeserializedMethod
		' Description: Forces string methods from possible Nothing to String.Empty
		'----------------------------------------------------------------------------------
		<OnDeserialized> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_TaxCode Is Nothing Then Me.m_TaxCode = String.Empty
			' If reading leaves the date in its Nothing state, it is set to empty. Readers then
			' see the same state an unserialized empty date has.
			If Me.m_CheckDate.IsNothing Then Me.m_CheckDate.SetToEmpty()

		End Sub

	End Class

End Namespace
