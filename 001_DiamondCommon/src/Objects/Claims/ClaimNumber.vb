' Maps one ClaimNumber table row onto a data-contract object. Each protected m_ field carries both
' a database column name and a wire member name, and its public property reads the field directly
' but writes through the inherited SetFieldValue. Three serialization callbacks share the
' Description and date fields as state. Before writing, blank values are switched to an absent
' form so EmitDefaultValue:=False can leave them out. After writing or reading, they are put back
' to empty, so code using the object does not find Nothing in those fields.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization

Namespace Objects.Claims
    ''' <summary>
    ''' The third argument is empty here and only claimnumber_id is in the column array, while
    ''' ClaimNumberField and Office pass their id column name in that third position.
    ''' </summary>
    <DataTable("connection_company", "ClaimNumber", "", {"claimnumber_id"})> _
    <DataContract(Name:="ClaimNumber", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class ClaimNumber : Inherits InsObject

#Region " Properties "
        <DataField("claimnumber_id")> _
      <DataMember(Name:="ClaimNumberId", EmitDefaultValue:=False)> _
      Protected m_ClaimNumberId As Integer
        Public Property ClaimNumberId() As Integer
            Get
                Return m_ClaimNumberId
            End Get
            Set(ByVal value As Integer)
                ' Every setter in this class passes the value through SetFieldValue with the
                ' property name instead of assigning the field, so direct writes to m_ fields, as
                ' the serialization callbacks make, skip that call.
                SetFieldValue(m_ClaimNumberId, value, "ClaimNumberId", True)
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

        <DataField("value")> _
       <DataMember(Name:="Value", EmitDefaultValue:=False)> _
       Protected m_Value As Integer
        Public Property Value() As Integer
            Get
                Return m_Value
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Value, value, "Value", True)
            End Set
        End Property

        <DataField("eff_date")> _
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        <DataField("exp_date")> _
       <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
       Protected m_ExpirationDate As InsDateTime
        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        <DataField("lob_id")> _
     <DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
     Protected m_LOBId As Integer
        Public Property LOBId() As Integer
            Get
                Return m_LOBId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LOBId, value, "LOBId", True)
            End Set
        End Property

        <DataField("state_id")> _
  <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
  Protected m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property
#End Region

#Region " Serialization "
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also matches spaces, so a Description of three spaces becomes
            ' Nothing here, is left out of the output, and after OnSerializedMethod reads as an
            ' empty string rather than the original spaces.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

            ' Dates get the same treatment through InsDateTime's own members: an empty date is put
            ' in its nothing state for the write and turned back to empty by the two methods
            ' below.
            If m_EffectiveDate.IsEmpty Then
                m_EffectiveDate.SetToNothing()
            End If

            If m_ExpirationDate.IsEmpty Then
                m_ExpirationDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after the object has been written and undoes OnSerializingMethod, so the in-memory
        ''' object ends with empty strings and empty dates; without this pairing, later callers
        ''' would find Nothing where they expect empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If

            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' A member left out of the stream leaves its field unset, since the data contract
        ''' serializer does not run constructors, so this fills in empty values on the receiving
        ''' side.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If

            If m_ExpirationDate.IsNothing Then
                m_ExpirationDate.SetToEmpty()
            End If
        End Sub
#End Region
    End Class
End Namespace
