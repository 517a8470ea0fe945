' Defines the VerifyUserCanSaveIssue message pair: the request identifies a policy by id and image
' number and the response returns a success flag. Both data classes inherit the shared request and
' response bases and are wrapped in message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.VerifyUserCanSaveIssue
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Properties"
        ''' <summary>
        ''' Both ids are omitted when 0 and read back as 0, so a missing id and an id of 0 look the
        ''' same to the receiver.
        ''' </summary>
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

        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)> _
        Private m_PolicyImageNumber As Integer

        Public Property PolicyImageNumber() As Integer
            Get
                Return m_PolicyImageNumber
            End Get

            Set(value As Integer)
                m_PolicyImageNumber = value
            End Set
        End Property
#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

    End Class

    <DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		''' <summary>
		''' Success is sent only when True; an absent element reads as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get

			Set(value As Boolean)
				m_Success = value
			End Set
		End Property


#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

	<MessageContract(WrapperName:="VerifyUserCanSaveIssue.Request")> _
	Public Class Request
		Inherits Common.Services.Messages.RequestBase(Of RequestData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

	<MessageContract(WrapperName:="VerifyUserCanSaveIssue.Response")> _
	Public Class Response
		Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

End Namespace
