' Links a driver to an applicant on a claim and records an exclusion type, a relationship type
' held as the RelationshipType enum, and an external unit identifier. Every setter passes the new
' value and the property name to the inherited SetFieldValue with True. The callbacks normalize
' only the external unit identifier: a blank one is written as absent and comes back as an empty
' string after serializing or deserializing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Claims.DC
<Serializable()> _
<DataContract(Name:="DCDriverApplicant", Namespace:="http://www.claimsplatform.example/common/objects/1.0")> _
Public Class DCDriverApplicant
    Inherits ClaimEntity

    ''' <summary>
    ''' These integer keys are omitted from output when 0 and remain 0 after reading, so a 0 and a
    ''' missing value cannot be told apart.
    ''' </summary>
    <DataField("driver_num")>
    <DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
    Protected m_DriverNum As Integer

    Public Property DriverNum As Integer
        Get
            Return m_DriverNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_DriverNum, value, "DriverNum", True)
        End Set
    End Property

    <DataField("applicant_num")>
    <DataMember(Name:="ApplicantNum", EmitDefaultValue:=False)>
    Protected m_ApplicantNum As Integer

    Public Property ApplicantNum As Integer
        Get
            Return m_ApplicantNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_ApplicantNum, value, "ApplicantNum", True)
        End Set
    End Property

    <DataField("driverexcludetype_id")>
    <DataMember(Name:="DriverExcludeTypeId", EmitDefaultValue:=False)>
    Protected m_DriverExcludeTypeId As Integer

    Public Property DriverExcludeTypeId As Integer
        Get
            Return m_DriverExcludeTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_DriverExcludeTypeId, value, "DriverExcludeTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' The field is typed as the RelationshipType enum although its name ends in Id; with
    ''' EmitDefaultValue:=False, the enum's zero value is omitted when serialized.
    ''' </summary>
    <DataField("relationshiptype_id")>
    <DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)>
    Protected m_RelationshipTypeId As RelationshipType

    Public Property RelationshipTypeId As RelationshipType
        Get
            Return m_RelationshipTypeId
        End Get
        Set(value As RelationshipType)
            SetFieldValue(m_RelationshipTypeId, value, "RelationshipTypeId", True)
        End Set
    End Property

    <DataField("external_unit_identifier")>
    <DataMember(Name:="ExternalUnitId", EmitDefaultValue:=False)>
    Protected m_ExternalUnitId As String

    Public Property ExternalUnitId As String
        Get
            Return m_ExternalUnitId
        End Get
        Set(value As String)
            SetFieldValue(m_ExternalUnitId, value, "ExternalUnitId", True)
        End Set
    End Property

    ''' <summary>
    ''' This runs before the write and OnSerializedMethod runs after it, so between the two the
    ''' field holds Nothing where callers otherwise see an empty string.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_ExternalUnitId) Then Me.m_ExternalUnitId = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_ExternalUnitId Is Nothing Then Me.m_ExternalUnitId = String.Empty
    End Sub

    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_ExternalUnitId Is Nothing Then Me.m_ExternalUnitId = String.Empty
    End Sub

End Class
End Namespace
