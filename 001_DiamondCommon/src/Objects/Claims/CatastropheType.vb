' Links a claim catastrophe to a catastrophe type through a two-column key and carries a
' description, handled the same way as in AssignmentStructureType. The data contract is published
' under the name ClaimCatastropheState rather than the class name, so serialized payloads and any
' contract matching use that name. Setters go through SetFieldValue. The hooks turn blank
' descriptions into Nothing before writing and restore String.Empty after writing and after
' reading.
Imports System.Runtime.Serialization

Namespace Objects.Claims

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimCatastropheState")> _
    <Attributes.DataTable("connection_company", "ClaimCatastropheClaimCatastropheTypeLink", "", New String() {"claimcatastrophe_id", "claimcatastrophetype_id"})> _
    Public Class CatastropheType
        Inherits Diamond.Common.Objects.InsObject

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

#Region " ClaimCatastropheId "

        <Attributes.DataField("claimcatastrophe_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimCatastropheId")> _
        Protected m_ClaimCatastropheId As Integer
        Public Property ClaimCatastropheId() As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimCatastropheId, value, "ClaimCatastropheId", True)
            End Set
        End Property

#End Region

#Region " ClaimCatastropheTypeId "

        <Attributes.DataField("claimcatastrophetype_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimCatastropheTypeId")> _
        Protected m_ClaimCatastropheTypeId As Integer
        Public Property ClaimCatastropheTypeId() As Integer
            Get
                Return m_ClaimCatastropheTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimCatastropheTypeId, value, "ClaimCatastropheTypeId", True)
            End Set
        End Property

#End Region

#Region " Description "

        <Attributes.DataField("dscr", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="Description")> _
        Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

#End Region

#Region " Serialization Place Holders "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only text becomes Nothing, so EmitDefaultValue:=False drops it
            ' from the output.
            If (String.IsNullOrWhiteSpace(m_Description)) Then m_Description = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after writing and replaces the Nothing set in OnSerializingMethod with
            ' String.Empty. The original whitespace is not restored.
            If (m_Description Is Nothing) Then m_Description = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This covers payloads that omit Description, so readers get String.Empty instead of
            ' Nothing.
            If (m_Description Is Nothing) Then m_Description = String.Empty
        End Sub

#End Region

    End Class

End Namespace
