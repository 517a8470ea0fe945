' Returns medical providers as a collection of ComboData2 entries.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadMedicalProviderList
	<DataContract(), KnownType(GetType(Objects.Claims.Claimant.MedicalProvider))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The wire name is MedicalProvider while the property is MedicalProviderList, so clients
		''' must use the element name. The initializer is skipped on deserialization.
		''' </summary>
		<DataMember(Name:="MedicalProvider", EmitDefaultValue:=False)>
		Private m_MedicalProviderList As New InsCollection(Of ComboData2)()
		Public Property MedicalProviderList() As InsCollection(Of ComboData2)
			Get
				Return m_MedicalProviderList
			End Get
			Set(ByVal value As InsCollection(Of ComboData2))
				m_MedicalProviderList = value
			End Set
		End Property
		
	End Class
End Namespace
