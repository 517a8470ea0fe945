' Holds one agency commission record as a data contract. Ten protected fields carry the values,
' and each property reads its field directly and writes through the SetFieldValue helper, passing
' the property name and True. Three serialization callbacks keep the two description strings
' consistent around the wire. Before writing, blank or whitespace-only descriptions become Nothing
' so their EmitDefaultValue:=False members are left out. After writing on the sender, and after
' reading on the receiver, Nothing descriptions become String.Empty.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

  ''' <summary>
  '''   Represents a <see cref="AgencyCommissionInfo"/> object.
  ''' </summary>
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class AgencyCommissionInfo
    Inherits InsObject

#Region " Field Declarations "

    ''' <summary>
    ''' Each field carries two names: the DataField key and the DataMember name used in the
    ''' serialized contract. Because of EmitDefaultValue:=False, an Integer of 0, a Rate of 0, a
    ''' Date equal to Date.MinValue or a Nothing string is not written at all, and a reader that
    ''' finds no member leaves the field at that default, so such values still round-trip.
    ''' </summary>
    <DataField("agencycommission_id")> <DataMember(Name:="AgencyCommissionId", EmitDefaultValue:=False)> Protected m_AgencyCommissionId As Integer
    <DataField("companystatelob_id")> <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Protected m_CompanyStateLobId As Integer
    <DataField("agency_id")> <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
    <DataField("agencycommissiontype_id")> <DataMember(Name:="AgencyCommissionTypeId", EmitDefaultValue:=False)> Protected m_AgencyCommissionTypeId As Integer
    <DataField("agencycommissiondetailtype_id")> <DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)> Protected m_AgencyCommissionDetailTypeId As Integer
    ''' <summary>
    ''' The two description strings are the only fields the serialization callbacks touch; the
    ''' numeric and date fields are sent exactly as held.
    ''' </summary>
    <DataField("description_type")> <DataMember(Name:="AgencyCommissionType", EmitDefaultValue:=False)> Protected m_AgencyCommissionType As String
    <DataField("description_detailtype")> <DataMember(Name:="AgencyCommissionDetailType", EmitDefaultValue:=False)> Protected m_AgencyCommissionDetailType As String
    <DataField("start_date")> <DataMember(Name:="StartDate", EmitDefaultValue:=False)> Protected m_StartDate As Date
    <DataField("rate")> <DataMember(Name:="Rate", EmitDefaultValue:=False)> Protected m_Rate As Decimal
    <DataField("end_date")> <DataMember(Name:="EndDate", EmitDefaultValue:=False)> Protected m_EndDate As Date

#End Region

#Region " Constructors "

    Public Sub New()
      MyBase.New()
    End Sub

#End Region

#Region " Public Properties "
    Public Property AgencyCommissionId() As Integer
      Get
        Return Me.m_AgencyCommissionId
      End Get
      Set(ByVal value As Integer)
        ' Every setter in this class hands the field, the new value, the property name and True to
        ' SetFieldValue rather than assigning directly, while the serialization callbacks below
        ' write the fields directly and so bypass that helper.
        SetFieldValue(Me.m_AgencyCommissionId, value, "AgencyCommissionId", True)
      End Set
    End Property
    Public Property CompanyStateLobId() As Integer
      Get
        Return Me.m_CompanyStateLobId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_CompanyStateLobId, value, "CompanyStateLobId", True)
      End Set
    End Property

    Public Property AgencyId() As Integer
      Get
        Return Me.m_AgencyId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_AgencyId, value, "AgencyId", True)
      End Set
    End Property

    Public Property AgencyCommissionTypeId() As Integer
      Get
        Return Me.m_AgencyCommissionTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_AgencyCommissionTypeId, value, "AgencyCommissionTypeId", True)
      End Set
    End Property

    Public Property AgencyCommissionDetailTypeId() As Integer
      Get
        Return Me.m_AgencyCommissionDetailTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_AgencyCommissionDetailTypeId, value, "AgencyCommissionDetailTypeId", True)
      End Set
    End Property

    Public Property AgencyCommissionType() As String
      Get
        Return Me.m_AgencyCommissionType
      End Get
      Set(ByVal value As String)
        SetFieldValue(Me.m_AgencyCommissionType, value, "AgencyCommissionType", True)
      End Set
    End Property

    Public Property AgencyCommissionDetailType() As String
      Get
        Return Me.m_AgencyCommissionDetailType
      End Get
      Set(ByVal value As String)
        SetFieldValue(Me.m_AgencyCommissionDetailType, value, "AgencyCommissionDetailType", True)
      End Set
    End Property

    Public Property StartDate() As Date
      Get
        Return Me.m_StartDate
      End Get
      Set(ByVal value As Date)
        SetFieldValue(Me.m_StartDate, value, "StartDate", True)
      End Set
    End Property

    Public Property Rate() As Decimal
      Get
        Return Me.m_Rate
      End Get
      Set(ByVal value As Decimal)
        SetFieldValue(Me.m_Rate, value, "Rate", True)
      End Set
    End Property

    Public Property EndDate() As Date
      Get
        Return Me.m_EndDate
      End Get
      Set(ByVal value As Date)
        SetFieldValue(Me.m_EndDate, value, "EndDate", True)
      End Set
    End Property

#End Region

#Region " Serialization Handling "

    ''' <summary>
    ''' Runs just before the object is written. A description of Nothing, "" or "   " all end up as
    ''' Nothing here, so the receiver gets no member for it rather than an empty or blank string.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Convert null strings to nothing to reduce the amount of data traveling
      ' across the wire.
      If (String.IsNullOrWhiteSpace(Me.m_AgencyCommissionType)) Then Me.m_AgencyCommissionType = Nothing
      If (String.IsNullOrWhiteSpace(Me.m_AgencyCommissionDetailType)) Then Me.m_AgencyCommissionDetailType = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing, on the sender's own copy. Because the previous callback collapsed
    ''' whitespace, a description that was "   " or Nothing before serialization is String.Empty
    ''' afterwards, not its earlier value.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Convert nothing strings to empty to preserve original object.
      If (Me.m_AgencyCommissionType Is Nothing) Then Me.m_AgencyCommissionType = String.Empty
      If (Me.m_AgencyCommissionDetailType Is Nothing) Then Me.m_AgencyCommissionDetailType = String.Empty
    End Sub

    ''' <summary>
    ''' Runs on the receiving side once all members are read. Descriptions that were omitted arrive
    ''' as Nothing and are set to String.Empty, so the received object matches the sender's restored
    ''' copy.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' Convert nothing strings to empty to restore them after the wire.
      If (Me.m_AgencyCommissionType Is Nothing) Then Me.m_AgencyCommissionType = String.Empty
      If (Me.m_AgencyCommissionDetailType Is Nothing) Then Me.m_AgencyCommissionDetailType = String.Empty
    End Sub

#End Region

  End Class

End Namespace
