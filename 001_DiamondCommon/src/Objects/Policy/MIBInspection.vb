' Represents one row of the MIBInspection table, keyed by mibinspection_id alone, with a column
' and a wire name attached to each protected field so the object can be loaded from the database
' and exchanged as a data contract. Properties read fields directly and write through the
' inherited SetFieldValue with a member name and True. The four supplement slots use DataMember
' names, MIBSupplement1Id to MIBSupplement4Id, that differ from their field and property names,
' and their setters pass those wire names. Three String fields share a cycle across the
' serialization callbacks: blank values become Nothing before serializing so they are omitted, and
' Nothing becomes String.Empty after serializing and after deserializing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' The third DataTable argument and the single key column are both mibinspection_id; unlike
    ''' FloodGarage, this class has no DataLoader attribute and no IStatusCode implementation.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "MIBInspection", "mibinspection_id", {"mibinspection_id"})>
    Public Class MIBInspection
        Inherits InsPolicyObject

#Region "Member Variable Declarations"
        ''' <summary>
        ''' Table key; with EmitDefaultValue False, a record whose id is still 0 is sent without
        ''' this member.
        ''' </summary>
        <DataField("mibinspection_id"), DataMember(Name:="MIBInspectionId", EmitDefaultValue:=False)>
        Protected m_MIBInspectionId As Integer

        ''' <summary>
        ''' UnitNum and UsersId are plain integers stored without any range check here, and 0 is
        ''' omitted from the serialized output.
        ''' </summary>
        <DataField("unit_num"), DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer

        <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Protected m_NameAddressSourceId As Integer ' Foreign key referencing the NameAddressSource table.

        ''' <summary>
        ''' Date is a value type, so an unset date is Date.MinValue rather than Nothing; with
        ''' EmitDefaultValue False that default is omitted, and a reader that finds the member
        ''' absent gets Date.MinValue back.
        ''' </summary>
        <DataField("queued_date"), DataMember(Name:="QueuedDate", EmitDefaultValue:=False)>
        Protected m_QueuedDate As Date

        ''' <summary>
        ''' No order between QueuedDate and OrderedDate is enforced; either may be set alone, or
        ''' later than the other.
        ''' </summary>
        <DataField("ordered_date"), DataMember(Name:="OrderedDate", EmitDefaultValue:=False)>
        Protected m_OrderedDate As Date

        <DataField("miborderstatus_id"), DataMember(Name:="MIBOrderStatusId", EmitDefaultValue:=False)>
        Protected m_MIBOrderStatusId As Integer ' Foreign key referencing the MIBOrderStatus table.

        <DataField("mibreporttype_id"), DataMember(Name:="MIBReportTypeId", EmitDefaultValue:=False)>
        Protected m_MIBReportTypeId As Integer ' Foreign key referencing the MIBReportType table.

        ''' <summary>
        ''' The four supplement slots are independent: nothing prevents the same type id in two
        ''' slots, or a gap such as slot 1 empty with slot 3 set; their DataMember names drop the
        ''' word Type.
        ''' </summary>
        <DataField("mibsupplementtype1_id"), DataMember(Name:="MIBSupplement1Id", EmitDefaultValue:=False)>
        Protected m_MIBSupplementType1Id As Integer ' Foreign key referencing the MIBSupplementType table.

        <DataField("mibsupplementtype2_id"), DataMember(Name:="MIBSupplement2Id", EmitDefaultValue:=False)>
        Protected m_MIBSupplementType2Id As Integer ' Foreign key referencing the MIBSupplementType table.

        <DataField("mibsupplementtype3_id"), DataMember(Name:="MIBSupplement3Id", EmitDefaultValue:=False)>
        Protected m_MIBSupplementType3Id As Integer ' Foreign key referencing the MIBSupplementType table.

        <DataField("mibsupplementtype4_id"), DataMember(Name:="MIBSupplement4Id", EmitDefaultValue:=False)>
        Protected m_MIBSupplementType4Id As Integer ' Foreign key referencing the MIBSupplementType table.

        ''' <summary>
        ''' Two independent photo flags; False is not written out, so an absent value and False read
        ''' back alike.
        ''' </summary>
        <DataField("photo_of_risk"), DataMember(Name:="PhotoOfRisk", EmitDefaultValue:=False)>
        Protected m_PhotoOfRisk As Boolean

        <DataField("photo_of_all"), DataMember(Name:="PhotoOfAll", EmitDefaultValue:=False)>
        Protected m_PhotoOfAll As Boolean

        ''' <summary>
        ''' Handled by the serialization callbacks together with RiskDirections and
        ''' SpecialAttention; a value set to Nothing here stays Nothing until one of those callbacks
        ''' runs.
        ''' </summary>
        <DataField("description_of_risk"), DataMember(Name:="RiskDescription", EmitDefaultValue:=False)>
        Protected m_RiskDescription As String ' varchar

        <DataField("directions_to_risk"), DataMember(Name:="RiskDirections", EmitDefaultValue:=False)>
        Protected m_RiskDirections As String ' varchar

        <DataField("special_attention"), DataMember(Name:="SpecialAttention", EmitDefaultValue:=False)>
        Protected m_SpecialAttention As String ' varchar

        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer
#End Region

