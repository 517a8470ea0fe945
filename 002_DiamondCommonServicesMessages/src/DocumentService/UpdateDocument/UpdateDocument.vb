' Defines the message contracts for UpdateDocument. The request pairs an ActionType with the
' DocumentItem to act on. The response returns a new item id and a Boolean result, and named
' envelopes wrap both payloads.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DocumentService.UpdateDocument

    <DataContract()>
    <KnownType(GetType(DocumentItem))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An ActionType with underlying value 0 is left out of the XML and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)>
        Private m_ActionTypeId As ActionType

        ''' <summary>
        ''' The full DocumentItem is sent, including its FileData bytes when they are set. Item
        ''' stays Nothing unless it is assigned.
        ''' </summary>
        <DataMember(Name:="Item", EmitDefaultValue:=False)>
        Private m_Item As DocumentItem


        Public Property ActionTypeId As ActionType
            Get
                Return m_ActionTypeId
            End Get
            Set(ByVal value As ActionType)
                m_ActionTypeId = value
            End Set
        End Property

        Public Property Item As DocumentItem
            Get
                Return m_Item
            End Get
            Set(ByVal value As DocumentItem)
                m_Item = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(DocumentItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A NewItemId of 0 and a Result of False are both omitted on the wire and deserialize to
        ''' those same defaults.
        ''' </summary>
        <DataMember(Name:="NewItemId", EmitDefaultValue:=False)>
        Private m_NewItemId As Integer

        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As Boolean


        Public Property NewItemId As Integer
            Get
                Return m_NewItemId
            End Get
            Set(ByVal value As Integer)
                m_NewItemId = value
            End Set
        End Property

        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal value As Boolean)
                m_Result = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="UpdateDocument.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateDocument.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
