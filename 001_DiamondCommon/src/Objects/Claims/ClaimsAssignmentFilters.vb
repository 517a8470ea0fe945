' Defines four link records, each pairing a claim assignment id with one filter value: a claim
' tracking type, a coverage code, a territory, or a sub coverage code together with its coverage
' code. Each class names a link table and a key column list that matches the DataField names of
' its id fields. The remaining fields carry descriptive columns whose DataField attribute takes a
' second argument of True. All setters forward to the inherited SetFieldValue helper with the
' property name. Serialization callbacks turn blank strings into Nothing so the serializer omits
' them, then put empty strings back. Three of the classes also do this after deserializing, while
' AssignmentTerritory has hooks only around writing.
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums


Namespace Objects.Claims
<Serializable>
<DataContract(Name:="AssignmentTrackingType", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimAssignmentClaimTrackingTypeLink", "", New String() {"claimassignment_id", "claimtrackingtype_id"})>
Public Class AssignmentTrackingType
    Inherits InsObject

#Region "Instance "

    ''' <summary>
    ''' The constructor only forwards to the InsObject constructor. The data contract serializer
    ''' skips constructors, so nothing here runs when an instance is read back.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

#End Region


#Region "Scalars"

    <DataField("claimassignment_id")>
    <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=false)>
    Protected m_ClaimAssignmentId As Integer
    ''' <summary>
    ''' Properties in this file have no access modifier, which in Visual Basic makes them Public.
    ''' </summary>
    Property ClaimAssignmentId() As Integer
        Get
            Return m_ClaimAssignmentId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ClaimAssignmentId, value, "ClaimAssignmentId")
        End Set
    End Property

    <DataField("claimtrackingtype_id")>
    <DataMember(Name:="ClaimTrackingTypeId", EmitDefaultValue:=false)>
    Protected m_ClaimTrackingTypeId As Integer
    Property ClaimTrackingTypeId() As Integer
        Get
            Return m_ClaimTrackingTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ClaimTrackingTypeId, value, "ClaimTrackingTypeId")
        End Set
    End Property

    ''' <summary>
    ''' The extra True argument on this and the following DataField attributes sets these
    ''' descriptive columns apart from the key columns, which use the one-argument form.
    ''' </summary>
    <DataField("dscr", True)>
    <DataMember(Name:="Description", EmitDefaultValue:=false)>
    Protected m_Description As String
    Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_Description, value, "Description")
        End Set
    End Property

    
    <DataField("claimlosstype_id", True)>
    <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=false)>
    Protected m_ClaimLossTypeId As Integer
    Property ClaimLossTypeId() As Integer
        Get
            Return m_ClaimLossTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ClaimLossTypeId, value, "ClaimLossTypeId")
        End Set
    End Property


    <DataField("losstype_dscr", True)>
    <DataMember(Name:="LossTypeDescription", EmitDefaultValue:=false)>
    Protected m_LossTypeDescription As String
    Property LossTypeDescription() As String
        Get
            Return m_LossTypeDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_LossTypeDescription, value, "LossTypeDescription")
        End Set
    End Property

    <DataField("point_value", True)>
    <DataMember(Name:="PointValue", EmitDefaultValue:=false)>
    Protected m_PointValue As Decimal
    ''' <summary>
    ''' A point value of zero counts as the default, so it is not written and reads back as zero.
    ''' </summary>
    Property PointValue() As Decimal
        Get
            Return m_PointValue
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_PointValue, value, "PointValue")
        End Set
    End Property
#End Region

#Region "Serialization"

    ''' <summary>
    ''' Only Description is handled here: an empty or whitespace value becomes Nothing so
    ''' EmitDefaultValue drops it. LossTypeDescription is written as it stands.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
    End Sub

    ''' <summary>
    ''' This puts the empty string back after writing. For example, a Description holding a single
    ''' tab ends up as an empty string rather than the tab.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' After reading, a Description absent from the input arrives as Nothing and is turned into an
    ''' empty string here, matching the state left by the write-side hooks.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
    End Sub

#End Region

End Class

