Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.ESign.Save

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing ESign is left out of the request entirely, so the receiver sees Nothing.
        ''' </summary>
        <DataMember(Name:="ESign", EmitDefaultValue:=False)>
        Private m_ESign As Objects.ESign
        Public Property ESign As Objects.ESign
            Get
                Return m_ESign
            End Get
            Set(value As Objects.ESign)
                m_ESign = value
            End Set
        End Property

        ''' <summary>
        ''' Byte holds levels 0 through 255; a level of 0 is dropped from the message and reads back
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="ESignLevelId", EmitDefaultValue:=False)>
        Private m_ESignLevelId As Byte
        Public Property ESignLevelId As Byte
            Get
                Return m_ESignLevelId
            End Get
            Set(value As Byte)
                m_ESignLevelId = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default, so an AttachForms of False is not written at all and the receiver
        ''' reads it as False.
        ''' </summary>
        <DataMember(Name:="AttachForms", EmitDefaultValue:=False)>
        Private m_AttachForms As Boolean
        Public Property AttachForms As Boolean
            Get
                Return m_AttachForms
            End Get
            Set(value As Boolean)
                m_AttachForms = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(Objects.ESign))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is omitted as well, so a response with no Success element reads as
        ''' False, the same as an explicit failure.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ESign.Save.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="ESign.Save.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
