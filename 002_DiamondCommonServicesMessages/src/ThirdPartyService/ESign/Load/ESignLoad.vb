' Defines the message contract for loading an e-sign record. RequestData carries the policy
' identifiers and the level, ResponseData returns one Objects.ESign, and Request and Response bind
' those payloads to the ESign.Load wrapper names. Each member is serialized from its private
' backing field under the Name in its DataMember attribute, so renaming a property leaves the wire
' format unchanged, but changing a Name string breaks the other side.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.ESign.Load

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue is False, so a PolicyId of 0 is left out of the message and reads back
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' Byte holds levels 0 through 255, and a level of 0 is omitted like the integer fields.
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

    End Class

    <DataContract()>
    <KnownType(GetType(Objects.ESign))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing ESign is not written, so the receiver gets Nothing rather than an empty
        ''' object.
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

    End Class

    ''' <summary>
    ''' Request adds no members of its own; its payload is the RequestData given as the generic
    ''' argument.
    ''' </summary>
    <MessageContract(WrapperName:="ESign.Load.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="ESign.Load.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
