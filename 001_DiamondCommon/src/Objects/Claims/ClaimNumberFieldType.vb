' Maps a ClaimNumberFieldType row, an id, a description and two Boolean flags, onto a
' data-contract object whose setters go through the inherited SetFieldValue. The three
' serialization callbacks keep Description empty rather than Nothing in memory. They also let a
' blank description be omitted from the serialized output.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Namespace Objects.Claims
    <DataTable("connection_company", "ClaimNumberFieldType", "", {"claimnumberfieldtype_id"})> _
   <DataContract(Name:="ClaimNumberFieldType", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
   <Serializable()> _
    Public Class ClaimNumberFieldType : Inherits InsObject


#Region " Properties "


        <DataField("claimnumberfieldtype_id")> _
      <DataMember(Name:="ClaimNumberFieldTypeId", EmitDefaultValue:=False)> _
      Protected m_ClaimNumberFieldTypeId As Integer
        Public Property ClaimNumberFieldTypeId() As Integer
            Get
                Return m_ClaimNumberFieldTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimNumberFieldTypeId, value, "ClaimNumberFieldTypeId", True)
            End Set
        End Property

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' IsSequence and IsConstant are separate flags, and nothing in this class stops both being
        ''' True or both False. Because of EmitDefaultValue:=False, a False flag is not written and
        ''' reads back as False.
        ''' </summary>
        <DataField("is_sequence")> _
        <DataMember(Name:="IsSequence", EmitDefaultValue:=False)> _
        Protected m_IsSequence As Boolean
        Public Property IsSequence() As Boolean
            Get
                Return m_IsSequence
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsSequence, value, "IsSequence", True)
            End Set
        End Property

        <DataField("is_constant")> _
        <DataMember(Name:="IsConstant", EmitDefaultValue:=False)> _
       Protected m_IsConstant As Boolean
        Public Property IsConstant() As Boolean
            Get
                Return m_IsConstant
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsConstant, value, "IsConstant", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank or whitespace-only description becomes Nothing so the member is left out;
            ' for example " " is not written at all and ends as an empty string once
            ' OnSerializedMethod runs.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' On the receiving side an omitted Description stays Nothing after reading, so it is reset
        ''' to empty here to match the state left after serialization.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub
#End Region

    End Class

End Namespace
