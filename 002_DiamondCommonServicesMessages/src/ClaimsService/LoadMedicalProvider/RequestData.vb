' Identifies one medical provider by its Long id so it can be loaded.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadMedicalProvider
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' An id of zero is the default and is left out of the serialized message.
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
