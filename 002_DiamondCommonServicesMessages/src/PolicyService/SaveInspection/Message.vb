' Defines the messages for saving an inspection on a policy. The request sends the policy id and
' the inspection. The response returns a success flag with an inspection. The contracts wrap these
' data classes in the shared base messages.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.SaveInspection

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="Item", EmitDefaultValue:=False)>
		Private m_Item As Inspection

#End Region

#Region " Properties "

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				m_PolicyId = Value
			End Set
		End Property

		Public Property Item As Inspection
			Get
				Return m_Item
			End Get
			Set
				m_Item = Value
			End Set
		End Property

#End Region

	End Class


	''' <summary>
	''' KnownType registers Inspection so the serializer accepts it in Item.
	''' </summary>
	<DataContract(), KnownType(GetType(Inspection))>
	Public Class ResponseData
		Inherits InsObject

#Region " Fields "

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' No lazy creation here: Item can be Nothing, in which case it is omitted and arrives as
		''' Nothing, in both request and response.
		''' </summary>
		<DataMember(Name:="Item", EmitDefaultValue:=False)>
		Private m_Item As Inspection

#End Region

#Region " Properties "

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set
				m_Success = Value
			End Set
		End Property

		Public Property Item As Inspection
			Get
				Return m_Item
			End Get
			Set
				m_Item = Value
			End Set
		End Property

#End Region

	End Class

	<MessageContract(WrapperName:="SaveInspection.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveInspection.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