<Serializable>
<DataContract(Name:="AssignmentCoverageCode", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimAssignmentCoverageCodeLink", "", New String() {"claimassignment_id", "coveragecode_id"})>
Public Class AssignmentCoverageCode
    Inherits InsObject

#Region "Instance "

    Public Sub New()
        MyBase.New
    End Sub

#End Region


#Region "Scalars"

    <DataField("claimassignment_id")>
    <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=false)>
    Protected m_ClaimAssignmentId As Integer
    Property ClaimAssignmentId() As Integer
        Get
            Return m_ClaimAssignmentId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ClaimAssignmentId, value, "ClaimAssignmentId")
        End Set
    End Property

    <DataField("coveragecode_id")>
    <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=false)>
    Protected m_CoverageCodeId As Integer
    Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_CoverageCodeId, value, "CoverageCodeId")
        End Set
    End Property

    ''' <summary>
    ''' Description is read from the caption column rather than dscr, while keeping the Description
    ''' member name on the wire.
    ''' </summary>
    <DataField("caption", True)>
    <DataMember(Name:="Description", EmitDefaultValue:=false)>
    Protected m_Description As String
    Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_Description, value, "Description")
        End Set
    End Property

    <DataField("lobname", True)>
    <DataMember(Name:="LobName", EmitDefaultValue:=false)>
    Protected m_LobName As String
    Property LobName() As String
        Get
            Return m_LobName
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_LobName, value, "LobName")
        End Set
    End Property

    <DataField("LobId", True)>
    <DataMember(Name:="LobId", EmitDefaultValue:=false)>
    Protected m_LobId As Integer
    Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_LobId, value, "LobId")
        End Set
    End Property

#End Region

#Region "Serialization"

    ''' <summary>
    ''' Both strings are handled on their own checks: a blank Description or LobName becomes
    ''' Nothing, so neither appears in the output. Ids at 0 are dropped by the same EmitDefaultValue
    ''' rule without any code here.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LobName) Then
            m_LobName = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns both strings to empty after the write, so the in-memory object never keeps the
    ''' Nothing set just before.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_LobName Is Nothing Then
            m_LobName = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Covers strings missing from incoming data. For example, input with only ClaimAssignmentId
    ''' and CoverageCodeId leaves Description and LobName as empty strings, not Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_LobName Is Nothing Then
            m_LobName = String.Empty
        End If
    End Sub

#End Region

End Class

<Serializable>
<DataContract(Name:="AssignmentTerritory", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimAssignmentTerritoryLink", "", New String() {"claimassignment_id", "territory_id"})>
Public Class AssignmentTerritory
    Inherits InsObject

#Region "Instance "

    Public Sub New()
        MyBase.New
    End Sub

#End Region


#Region "Scalars"

    <DataField("claimassignment_id")>
    <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=false)>
    Protected m_ClaimAssignmentId As Integer
    Property ClaimAssignmentId() As Integer
        Get
            Return m_ClaimAssignmentId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ClaimAssignmentId, value, "ClaimAssignmentId")
        End Set
    End Property

    <DataField("Territory_id")>
    <DataMember(Name:="TerritoryId", EmitDefaultValue:=false)>
    Protected m_TerritoryId As Integer
    Property TerritoryId() As Integer
        Get
            Return m_TerritoryId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_TerritoryId, value, "TerritoryId")
        End Set
    End Property

    <DataField("territory_num", True)>
    <DataMember(Name:="TerritoryNum", EmitDefaultValue:=false)>
    Protected m_TerritoryNum As Integer
    Property TerritoryNum() As Integer
        Get
            Return m_TerritoryNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_TerritoryNum, value, "TerritoryNum")
        End Set
    End Property

    <DataField("zip", True)>
    <DataMember(Name:="Zip", EmitDefaultValue:=false)>
    Protected m_Zip As String =String.Empty
    Property Zip() As String
        Get
            Return m_Zip
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_Zip, value, "Zip")
        End Set
    End Property

    <DataField("city", True)>
    <DataMember(Name:="City", EmitDefaultValue:=false)>
    Protected m_City As String =String.Empty
    Property City() As String
        Get
            Return m_City
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_City, value, "City")
        End Set
    End Property

    <DataField("county", True)>
    <DataMember(Name:="County", EmitDefaultValue:=false)>
    Protected m_County As String =String.Empty
    Property County() As String
        Get
            Return m_County
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_County, value, "County")
        End Set
    End Property

    <DataField("state", True)>
    <DataMember(Name:="State", EmitDefaultValue:=false)>
    Protected m_State As String =String.Empty
    Property State() As String
        Get
            Return m_State
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_State, value, "State")
        End Set
    End Property
#End Region

