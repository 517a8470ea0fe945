' Defines the request and response messages for the FillSAQData operation, and both bodies carry a
' single policy image under the same wire name, PolicyImage. RequestData and ResponseData are the
' serializable bodies. Request and Response bind them to the generic message bases and fix the
' body wrapper element names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace ThirdPartyService.FillSAQData

	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' When this field is Nothing it is left out of the serialized body, so a receiver that
		''' gets no image sees Nothing here.
		''' </summary>
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Private m_PolicyImage As Diamond.Common.Objects.Policy.Image

		Public Property PolicyImage() As Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal Value As Image)
				m_PolicyImage = Value
			End Set
		End Property

    End Class

	<DataContract()> _
	Public Class ResponseData : Inherits ResponseDataBase

		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Private m_PolicyImage As Image

		Public Property PolicyImage() As Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal Value As Image)
				m_PolicyImage = Value
			End Set
		End Property

    End Class

	<System.ServiceModel.MessageContract(WrapperName:="FillSAQData.Request")> _
	Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="FillSAQData.Response")> _
	Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
