' Holds one additional interest on a claim, made of a person entity, a loan number and an integer
' type id, as a data contract serialized from its protected fields rather than its properties. The
' Person getter builds an empty entity when the field is Nothing, so callers never get Nothing
' back.
Imports System.Runtime.Serialization

Namespace Objects.Claims
	<Serializable, DataContract(Name:="LegacyAdditionalInterest", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class LegacyAdditionalInterest
		<DataMember(Name:="Person", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_Person As LegacyEntity
        Public Property Person() As LegacyEntity
            Get
                ' The first read stores the new entity, so from then on it is serialized with this
                ' object.
                If m_Person Is Nothing Then m_Person = New LegacyEntity
                Return m_Person
            End Get
            Set(ByVal value As LegacyEntity)
                m_Person = value
            End Set
        End Property


		<DataMember(Name:="LoanNumber", IsRequired:=False, EmitDefaultValue:=False)> _
		Protected m_LoanNumber As String = String.Empty
		Public Property LoanNumber() As String
			Get
				Return m_LoanNumber
			End Get
			Set(ByVal value As String)
				m_LoanNumber = value
			End Set
		End Property

		''' <summary>
		''' This member keeps EmitDefaultValue at True, so a type id of 0 is still written out.
		''' </summary>
		<DataMember(Name:="AdditionalInterestTypeId")> _
		Protected m_AdditionalInterestTypeId As Integer
		Public Property AdditionalInterestTypeId() As Integer
			Get
				Return m_AdditionalInterestTypeId
			End Get
			Set(ByVal value As Integer)
				m_AdditionalInterestTypeId = value
			End Set
		End Property

	End Class
End Namespace
