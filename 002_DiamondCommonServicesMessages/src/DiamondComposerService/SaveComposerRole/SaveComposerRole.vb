' Saves one ComposerRole and returns Success. The request also carries Delete and NewRole flags
' and the id of a composer user. The role getter creates a blank ComposerRole on first read, so
' callers can set its fields without constructing one.
#Region "Imports"
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Objects
#End Region

Namespace DiamondComposerService.SaveComposerRole
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Class Members"
		<DataMember(Name:="ComposerRole", EmitDefaultValue:=False)> _
		Private m_ComposerRole As ComposerRole

        ''' <summary>
        ''' Zero is not written, so the service reads 0 when the caller leaves it unset.
        ''' </summary>
        <DataMember(Name:="ComposerUsersId", EmitDefaultValue:=False)> _
        Private m_ComposerUsersId As Integer

        ''' <summary>
        ''' Delete and NewRole travel only when True, so a request built without touching them
        ''' reaches the service with both False.
        ''' </summary>
        <DataMember(Name:="Delete", EmitDefaultValue:=False)> _
		Private m_Delete As Boolean

		<DataMember(Name:="NewRole", EmitDefaultValue:=False)> _
		Private m_NewRole As Boolean
#End Region

#Region "Properties"
		Public Property ComposerRole() As ComposerRole
			Get
				' The field is serialized rather than the property, so a request that has only
				' read this getter still sends a blank role instead of omitting it.
				If m_ComposerRole Is Nothing Then
					m_ComposerRole = New ComposerRole()
				End If
				Return m_ComposerRole
			End Get
			Set(value As ComposerRole)
				m_ComposerRole = value
			End Set
		End Property

        Public Property ComposerUsersId As Integer
            Get
                Return m_ComposerUsersId
            End Get
            Set(value As Integer)
                m_ComposerUsersId = value
            End Set
        End Property

        Public Property Delete() As Boolean
			Get
				Return m_Delete
			End Get
			Set(value As Boolean)
				m_Delete = Value
			End Set
		End Property

		Public Property NewRole() As Boolean
			Get
				Return m_NewRole
			End Get
			Set(value As Boolean)
				m_NewRole = Value
			End Set
		End Property
#End Region
	End Class

	<DataContract()> _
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

	<MessageContract(WrapperName:="SaveComposerRole.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="SaveComposerRole.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