#Region "Serialization"

    ''' <summary>
    ''' Each of the four location strings is nulled on its own when blank. For example, a Zip of two
    ''' spaces and a City of "" are both left out of the output, while County and State still appear
    ''' if they hold text.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(m_Zip) Then
            m_Zip = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_City) Then
            m_City = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_County) Then
            m_County = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_State) Then
            m_State = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Restores empty strings for all four fields after the write, so the values set to Nothing
    ''' above do not persist in memory.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_Zip Is Nothing Then
            m_Zip = String.Empty
        End If
        If m_City Is Nothing Then
            m_City = String.Empty
        End If
        If m_County Is Nothing Then
            m_County = String.Empty
        End If
        If m_State Is Nothing Then
            m_State = String.Empty
        End If
    End Sub

#End Region

End Class

<Serializable>
<DataContract(Name:="AssignmentSubCoverageCode", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("connection_company", "ClaimAssignmentSubCoverageCodeLink", "", New String() {"claimassignment_id", "coveragecode_id", "subcoveragecode_id"})>
Public Class AssignmentSubCoverageCode
    Inherits InsObject

#Region "Instance "

    Public Sub New()
        MyBase.New
    End Sub

#End Region


#Region "Scalars"

    <DataField("claimassignment_id")>
    <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=false)>
    Protected m_ClaimAssignmentId As Integer
    Property ClaimAssignmentId() As Integer
        Get
            Return m_ClaimAssignmentId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ClaimAssignmentId, value, "ClaimAssignmentId")
        End Set
    End Property

    <DataField("subcoveragecode_id")>
    <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=false)>
    Protected m_SubCoverageCodeId As Integer
    Property SubCoverageCodeId() As Integer
        Get
            Return m_SubCoverageCodeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_SubCoverageCodeId, value, "SubCoverageCodeId")
        End Set
    End Property

    <DataField("coveragecode_id")>
    <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=false)>
    Protected m_CoverageCodeId As Integer
    ''' <summary>
    ''' This field is declared after SubCoverageCodeId, although the key list puts coveragecode_id
    ''' first. Member order in the data contract output follows the serializer's own rule,
    ''' alphabetical when no Order is given, not declaration order.
    ''' </summary>
    Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_CoverageCodeId, value, "CoverageCodeId")
        End Set
    End Property
        
    ''' <summary>
    ''' Both description columns use the descriptive-field form of DataField, like LobName and LobId
    ''' below.
    ''' </summary>
    <DataField("coverage_dscr", True)>
    <DataMember(Name:="CoverageDescription", EmitDefaultValue:=false)>
    Protected m_CoverageDescription As String
    Property CoverageDescription() As String
        Get
            Return m_CoverageDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_CoverageDescription, value, "CoverageDescription")
        End Set
    End Property

    <DataField("subcoverage_dscr", True)>
    <DataMember(Name:="SubCoverageDescription", EmitDefaultValue:=false)>
    Protected m_SubCoverageDescription As String
    Property SubCoverageDescription() As String
        Get
            Return m_SubCoverageDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_SubCoverageDescription, value, "SubCoverageDescription")
        End Set
    End Property

    <DataField("lobname", True)>
    <DataMember(Name:="LobName", EmitDefaultValue:=false)>
    Protected m_LobName As String
    Property LobName() As String
        Get
            Return m_LobName
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_LobName, value, "LobName")
        End Set
    End Property

    <DataField("LobId", True)>
    <DataMember(Name:="LobId", EmitDefaultValue:=false)>
    Protected m_LobId As Integer
    Property LobId() As Integer
        Get
            Return m_LobId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_LobId, value, "LobId")
        End Set
    End Property

#End Region

#Region "Serialization"

    ''' <summary>
    ''' Three strings are nulled when blank. The order of the checks has no effect, since each one
    ''' reads and writes only its own field.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(m_SubCoverageDescription) Then
            m_SubCoverageDescription = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_CoverageDescription) Then
            m_CoverageDescription = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LobName) Then
            m_LobName = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Puts all three strings back to empty once writing ends.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_SubCoverageDescription Is Nothing Then
            m_SubCoverageDescription = String.Empty
        End If
        If m_CoverageDescription Is Nothing Then
            m_CoverageDescription = String.Empty
        End If
        If m_LobName Is Nothing Then
            m_LobName = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Strings missing from the input, for example an item sent with only its three ids, become
    ''' empty strings here instead of Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        If m_SubCoverageDescription Is Nothing Then
            m_SubCoverageDescription = String.Empty
        End If
        If m_CoverageDescription Is Nothing Then
            m_CoverageDescription = String.Empty
        End If
        If m_LobName Is Nothing Then
            m_LobName = String.Empty
        End If
    End Sub

#End Region

End Class

End Namespace
