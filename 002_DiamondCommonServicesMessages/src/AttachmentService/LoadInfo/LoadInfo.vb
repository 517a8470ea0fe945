' Message types for looking up the stored details of one attachment: the request sends an
' AttachmentId, and the response returns a single AttachListItem. Request and Response wrap these
' as LoadInfo.Request and LoadInfo.Response, and all their content comes from their generic base
' classes.
Imports Diamond.Common.Objects.Attachments
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AttachmentService.LoadInfo
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> _
        Private m_AttachmentId As Int32

#End Region

#Region "Properties"

        Public Property AttachmentId() As Int32
            Get
                Return m_AttachmentId
            End Get
            Set(ByVal value As Int32)
                m_AttachmentId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' Nothing is left out of the payload and arrives as Nothing, which a receiver meets
        ''' whenever the sender did not set an item.
        ''' </summary>
        <DataMember(Name:="AttachItem", EmitDefaultValue:=False)> _
        Private m_AttachItem As AttachListItem

#End Region

#Region "Properties"

        Public Property AttachItem() As AttachListItem
            Get
                Return m_AttachItem
            End Get
            Set(ByVal value As AttachListItem)
                m_AttachItem = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadInfo.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadInfo.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
