' Defines the request and response messages for deleting a contact. Request wraps a RequestData
' that carries only ContactId, and Response wraps an empty ResponseData, so the reply carries only
' what ResponseDataBase holds.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ContactService.DeleteContact
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' No EmitDefaultValue setting is given, so ContactId is always written, including when it
        ''' is 0.
        ''' </summary>
        <DataMember(Name:="ContactId")>
        Private m_ContactId As Integer

        ''' <summary>
        ''' Portal web contact id
        ''' </summary>
        ''' <returns></returns>
        Public Property ContactId As Integer
            Get
                Return m_ContactId
            End Get
            Set(value As Integer)
                m_ContactId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="DeleteContact.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteContact.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
