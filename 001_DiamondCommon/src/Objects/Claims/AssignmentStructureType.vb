' Links a claim assignment to a structure type, keyed on both ids, and carries a description text
' alongside them. Setters pass each value through the inherited SetFieldValue. The three
' serialization hooks work as a set around Description. Before writing, blank text becomes Nothing
' so it is left out. After writing or reading, Nothing becomes String.Empty, so code using the
' object sees an empty string rather than Nothing.
Imports System.Runtime.Serialization

Namespace Objects.Claims

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AssignmentStructureType")> _
    <Attributes.DataTable("connection_company", "ClaimAssignmentStructureTypeLink", "", New String() {"claimassignment_id", "structuretype_id"})> _
    Public Class AssignmentStructureType
        Inherits Diamond.Common.Objects.InsObject

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

#Region " ClaimAssignmentId "

        <Attributes.DataField("claimassignment_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimAssignmentId")> _
        Protected m_ClaimAssignmentId As Integer
        Public Property ClaimAssignmentId() As Integer
            Get
                Return m_ClaimAssignmentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimAssignmentId, value, "ClaimAssignmentId", True)
            End Set
        End Property

#End Region

#Region " StructureTypeId "

        <Attributes.DataField("structuretype_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="StructureTypeId")> _
        Protected m_StructureTypeId As Integer
        Public Property StructureTypeId() As Integer
            Get
                Return m_StructureTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StructureTypeId, value, "StructureTypeId", True)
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
            ' IsNullOrWhiteSpace also catches text such as three spaces. That text is set to
            ' Nothing and so, with EmitDefaultValue:=False, is not written at all.
            If (String.IsNullOrWhiteSpace(m_Description)) Then m_Description = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This must follow OnSerializingMethod, because it undoes the Nothing set there. It
            ' restores String.Empty, not the original text, so a Description of three spaces is
            ' empty after serializing.
            If (m_Description Is Nothing) Then m_Description = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A payload without Description leaves the field Nothing; this turns it into
            ' String.Empty.
            If (m_Description Is Nothing) Then m_Description = String.Empty
        End Sub

#End Region

    End Class

End Namespace
