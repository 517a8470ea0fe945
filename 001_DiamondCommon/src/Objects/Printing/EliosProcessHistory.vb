' Maps one EliosProcessHistory row on top of InsPolicyObject: the row's own id, carrier, batch
' status and additional-interest numbers, and a form number string. Properties read fields
' directly and write through SetFieldValue. The three serialization callbacks keep FormNumber as
' String.Empty in memory while leaving a blank one out of the serialized output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "EliosProcessHistory", "eliosprocesshistory_id", "eliosprocesshistory_id")>
	Public Class EliosProcessHistory
		Inherits InsPolicyObject

#Region "Definitions"

		<DataField("eliosprocesshistory_id")>
		<DataMember(Name:="EliosProcessHistoryId", EmitDefaultValue:=False)>
		Protected m_EliosProcessHistoryId As Integer

		<DataField("currentcarrier_id")>
		<DataMember(Name:="CurrentCarrierId", EmitDefaultValue:=False)>
		Protected m_CurrentCarrierId As Integer

		<DataField("batchstatus_id")>
		<DataMember(Name:="BatchStatusId", EmitDefaultValue:=False)>
		Protected m_BatchStatusId As Integer

		<DataField("additionalinterest_num")>
		<DataMember(Name:="AdditionalInterestNum", EmitDefaultValue:=False)>
		Protected m_AdditionalInterestNum As Integer

		<DataField("form_number")>
		<DataMember(Name:="FormNumber", EmitDefaultValue:=False)>
		Protected m_FormNumber As String

#End Region
#Region "Properties"
		''' <summary>
		''' No field has an initializer, so FormNumber stays Nothing in a new instance until it is
		''' set or the object goes through serialization.
		''' </summary>
		Public Sub New()

		End Sub

		Public Property EliosProcessHistoryId() As Integer
			Get
				Return m_EliosProcessHistoryId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_EliosProcessHistoryId, Value, "EliosProcessHistoryId", True)
			End Set
		End Property

		Public Property CurrentCarrierId() As Integer
			Get
				Return m_CurrentCarrierId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CurrentCarrierId, value, "CurrentCarrierId", True)
			End Set
		End Property

		Public Property BatchStatusId() As Integer
			Get
				Return m_BatchStatusId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BatchStatusId, value, "BatchStatusId", True)
			End Set
		End Property

		Public Property AdditionalInterestNum() As Integer
			Get
				Return m_AdditionalInterestNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_AdditionalInterestNum, value, "AdditionalInterestNum", True)
			End Set
		End Property

		Public Property FormNumber() As String
			Get
				Return m_FormNumber
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_FormNumber, Value, "FormNumber", True)
			End Set
		End Property

#End Region
#Region "Serialization"

		''' <summary>
		''' A blank FormNumber such as "   " becomes Nothing before writing so EmitDefaultValue
		''' skips it.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_FormNumber) Then m_FormNumber = Nothing
		End Sub

		''' <summary>
		''' Restores String.Empty once writing finishes, so the instance keeps "" rather than the
		''' original blank text.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_FormNumber Is Nothing Then m_FormNumber = String.Empty
		End Sub

		''' <summary>
		''' Reading a payload without FormNumber leaves Nothing, which is replaced here by
		''' String.Empty.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_FormNumber Is Nothing Then m_FormNumber = String.Empty
		End Sub

#End Region

	End Class

End Namespace
