' Holds one result row keyed by policy, policy image and result number, carrying an amount, loss
' and order dates and a type, with setters that route every change through SetFieldValue under the
' property's name. Serialization hooks blank out empty values before writing, then put the empty
' forms back after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Namespace Objects.Policy
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), DataTable("connection_company", "APlusResult", "", New String() {"policy_id", "policyimage_num", "aplusresult_num"})>
	Public Class APlusResults
		Inherits Entity
		<DataField("aplusresult_num"), DataMember(EmitDefaultValue:=False, Name:="APlusResultsNum")>
		Private m_APlusResultsNum As IdValue
	<DataField("amount"), DataMember(EmitDefaultValue:=False, Name:="Amount")>
		Protected m_Amount As Decimal
		<DataField("loss_date"), DataMember(EmitDefaultValue:=False, Name:="LossDate")>
		Protected m_LossDate As InsDateTime
		<DataField("order_date"), DataMember(EmitDefaultValue:=False, Name:="OrderDate")>
		Protected m_OrderDate As InsDateTime
		<DataField("type"), DataMember(EmitDefaultValue:=False, Name:="Type")>
		Protected m_Type As String = String.Empty
		Public Property APlusResultsNum() As IdValue
			Get
				' Creates the key on first read so the getter never returns Nothing; this
				' assignment bypasses SetFieldValue.
				If m_APlusResultsNum Is Nothing Then m_APlusResultsNum = New IdValue
				Return m_APlusResultsNum
			End Get
			Set(value As IdValue)
				SetFieldValue(m_APlusResultsNum, value, "APlusResultsNum")
			End Set
		End Property
		Public Property Amount() As Decimal
			Get
				Return m_Amount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_Amount, value, "Amount")
			End Set
		End Property
		Public Property LossDate() As InsDateTime
			Get
				Return m_LossDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_LossDate, value, "LossDate")
			End Set
		End Property
		Public Property OrderDate() As InsDateTime
			Get
				Return m_OrderDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_OrderDate, value, "OrderDate")
			End Set
		End Property
        Public Property Type() As String
            Get
                Return m_Type
            End Get
            Set(value As String)
                SetFieldValue(m_Type, value, "Type")
            End Set
        End Property
        <OnSerializingAttribute()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A Nothing string with EmitDefaultValue False is left out of the output, so blank or
            ' whitespace-only types are not written.
            If String.IsNullOrWhiteSpace(m_Type) Then
                m_Type = Nothing
            End If
            ' Empty dates are switched to their nothing state before writing, matching the
            ' handling of Type.
            If (m_LossDate.IsEmpty) Then
                m_LossDate.SetToNothing()
            End If
            If (m_OrderDate.IsEmpty) Then
                m_OrderDate.SetToNothing()
            End If
        End Sub
		<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Restores the in-memory forms once writing ends; a type of "  " comes back as
			' String.Empty, not as the original spaces.
			If m_Type Is Nothing Then
				m_Type = String.Empty
			End If
			If (m_LossDate.IsNothing) Then
				m_LossDate.SetToEmpty()
			End If
			If (m_OrderDate.IsNothing) Then
				m_OrderDate.SetToEmpty()
			End If
		End Sub
		<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' DataContract deserialization skips field initializers, so a missing Type arrives as
			' Nothing and is reset here.
			If m_Type Is Nothing Then
				m_Type = String.Empty
			End If
			If (m_LossDate.IsNothing) Then
				m_LossDate.SetToEmpty()
			End If
			If (m_OrderDate.IsNothing) Then
				m_OrderDate.SetToEmpty()
			End If
		End Sub
	End Class
End Namespace
