' Message types for loading the mortgagees of one policy image. The request identifies the image
' by PolicyId and PolicyImageNum; the response returns a success flag and a collection of
' Mortgagee objects. Both request ids are omitted from the message when 0. The response collection
' is created with the object and exposed read-only, so callers add to it rather than replace it.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.LoadMortgagees

	''' <remarks>
	''' </remarks>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer

		''' <remarks>
		''' </remarks>
		Public Property PolicyId() As Integer
			Get
				' A PolicyId of 0 is not written to the message and reads back as 0.
				Return m_PolicyId
			End Get
			Set(ByVal Value As Integer)
				m_PolicyId = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public Property PolicyImageNum() As Integer
			Get
				' Together with PolicyId, this selects the image. A value of 0 is not sent and
				' reads back as 0.
				Return m_PolicyImageNum
			End Get
			Set(ByVal Value As Integer)
				m_PolicyImageNum = Value
			End Set
		End Property

	End Class

	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(Mortgagee))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Mortgagees", EmitDefaultValue:=False)> _
		Private m_Mortgagees As New InsCollection(Of Mortgagee)

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				' A False result is not written, and the receiver keeps its default False.
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

		''' <remarks>
		''' </remarks>
		Public ReadOnly Property Mortgagees() As InsCollection(Of Mortgagee)
			Get
				' An empty collection is not a default value, so it is still written as an empty
				' list; only Nothing would be omitted.
				Return Me.m_Mortgagees
			End Get
		End Property
	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadMortgagees.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="LoadMortgagees.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
