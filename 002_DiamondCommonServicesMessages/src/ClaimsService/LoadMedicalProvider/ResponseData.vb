' Returns the single medical provider that was loaded.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace ClaimsService.LoadMedicalProvider
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The initializer runs only on normal construction. The data contract serializer skips
		''' constructors, so a message without this element deserializes with Nothing here.
		''' </summary>
		<DataMember(Name:="MedicalProvider", EmitDefaultValue:=False)>
		Private m_MedicalProvider As New Objects.Claims.Claimant.MedicalProvider()
		Public Property MedicalProvider() As Objects.Claims.Claimant.MedicalProvider
			Get
				Return m_MedicalProvider
			End Get
			Set(ByVal value As Objects.Claims.Claimant.MedicalProvider)
				m_MedicalProvider = value
			End Set
		End Property
	End Class
End Namespace
