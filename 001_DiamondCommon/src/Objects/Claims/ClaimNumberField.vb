' Maps a ClaimNumberField row onto a data-contract object whose properties read fields directly
' and write through the inherited SetFieldValue. Its ClaimNumberFieldTypeId uses the same
' claimnumberfieldtype_id column as ClaimNumberFieldType, and its integer sequence settings carry
' no range checks here. The serialization callbacks share the three string fields as state. Blank
' strings become Nothing so EmitDefaultValue:=False omits them, then go back to empty after
' writing or after reading, so in-memory code sees empty strings rather than Nothing.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Namespace Objects.Claims
    ''' <summary>
    ''' Unlike ClaimNumber, this class names claimnumberfield_id in the third argument as well as in
    ''' the column array, and it carries a DataFieldMissing attribute naming added_date and
    ''' pcadded_date, neither of which is mapped by a field in this class.
    ''' </summary>
    <DataTable("connection_company", "ClaimNumberField", "claimnumberfield_id", {"claimnumberfield_id"})> _
  <DataContract(Name:="ClaimNumberField", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  <Serializable()> _
  <DataFieldMissing("added_date", "pcadded_date")> _
    Public Class ClaimNumberField : Inherits InsObject


#Region " Properties "

        <DataField("claimnumberfield_id")> _
      <DataMember(Name:="ClaimNumberFieldId", EmitDefaultValue:=False)> _
      Protected m_ClaimNumberFieldId As Integer
        Public Property ClaimNumberFieldId() As Integer
            Get
                Return m_ClaimNumberFieldId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimNumberFieldId, value, "ClaimNumberFieldId", True)
            End Set
        End Property

        ''' <summary>
        ''' Holds the same column as ClaimNumberFieldType.ClaimNumberFieldTypeId, so a row here can
        ''' be matched to a type row that carries the IsSequence and IsConstant flags.
        ''' </summary>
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

        ''' <summary>
        ''' SequenceStart, SequenceLength and SequenceResetTypeId are plain integers with no range
        ''' check in this class; a value of 0 equals the Integer default, so EmitDefaultValue:=False
        ''' leaves it out of the output and it reads back as 0.
        ''' </summary>
        <DataField("sequencestart")> _
      <DataMember(Name:="SequenceStart", EmitDefaultValue:=False)> _
      Protected m_SequenceStart As Integer
        Public Property SequenceStart() As Integer
            Get
                Return m_SequenceStart
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SequenceStart, value, "SequenceStart", True)
            End Set
        End Property

        <DataField("sequencelength")> _
      <DataMember(Name:="SequenceLength", EmitDefaultValue:=False)> _
      Protected m_SequenceLength As Integer
        Public Property SequenceLength() As Integer
            Get
                Return m_SequenceLength
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SequenceLength, value, "SequenceLength", True)
            End Set
        End Property

        <DataField("sequenceresettype_id")> _
      <DataMember(Name:="SequenceResetTypeId", EmitDefaultValue:=False)> _
      Protected m_SequenceResetTypeId As Integer
        Public Property SequenceResetTypeId() As Integer
            Get
                Return m_SequenceResetTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SequenceResetTypeId, value, "SequenceResetTypeId", True)
            End Set
        End Property

        <DataField("constant")> _
   <DataMember(Name:="Constant", EmitDefaultValue:=False)> _
   Protected m_Constant As String
        Public Property Constant() As String
            Get
                Return m_Constant
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Constant, value, "Constant", True)
            End Set
        End Property

        <DataField("sort_order")> _
      <DataMember(Name:="SortOrder", EmitDefaultValue:=False)> _
      Protected m_SortOrder As Integer
        Public Property SortOrder() As Integer
            Get
                Return m_SortOrder
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SortOrder, value, "SortOrder", True)
            End Set
        End Property

        ''' <summary>
        ''' These two description fields pass True as a second DataField argument, which no other
        ''' field here does. Along with Constant, they are the fields blanked and restored by the
        ''' callbacks.
        ''' </summary>
        <DataField("claimnumberfieldtypedscr", True)> _
        <DataMember(Name:="ClaimNumberFieldTypeDscr", EmitDefaultValue:=False)> _
        Protected m_ClaimNumberFieldTypeDscr As String
        Public Property ClaimNumberFieldTypeDscr() As String
            Get
                Return m_ClaimNumberFieldTypeDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimNumberFieldTypeDscr, value, "ClaimNumberFieldTypeDscr", True)
            End Set
        End Property

        <DataField("resettypedscr", True)> _
        <DataMember(Name:="ResetTypeDscr", EmitDefaultValue:=False)> _
        Protected m_ResetTypeDscr As String
        Public Property ResetTypeDscr() As String
            Get
                Return m_ResetTypeDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ResetTypeDscr, value, "ResetTypeDscr", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Constant is tested with IsNullOrWhiteSpace, so a constant made only of spaces, such
            ' as a single space, counts as blank: it is dropped from the output and comes back as
            ' an empty string, not the space.
            If String.IsNullOrWhiteSpace(m_Constant) Then
                m_Constant = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimNumberFieldTypeDscr) Then
                m_ClaimNumberFieldTypeDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ResetTypeDscr) Then
                m_ResetTypeDscr = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores the three strings to empty after writing, so the object left in memory holds
        ''' empty strings where OnSerializingMethod put Nothing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Constant Is Nothing Then
                m_Constant = String.Empty
            End If
            If m_ClaimNumberFieldTypeDscr Is Nothing Then
                m_ClaimNumberFieldTypeDscr = String.Empty
            End If
            If m_ResetTypeDscr Is Nothing Then
                m_ResetTypeDscr = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members missing from the stream stay Nothing after reading, so this sets them to empty,
        ''' keeping the same no-Nothing rule as after serialization.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Constant Is Nothing Then
                m_Constant = String.Empty
            End If
            If m_ClaimNumberFieldTypeDscr Is Nothing Then
                m_ClaimNumberFieldTypeDscr = String.Empty
            End If
            If m_ResetTypeDscr Is Nothing Then
                m_ResetTypeDscr = String.Empty
            End If
        End Sub
#End Region

    End Class

End Namespace
