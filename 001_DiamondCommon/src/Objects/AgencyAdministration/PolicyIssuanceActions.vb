' Holds a policy issuance action's id and description on InsObject, and its DataTable attribute
' names a table and its id column. Setters pass through SetFieldValue, and the description is
' blanked to Nothing before serializing and set back to String.Empty afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.AgencyAdministration
	<Serializable()> <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "PolicyIssuanceAction", "", "policyissuanceaction_id")>
	Public Class PolicyIssuanceActions
		Inherits InsObject

		''' <summary>
		''' Private rather than Protected like Description, so subclasses reach the id only through
		''' the property.
		''' </summary>
		<DataField("policyissuanceaction_id")> <DataMember(Name:="PolicyIssuanceActionID", EmitDefaultValue:=False)>
		Private m_PolicyIssuanceActionID As Integer

		<DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String = String.Empty


		Public Property PolicyIssuanceActionID() As Integer
			Get
				Return Me.m_PolicyIssuanceActionID
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Me.m_PolicyIssuanceActionID, value, "PolicyIssuanceActionID", True)
			End Set
		End Property

		Public Property Description As String
			Get
				Return Me.m_Description
			End Get
			Set(value As String)
				Me.SetFieldValue(Me.m_Description, value, "Description", True)
			End Set
		End Property

		''' <summary>
		''' A whitespace-only description counts as blank here, so it is left out of the output and
		''' returns as "".
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'Convert empty strings to null for serialization purposes
			If (String.IsNullOrWhiteSpace(Me.m_Description)) Then Me.m_Description = Nothing

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'convert nulls back to empty strings: serialization finished
			If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty
		End Sub

		''' <summary>
		''' Restores the "" default when the payload had no Description, since field initializers do
		''' not run during deserialization.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'convert nulls back to empty strings: deserialization finished
			If (Me.m_Description Is Nothing) Then Me.m_Description = String.Empty
		End Sub

	End Class
End Namespace
