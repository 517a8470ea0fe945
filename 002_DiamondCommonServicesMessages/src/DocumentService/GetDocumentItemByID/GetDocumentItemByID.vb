' Defines the data contracts for GetDocumentItemByID: the request asks for one document by its id,
' and the response returns the full DocumentItem.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DocumentService.GetDocumentItemByID

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="DocumentId", EmitDefaultValue:=False)>
        Private m_DocumentId As Integer


        Public Property DocumentId As Integer
            Get
                Return m_DocumentId
            End Get
            Set(ByVal value As Integer)
                m_DocumentId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(DocumentItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="DocumentItem", EmitDefaultValue:=False)>
        Private m_DocumentItem As DocumentItem

        Public Property DocumentItem As DocumentItem
            Get
                ' A missing DocumentItem is replaced with a blank one whose DocumentId is 0.
                ' Callers must therefore check the id, not test for Nothing, to detect that no
                ' document came back.
                If m_DocumentItem Is Nothing Then m_DocumentItem = New DocumentItem
                Return m_DocumentItem
            End Get
            Set(ByVal value As DocumentItem)
                m_DocumentItem = value
            End Set
        End Property

    End Class

End Namespace
