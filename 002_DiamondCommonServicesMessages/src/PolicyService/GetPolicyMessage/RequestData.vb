' Defines the request data for fetching a policy message: a policy id, a policy image number and a
' flag for enhanced status details, each sent only when it differs from its default.
Imports System.Runtime.Serialization

Namespace PolicyService.GetPolicyMessage
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Integer
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get

			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property

		''' <summary>
		''' An image number of 0 is omitted and read back as 0, so the receiver cannot tell 0 from
		''' an unset value.
		''' </summary>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Private m_PolicyImageNum As Integer
		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get

			Set(value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property

		<DataMember(Name:="ReturnEnhancedStatusDetails", EmitDefaultValue:=False)> _
		Private m_ReturnEnhancedStatusDetails As Boolean
		Public Property ReturnEnhancedStatusDetails() As Boolean
			Get
				Return m_ReturnEnhancedStatusDetails
			End Get

			Set(value As Boolean)
				m_ReturnEnhancedStatusDetails = Value
			End Set
		End Property
#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

End Namespace
