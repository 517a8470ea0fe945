' Defines the Issue messages. The request carries one CheckItem, a collection of CheckPayee
' entries and a ManualCheck flag, and the response reports Success and a CheckItemId. Every member
' uses EmitDefaultValue False, so Nothing, False and 0 are left out of the payload and arrive as
' those same defaults. Only the payee collection is created on demand; CheckItem stays Nothing
' until it is set.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Checks
Imports Diamond.Common.Objects

Namespace CheckService.Issue

#Region " Request Data "
    ''' <summary>
    ''' Both KnownType entries register the types of the request members with the data contract
    ''' serializer.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    <KnownType(GetType(CheckItem))> _
    <KnownType(GetType(CheckPayee))> _
    Public Class RequestData
        Inherits RequestDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckItem", EmitDefaultValue:=False)> Private m_CheckItem As CheckItem
        ''' <summary>
        ''' Left out while Nothing. Once the getter below has created it, an empty collection is
        ''' sent instead.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckPayeeArray", EmitDefaultValue:=False)> Private m_CheckPayeeArray As InsCollection(Of CheckPayee)
        ''' <summary>
        ''' False is omitted, so a receiver reads an absent flag as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ManualCheck", EmitDefaultValue:=False)> Private m_ManualCheck As Boolean

#Region " Public Properties "
        ' Public Properties
        Public Property CheckItem() As CheckItem
            Get
                ' There is no lazy creation here, so callers must check for Nothing before using
                ' the item.
                Return m_CheckItem
            End Get
            Set(ByVal Value As CheckItem)
                m_CheckItem = Value
            End Set
        End Property

        Public Property CheckPayeeArray() As InsCollection(Of CheckPayee)
            Get
                ' The first read creates an empty collection. For example, a request built without
                ' payees reports CheckPayeeArray.Count as 0 rather than failing on Nothing.
                If m_CheckPayeeArray Is Nothing Then
                    m_CheckPayeeArray = New InsCollection(Of CheckPayee)
                End If
                Return m_CheckPayeeArray
            End Get
            Set(ByVal Value As InsCollection(Of CheckPayee))
                m_CheckPayeeArray = Value
            End Set
        End Property

        Public Property ManualCheck() As Boolean
            Get
                Return m_ManualCheck
            End Get
            Set(ByVal Value As Boolean)
                m_ManualCheck = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' The callbacks have no body and leave every field as it was.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
#End Region

#Region " Response Data "
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ' Public Property Declarations
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' 0 is omitted, so a response with no id and a response with id 0 read the same.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CheckItemId", EmitDefaultValue:=False)> Private m_CheckItemId As Integer

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public Property CheckItemId() As Integer
            Get
                Return m_CheckItemId
            End Get
            Set(ByVal Value As Integer)
                m_CheckItemId = Value
            End Set
        End Property
    End Class
#End Region

#Region " Request "
    <MessageContract(WrapperName:="Issue.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
#End Region

#Region "Response"
    <MessageContract(WrapperName:="Issue.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
#End Region

End Namespace
