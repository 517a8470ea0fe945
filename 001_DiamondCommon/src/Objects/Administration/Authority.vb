' Holds one authority record as a serializable data object, where each field has a DataField
' column name and a DataMember wire name. Every property setter passes the change to the inherited
' SetFieldValue with the property name and True, so the base class sees each change. The three
' serialization callbacks work around each write. Before the write, blank strings become Nothing,
' so EmitDefaultValue:=False leaves them out of the output. After writing, and after reading,
' Nothing goes back to String.Empty, so the string properties never hand Nothing back after a
' serialization pass.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("connection_company", "Authority", "authority_id", {})> _
    Public Class Authority
        Inherits InsObject

        ''' <summary>
        ''' The constructor does nothing. The string fields still start as String.Empty from their
        ''' initializers, and the numeric and Boolean fields start at 0 and False.
        ''' </summary>
        Public Sub New()

        End Sub

#Region " Private Members "
        ''' <summary>
        ''' The fields are Protected, so a derived class can assign them directly and skip
        ''' SetFieldValue. With EmitDefaultValue:=False an id of 0 is left out of serialized output,
        ''' and it reads back as 0 anyway.
        ''' </summary>
        <DataField("authority_id"), DataMember(Name:="AuthorityId", EmitDefaultValue:=false)> _
       Protected m_AuthorityId As Integer
        <DataField("authoritygroup_id"), DataMember(Name:="AuthorityGroupId", EmitDefaultValue:=false)> _
     Protected m_AuthorityGroupId As Integer
        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=false)> _
   Protected m_Description As String = String.Empty
        ''' <summary>
        ''' A value of False for AmountFlag or Enabled is not written either, and it comes back as
        ''' False because that is the Boolean default.
        ''' </summary>
        <DataField("amountflag"), DataMember(Name:="AmountFlag", EmitDefaultValue:=false)> _
     Protected m_AmountFlag As Boolean
        <DataField("enabled"), DataMember(Name:="Enabled", EmitDefaultValue:=false)> _
  Protected m_Enabled As Boolean
        <DataField("authoritygroup_name",true), DataMember(Name:="AuthorityGroupName", EmitDefaultValue:=false)> _
    Protected m_AuthorityGroupName as String = String.Empty
        <DataField("authorityname",true), DataMember(Name:="AuthorityName", EmitDefaultValue:=false)> _
      Protected m_AuthorityName as String = String.Empty
        <DataField("authority_definition"), DataMember(Name:="Definition", EmitDefaultValue:=false)> _
    Protected m_Definition As String = String.Empty

#End Region

#Region " Properties "


        Public Property AuthorityId() As Integer
            Get
                Return Me.m_AuthorityId
            End Get
            Set(Value As Integer)
                ' In every setter of this class, the name string passed to SetFieldValue matches
                ' the property name, not the DataField column name.
                SetFieldValue(m_AuthorityId, Value, "AuthorityId", True)
            End Set
        End Property

        Public Property AuthorityGroupId() As Integer
            Get
                Return Me.m_AuthorityGroupId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_AuthorityGroupId, Value, "AuthorityGroupId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property AmountFlag() As Boolean
            Get
                Return Me.m_AmountFlag
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_AmountFlag, Value, "AmountFlag", True)
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return Me.m_Enabled
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_Enabled, Value, "Enabled", True)
            End Set
        End Property

        Public Property AuthorityGroupName() As String
            Get
                Return Me.m_AuthorityGroupName
            End Get
            Set(Value As String)
                SetFieldValue(m_AuthorityGroupName, Value, "AuthorityGroupName", True)
            End Set
        End Property

        Public Property AuthorityName() As String
            Get
                Return Me.m_AuthorityName
            End Get
            Set(Value As String)
                SetFieldValue(m_AuthorityName, Value, "AuthorityName", True)
            End Set
        End Property

        Public Property Definition() As String
            Get
                Return Me.m_Definition
            End Get
            Set(Value As String)
                SetFieldValue(m_Definition, Value, "Definition", True)
            End Set
        End Property
#End Region

#Region " Serialization Callbacks "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs just before serializing. A value such as "   " or "" becomes Nothing, and
            ' because EmitDefaultValue is False the member is then left out of the output.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_AuthorityGroupName) Then m_AuthorityGroupName = Nothing
            If String.IsNullOrWhiteSpace(m_AuthorityName) Then m_AuthorityName = Nothing
            If String.IsNullOrWhiteSpace(m_Definition) Then m_Definition = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after serializing and undoes the swap to Nothing. A whitespace-only value like
            ' "   " comes back as String.Empty, not as the original spaces, so serializing changes
            ' such a value on the live object.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AuthorityGroupName Is Nothing Then m_AuthorityGroupName = String.Empty
            If m_AuthorityName Is Nothing Then m_AuthorityName = String.Empty
            If m_Definition Is Nothing Then m_Definition = String.Empty

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' After deserializing, any member that was absent from the input is Nothing. This
            ' restores String.Empty so callers can use the strings without a null check.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AuthorityGroupName Is Nothing Then m_AuthorityGroupName = String.Empty
            If m_AuthorityName Is Nothing Then m_AuthorityName = String.Empty
            If m_Definition Is Nothing Then m_Definition = String.Empty

        End Sub

#End Region
    End Class
End Namespace
