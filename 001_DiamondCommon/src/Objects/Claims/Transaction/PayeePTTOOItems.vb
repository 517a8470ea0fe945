' Defines a serializable item attached to a claim payee through ClaimPayeeId, carrying a phrase
' id, a display order and a description. It uses its own id column as the table key. Properties
' read their protected fields and write through the inherited SetFieldValue. Three serialization
' callbacks keep Description as a string in memory while leaving a blank one out of the serialized
' data.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.Transaction
    <DataContract(Name:="ClaimTransactionPayeePayToTheOrderOfItem", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimTransactionPayeePttooItems", "claimtransactionpayeepttooitems_id", New String() {"claimtransactionpayeepttooitems_id"})> _
    <Serializable()> _
    Public Class PayeePTTOOItems
        Inherits InsObject

        <DataField("claimtransactionpayeepttooitems_id")>
        <DataMember(Name:="ClaimTransactionPayeePTTOOItemsId", EmitDefaultValue:=False)>
        Protected m_ClaimTransactionPayeePTTOOItemsId As Integer
        Public Property ClaimTransactionPayeePTTOOItemsId() As Integer
            Get
                Return m_ClaimTransactionPayeePTTOOItemsId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimTransactionPayeePTTOOItemsId, value, "ClaimTransactionPayeePTTOOItemsId", True)
            End Set
        End Property

        <DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Integer
        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        <DataField("claimpayeephrase_id")>
        <DataMember(Name:="ClaimPayeePhraseId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeePhraseId As Integer
        Public Property ClaimPayeePhraseId() As Integer
            Get
                Return m_ClaimPayeePhraseId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeePhraseId, value, "ClaimPayeePhraseId", True)
            End Set
        End Property

        ''' <summary>
        ''' A DisplayOrder of 0 is not written because EmitDefaultValue is False, and a reader
        ''' missing the member gets 0 back anyway.
        ''' </summary>
        <DataField("display_order")>
        <DataMember(Name:="DisplayOrder", EmitDefaultValue:=False)>
        Protected m_DisplayOrder As Integer
        Public Property DisplayOrder() As Integer
            Get
                Return m_DisplayOrder
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_DisplayOrder, value, "DisplayOrder", True)
            End Set
        End Property

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs before writing. A null, empty or whitespace-only description becomes Nothing,
            ' which EmitDefaultValue False then omits, so a description of "   " is sent as no
            ' member at all.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and puts String.Empty back. As a result, a description that was "
            ' " before serializing reads as "" afterwards instead of its earlier text.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An omitted Description arrives as Nothing, and this turns it into String.Empty.
            ' Deserialized items therefore never hold Nothing here, while a freshly constructed
            ' item still does until Description is set.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

    End Class
End Namespace