#Region "Public Property Declarations"

        ''' <summary>
        ''' The key can be changed through this setter like any other field, and the class does not
        ''' guard it.
        ''' </summary>
        Public Property MIBInspectionId() As Integer
            Get
                Return Me.m_MIBInspectionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MIBInspectionId, value, "MIBInspectionId", True)
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return Me.m_UnitNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        ' Foreign key referencing the NameAddressSource table.
        Public Property NameAddressSourceId() As Integer
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property QueuedDate() As Date
            Get
                Return Me.m_QueuedDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(Of Date)(Me.m_QueuedDate, value, "QueuedDate", True)
            End Set
        End Property

        Public Property OrderedDate() As Date
            Get
                Return Me.m_OrderedDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(Of Date)(Me.m_OrderedDate, value, "OrderedDate", True)
            End Set
        End Property

        ' Foreign key referencing the MIBOrderStatus table.
        Public Property MIBOrderStatusId() As Integer
            Get
                Return Me.m_MIBOrderStatusId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MIBOrderStatusId, value, "MIBOrderStatusId", True)
            End Set
        End Property

        ' Foreign key referencing the MIBReportType table.
        Public Property MIBReportTypeId() As Integer
            Get
                Return Me.m_MIBReportTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MIBReportTypeId, value, "MIBReportTypeId", True)
            End Set
        End Property

        ' Foreign key referencing the MIBSupplementType table.
        Public Property MIBSupplementType1Id() As Integer
            Get
                Return Me.m_MIBSupplementType1Id
            End Get
            Set(ByVal value As Integer)
                ' Passes the wire name MIBSupplement1Id rather than the property name
                ' MIBSupplementType1Id, matching the field's DataMember name; the other three
                ' supplement setters follow the same pattern.
                Me.SetFieldValue(Of Integer)(Me.m_MIBSupplementType1Id, value, "MIBSupplement1Id", True)
            End Set
        End Property

        ' Foreign key referencing the MIBSupplementType table.
        Public Property MIBSupplementType2Id() As Integer
            Get
                Return Me.m_MIBSupplementType2Id
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MIBSupplementType2Id, value, "MIBSupplement2Id", True)
            End Set
        End Property

        ' Foreign key referencing the MIBSupplementType table.
        Public Property MIBSupplementType3Id() As Integer
            Get
                Return Me.m_MIBSupplementType3Id
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MIBSupplementType3Id, value, "MIBSupplement3Id", True)
            End Set
        End Property

        ' Foreign key referencing the MIBSupplementType table.
        Public Property MIBSupplementType4Id() As Integer
            Get
                Return Me.m_MIBSupplementType4Id
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MIBSupplementType4Id, value, "MIBSupplement4Id", True)
            End Set
        End Property

        Public Property PhotoOfRisk() As Boolean
            Get
                Return Me.m_PhotoOfRisk
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_PhotoOfRisk, value, "PhotoOfRisk", True)
            End Set
        End Property

        Public Property PhotoOfAll() As Boolean
            Get
                Return Me.m_PhotoOfAll
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_PhotoOfAll, value, "PhotoOfAll", True)
            End Set
        End Property

        Public Property RiskDescription() As String
            Get
                Return Me.m_RiskDescription
            End Get
            Set(ByVal value As String)
                ' Accepts whitespace-only text as given; it becomes Nothing only when
                ' serialization begins.
                Me.SetFieldValue(Of String)(Me.m_RiskDescription, value, "RiskDescription", True)
            End Set
        End Property

        Public Property RiskDirections() As String
            Get
                Return Me.m_RiskDirections
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_RiskDirections, value, "RiskDirections", True)
            End Set
        End Property

        Public Property SpecialAttention() As String
            Get
                Return Me.m_SpecialAttention
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_SpecialAttention, value, "SpecialAttention", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_UsersId, value, "UsersId", True)
            End Set
        End Property

#End Region

#Region "Serialization Event Handlers"

        ''' <summary>
        ''' Method that handles setting default values prior to serialization.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Set null versions of String members.
            If (String.IsNullOrWhiteSpace(Me.m_RiskDescription)) Then Me.m_RiskDescription = Nothing
            ' Same test as for RiskDescription: empty or whitespace text, such as "  ", becomes
            ' Nothing, so EmitDefaultValue False keeps the member out of the output.
            If (String.IsNullOrWhiteSpace(Me.m_RiskDirections)) Then Me.m_RiskDirections = Nothing
            ' Assigned straight to the field, bypassing SetFieldValue, so this cleanup does not go
            ' through the property path.
            If (String.IsNullOrWhiteSpace(Me.m_SpecialAttention)) Then Me.m_SpecialAttention = Nothing
        End Sub

        ''' <summary>
        ''' Method that handles resetting and post serialization cleanup.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Set String members back to String.Empty.
            If (Me.m_RiskDescription Is Nothing) Then Me.m_RiskDescription = String.Empty
            ' Restores only members that are Nothing, so a field that held Nothing before
            ' serializing ends as String.Empty afterwards, and "  " ends as String.Empty rather
            ' than its original spaces.
            If (Me.m_RiskDirections Is Nothing) Then Me.m_RiskDirections = String.Empty
            ' Runs after the object has been written, so the emitted output still lacks the member
            ' while the live object again holds an empty string.
            If (Me.m_SpecialAttention Is Nothing) Then Me.m_SpecialAttention = String.Empty
        End Sub

        ''' <summary>
        ''' Method that handles setting default values during deserialization.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Set String members back to String.Empty.
            If (Me.m_RiskDescription Is Nothing) Then Me.m_RiskDescription = String.Empty
            ' A member missing from the input is left Nothing by deserialization; this step turns
            ' it into String.Empty, so these three properties do not return Nothing on a freshly
            ' deserialized object.
            If (Me.m_RiskDirections Is Nothing) Then Me.m_RiskDirections = String.Empty
            If (Me.m_SpecialAttention Is Nothing) Then Me.m_SpecialAttention = String.Empty
        End Sub

#End Region

    End Class

End Namespace
