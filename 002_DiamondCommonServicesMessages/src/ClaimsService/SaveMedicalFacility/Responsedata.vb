' Returns the save result: a success flag, the facility as saved, and a validation object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveMedicalFacility
	''' <summary>
	''' The class name is spelled Responsedata, and the response envelope refers to it by that exact
	''' name.
	''' </summary>
	<DataContract()> _
	Public Class Responsedata
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		''' <summary>
		''' Starts as a new facility but is Nothing after deserialization if the element was
		''' omitted.
		''' </summary>
		<DataMember(Name:="MedicalFacility", EmitDefaultValue:=False)>
		Private m_MedicalFacility As New Objects.Claims.Claimant.MedicalFacility()

		Public Property MedicalFacility() As Objects.Claims.Claimant.MedicalFacility
			Get
				Return m_MedicalFacility
			End Get
			Set(ByVal value As Objects.Claims.Claimant.MedicalFacility)
				m_MedicalFacility = value
			End Set
		End Property

		''' <summary>
		''' Has no initializer, so it stays Nothing unless set, and a Nothing value is omitted when
		''' serialized.
		''' </summary>
		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
		Private m_DiamondValidation As Objects.DiamondValidation

		Public Property DiamondValidation() As Objects.DiamondValidation
			Get
				Return m_DiamondValidation
			End Get
			Set(ByVal value As Objects.DiamondValidation)
				m_DiamondValidation = value
			End Set
		End Property
	End Class

End Namespace
