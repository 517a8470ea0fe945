' Carries a single UserSecurityQuestion from client to service in the request body. The response
' adds no fields of its own, and the Request and Response message contracts wrap these data
' classes in named body elements.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteUserSecurityQuestion

	<DataContract(), KnownType(GetType(UserSecurityQuestion))> _
	Public Class RequestData
		Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a question left as Nothing is omitted from the message
        ''' instead of being written as a null element.
        ''' </summary>
        <DataMember(Name:="UserSecurityQuestion", EmitDefaultValue:=False)> _
        Protected m_UserSecurityQuestion As UserSecurityQuestion
        Public Property UserSecurityQuestion() As UserSecurityQuestion
            Get
                Return m_UserSecurityQuestion
            End Get
            Set
                m_UserSecurityQuestion = Value
            End Set
        End Property

    End Class

	<DataContract(), KnownType(GetType(UserSecurityQuestion))> _
	Public Class ResponseData
		Inherits ResponseDataBase

    End Class

	<MessageContract(WrapperName:="DeleteUserSecurityQuestion.Request")> _
  Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

	<MessageContract(WrapperName:="DeleteUserSecurityQuestion.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
