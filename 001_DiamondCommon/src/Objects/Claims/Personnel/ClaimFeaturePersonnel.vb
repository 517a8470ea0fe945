Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Personnel

    ''' <summary>
    ''' Maps one row with six integer columns, listed in the class's DataTable attribute, to a
    ''' serializable object based on InsObject. Each column has a protected field, a DataField
    ''' column name and a DataMember wire name. Each property reads its field directly and writes
    ''' through the inherited SetFieldValue. Children lazily builds a child registry on top of the
    ''' base class's children and adds the RestrictedUsers collection, so code that walks children
    ''' by name can reach and replace it.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimFeaturePersonnel", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeaturePersonnel", "", New String() {"claimcontrol_id", "claimant_num", "claimfeature_num", "claimpersonnel_id", "claimpersonneltype_id", "claimadjustertype_id"})>
    Public Class ClaimFeaturePersonnel
        Inherits Diamond.Common.Objects.InsObject

        Public Sub New()
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue set to False, a value of 0 is left out of the DataContract output,
        ''' and a reader gets 0 back as the field's default. The same holds for all six fields, so
        ''' an unset id and an explicit 0 cannot be told apart after a round trip.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                ' Passes the field, the new value and the property name to SetFieldValue instead
                ' of assigning directly. All six setters follow this pattern, so a derived class
                ' that writes an m_ field directly skips whatever SetFieldValue does.
                SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' ClaimantNum and ClaimFeatureNum are two of the six column names in the class's DataTable
        ''' array, alongside the control, personnel, personnel type and adjuster type ids.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimFeatureNum, Value, "ClaimFeatureNum", True)
            End Set
        End Property

        <DataField("claimpersonnel_id")>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelId As Integer
        Public Property ClaimPersonnelId() As Integer
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPersonnelId, Value, "ClaimPersonnelId", True)
            End Set
        End Property

        <DataField("claimpersonneltype_id")>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelTypeId As Integer
        Public Property ClaimPersonnelTypeId() As Integer
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimPersonnelTypeId, Value, "ClaimPersonnelTypeId", True)
            End Set
        End Property

        <DataField("claimadjustertype_id")>
        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimAdjusterTypeId As Integer
        Public Property ClaimAdjusterTypeId() As Integer
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ClaimAdjusterTypeId, Value, "ClaimAdjusterTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps the wrapper out of the stream. After deserialization the field is
        ''' Nothing and is rebuilt on the next read of Children.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of PersonnelData)

        ''' <summary>
        ''' Overrides the base property, so callers that hold the object as an InsObject also get
        ''' the extended set that includes RestrictedUsers.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Created once per instance on first access, from the base class's children, so
                ' the registration below adds to the base set rather than replacing it.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of PersonnelData)(MyBase.Children)
                    ' Registers the restricted users under the name "RestrictedUsers" with a
                    ' getter and setter, letting code that walks children reach and replace that
                    ' collection by name.
                    m_Children.Add(Of InsCollection(Of PersonnelUserRestrict))("RestrictedUsers", Function(x) x.RestrictedUsers, Sub(x, y) x.RestrictedUsers = y)
                End If
                ' Later reads return the same instance. A deserialized object starts with Nothing
                ' here and gets a fresh registry built on first access.
                Return m_Children
            End Get
        End Property

#Region "Serialization Events"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' This hook and the two above do no work. The registry is rebuilt by the Children getter
        ''' rather than here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

End Namespace
