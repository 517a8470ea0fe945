Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.SR2226Import

	''' <summary>
	''' RequestData class for SR2226Import call
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class

	''' <summary>
	''' ResponseData class for SR2226Import call
	''' </summary>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		''' <summary>
		''' The request carries only base members. False is not written, so a missing Success reads
		''' as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		#End Region

		#Region " Public Properties "

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
		#End Region
	End Class

	''' <summary>
	''' SR2226Import object
	''' </summary>
	<MessageContract(WrapperName:="SR2226Import.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' SR2226Import object
	''' </summary>
	<MessageContract(WrapperName:="SR2226Import.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
