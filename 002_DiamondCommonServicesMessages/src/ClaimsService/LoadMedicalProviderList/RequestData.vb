' Carries a medical provider id for the list request.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadMedicalProviderList
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
		
		''' <summary>
		''' An id of zero is omitted when serialized and reads back as zero.
		''' </summary>
		<DataMember(Name:="MedicalProviderId", EmitDefaultValue:=False)>
		Private m_MedicalProviderId As Long
		Public Property MedicalProviderId() As Long
			Get
				Return m_MedicalProviderId
			End Get
			Set(ByVal value As Long)
				m_MedicalProviderId = value
			End Set
		End Property
		
	End Class
End Namespace
