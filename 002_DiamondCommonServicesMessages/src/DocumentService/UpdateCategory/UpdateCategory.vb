' Defines the message contracts for UpdateCategory. The request pairs an ActionType with a company
' id and the DocumentCategoryItem to act on. The response reports the new item id and a Boolean
' result. The Request and Response envelopes carry these payloads through the generic bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DocumentService.UpdateCategory

    <DataContract()>
    <KnownType(GetType(DocumentCategoryItem))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because EmitDefaultValue is False, an ActionType whose underlying value is 0 is not
        ''' written, and it reads back as that same 0 value.
        ''' </summary>
        <DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)>
        Private m_ActionTypeId As ActionType


        ''' <summary>
        ''' This company id is sent separately from the Item's own CompanyId, and this class does
        ''' not check that the two agree.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        ''' <summary>
        ''' Item is not created lazily, so it stays Nothing unless the caller assigns it.
        ''' </summary>
        <DataMember(Name:="Item", EmitDefaultValue:=False)>
        Private m_Item As DocumentCategoryItem


        Public Property ActionTypeId As ActionType
            Get
                Return m_ActionTypeId
            End Get
            Set(ByVal value As ActionType)
                m_ActionTypeId = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property Item As DocumentCategoryItem
            Get
                Return m_Item
            End Get
            Set(ByVal value As DocumentCategoryItem)
                m_Item = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(DocumentCategoryItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A NewItemId of 0 and a Result of False are both omitted and read back as those defaults,
        ''' so an empty response looks like a failure with no id.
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

    <MessageContract(WrapperName:="UpdateCategory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="UpdateCategory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
