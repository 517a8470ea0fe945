' Describes one levy recorded against a claim payee: its own id, the payee id, a type id, the
' amount, the date received and free-text comments. Setters go through the inherited
' SetFieldValue. Three serialization callbacks normalize Comments and DateReceived around each
' serializer pass. Before writing, blank comments and an empty date are switched to their null
' forms so EmitDefaultValue:=False omits them. After writing and after reading they are switched
' back, so code using the object sees String.Empty and an empty date rather than the null forms.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Payee
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' This object represents the properties and methods of a levy
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimPayeeLevy")>
    <DataTable("connection_company", "ClaimPayeeLevy", "claimpayeelevy_id", New String() {"claimpayeelevy_id"})>
    Public Class Levy
        Inherits InsObject

        ''' <summary>
        ''' Zero ids are omitted from serialized output because of EmitDefaultValue:=False, and read
        ''' back as 0 when absent.
        ''' </summary>
        <DataField("claimpayeelevy_id")>
        <DataMember(Name:="ClaimPayeeLevyId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeLevyId As Integer

        <DataField("claimpayee_id")>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Integer

        <DataField("date_received")>
        <DataMember(Name:="DateReceived", EmitDefaultValue:=False)>
        Protected m_DateReceived As InsDateTime

        <DataField("claimpayeelevytype_id")>
        <DataMember(Name:="ClaimPayeeLevyTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeLevyTypeId As Integer

        ''' <summary>
        ''' A zero amount is likewise left out of the output and reads back as 0, so after
        ''' deserialization a missing Amount cannot be told apart from an Amount of 0.
        ''' </summary>
        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        <DataField("comments")>
        <DataMember(Name:="Comments", EmitDefaultValue:=False)>
        Protected m_Comments As String

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets or sets the claim payee levy id
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property ClaimPayeeLevyId() As Integer
            Get
                Return m_ClaimPayeeLevyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPayeeLevyId, Value, "ClaimPayeeLevyId", True)
            End Set
        End Property

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets or sets the claim payee id
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
            End Set
        End Property

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets or sets the date received
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property DateReceived() As InsDateTime
            Get
                Return m_DateReceived
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_DateReceived, Value, "DateReceived", True)
            End Set
        End Property

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets or sets the claim payee levy type id
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property ClaimPayeeLevyTypeId() As Integer
            Get
                Return m_ClaimPayeeLevyTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPayeeLevyTypeId, Value, "ClaimPayeeLevyTypeId", True)
            End Set
        End Property

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets or sets the amount
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_Amount, Value, "Amount", True)
            End Set
        End Property

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Gets or sets the Comments
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Public Property Comments() As String
            Get
                Return m_Comments
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Comments, Value, "Comments", True)
            End Set
        End Property

#Region "    Serialization / Deserialization Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only comments are treated as blank, so "   " is dropped from the output
            ' and ends up as String.Empty once OnSerializedMethod runs.
            If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = Nothing
            ' The date has its own empty and null states instead of string checks. Switching it to
            ' the null state is what lets the serializer skip it.
            If m_DateReceived.IsEmpty() Then m_DateReceived.SetToNothing()
        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the in-memory values right after writing, so serializing the object does
            ' not leave Comments as Nothing or the date in its null state.
            If m_Comments Is Nothing Then m_Comments = String.Empty
            If m_DateReceived.IsNothing() Then m_DateReceived.SetToEmpty()
        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A message without Comments or DateReceived leaves those fields in their null forms.
            ' Converting them here gives deserialized objects the same empty forms a freshly
            ' serialized object ends with.
            If m_Comments Is Nothing Then m_Comments = String.Empty
            If m_DateReceived.IsNothing() Then m_DateReceived.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
