' Defines the request and response pair for deleting a phone. The request identifies the phone by
' PhoneId together with WebPhoneType and LinkId, and the response payload is empty.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ContactService.DeletePhone
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Only PhoneId sets EmitDefaultValue:=False. A PhoneId of 0 is therefore omitted, while
        ''' WebPhoneType and LinkId are always written, even when they are 0.
        ''' </summary>
        <DataMember(Name:="PhoneId", EmitDefaultValue:=False)>
        Private m_PhoneId As Integer

        <DataMember(Name:="WebPhoneType")>
        Private m_WebPhoneType As Integer

        <DataMember(Name:="LinkId")>
        Private m_LinkId As Integer

        Public Property PhoneId As Integer
            Get
                Return m_PhoneId
            End Get
            Set(value As Integer)
                m_PhoneId = value
            End Set
        End Property

        Public Property WebPhoneType As Integer
            Get
                Return m_WebPhoneType
            End Get
            Set(value As Integer)
                m_WebPhoneType = value
            End Set
        End Property

        Public Property LinkId As Integer
            Get
                Return m_LinkId
            End Get
            Set(value As Integer)
                m_LinkId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' ResponseData declares no members, so the reply carries only what ResponseDataBase defines.
    ''' </summary>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="DeletePhone.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeletePhone.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
