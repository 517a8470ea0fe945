' Carries a split-web-versions call for one customer and product type version. It also holds
' CompanyId, StateId, LobId, a revision number, a disposition and a user id, and the response
' reports Success. Several members start at non-default values, but all use EmitDefaultValue
' False. What reaches the service therefore depends on whether each value equals its type default,
' not on its initializer.
#Region "Imports"
Imports System.ServiceModel
Imports System.Runtime.Serialization
#End Region

Namespace DiamondComposerService.SplitWebVersions
	<DataContract> _
	Public Class RequestData
		Inherits RequestDataBase
#Region "Class Members"
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Private m_CustomerId As Short

		<DataMember(Name:="ProductTypeVersionId", EmitDefaultValue:=False)> _
		Private m_ProductTypeVersionId As Integer

		''' <summary>
		''' -1 differs from the Integer default, so an untouched request sends -1, while setting 0
		''' drops the element. The same holds for StateId and LobId below.
		''' </summary>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
		Private m_CompanyId As Integer = -1

		<DataMember(Name:="StateId", EmitDefaultValue:=False)> _
		Private m_StateId As Integer = -1

		<DataMember(Name:="LobId", EmitDefaultValue:=False)> _
		Private m_LobId As Integer = -1

		''' <summary>
		''' Starts at 1, so an untouched request sends 1. If a caller sets 0, nothing is written,
		''' and the service reads 0, not 1, because DataContractSerializer builds the received
		''' object without running field initializers.
		''' </summary>
		<DataMember(Name:="RevisionNum", EmitDefaultValue:=False)> _
		Private m_RevisionNum As Integer = 1

		''' <summary>
		''' Has no initializer, so 0 is omitted and read as 0.
		''' </summary>
		<DataMember(Name:="DispositionId", EmitDefaultValue:=False)> _
		Private m_DispositionId As Short

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Private m_UsersId As Integer
#End Region

#Region "Properties"
		Public Property CustomerId() As Short
			Get
				Return m_CustomerId
			End Get
			Set(value As Short)
				m_CustomerId = Value
			End Set
		End Property

		Public Property ProductTypeVersionId() As Integer
			Get
				Return m_ProductTypeVersionId
			End Get
			Set(value As Integer)
				m_ProductTypeVersionId = Value
			End Set
		End Property

		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(value As Integer)
				m_CompanyId = Value
			End Set
		End Property

		Public Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(value As Integer)
				m_StateId = Value
			End Set
		End Property

		Public Property LobId() As Integer
			Get
				Return m_LobId
			End Get
			Set(value As Integer)
				m_LobId = Value
			End Set
		End Property

        Public Property RevisionNum As Integer
            Get
                Return m_RevisionNum
            End Get
            Set(value As Integer)
                m_RevisionNum = value
            End Set
        End Property


		Public Property DispositionId() As Short
			Get
				Return m_DispositionId
			End Get
			Set(value As Short)
				m_DispositionId = Value
			End Set
		End Property

		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				m_UsersId = Value
			End Set
		End Property
#End Region
	End Class

	<DataContract> _
	Public Class ResponseData
		Inherits ResponseDataBase
#Region "Class Members"
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
#End Region

#Region "Properties"
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = Value
			End Set
		End Property
#End Region
	End Class

	<MessageContract(WrapperName:="SplitWebVersions.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="SplitWebVersions.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
