Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces


Namespace Objects.Policy

  ''' <summary>
  ''' The DataTable attribute names the table and its key columns policy_id, policyimage_num,
  ''' location_num and communitymapping_num. The last two match the DataField strings on
  ''' m_LocationNum and m_CommunityMappingNum, so renaming a column means changing it in both
  ''' places.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company", "CommunityMapping", "", "policy_id", "policyimage_num", "location_num", "communitymapping_num")>
  Public Class CommunityMapping
    Inherits InsPolicyObject
    Implements IPDetObjWithUnitNum

#Region " Member Variables "

    ''' <summary>
    ''' The constructor starts this at a non-zero status, so EmitDefaultValue False still writes it
    ''' for new objects. Only a status of zero is left out of the message.
    ''' </summary>
    <DataField("detailstatuscode_id")>
    <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)>
    Private m_DetailStatusCode As Int32

    ''' <summary>
    ''' This is the backing field for UnitNum. No property of its own carries the
    ''' CommunityMappingNum name.
    ''' </summary>
    <DataField("communitymapping_num")>
    <DataMember(Name:="CommunityMappingNum", EmitDefaultValue:=False)>
    Private m_CommunityMappingNum As IdValue

    ''' <summary>
    ''' The constructor does not set this, and SetParentNums is empty, so it stays at its default
    ''' until a caller assigns LocationNum, even though location_num is part of the table key.
    ''' </summary>
    <DataField("location_num")>
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
    Private m_LocationNum As IdValue

    ''' <summary>
    ''' The serialization hooks below do not touch any of the three InsDateTime fields. Unlike
    ''' RenewalOfferInstallmentDetail, this class does not move empty dates to the nothing state
    ''' before sending.
    ''' </summary>
    <DataField("community_suspension_date")>
    <DataMember(Name:="CommunitySuspensionDate", EmitDefaultValue:=False)>
    Private m_CommunitySuspensionDate As InsDateTime

    <DataField("community_reinstatement_date")>
    <DataMember(Name:="CommunityReinstatementDate", EmitDefaultValue:=False)>
    Private m_CommunityReinstatementDate As InsDateTime

    <DataField("map_date")>
    <DataMember(Name:="MapDate", EmitDefaultValue:=False)>
    Private m_MapDate As InsDateTime

    ''' <summary>
    ''' A zero state or community identifier is the Integer default, so it is left out of the
    ''' message and a receiver reads 0 either way.
    ''' </summary>
    <DataField("community_state_id")>
    <DataMember(Name:="CommunityStateId", EmitDefaultValue:=False)>
    Private m_CommunityStateId As Integer

    <DataField("community_identifier")>
    <DataMember(Name:="CommunityId", EmitDefaultValue:=False)>
    Private m_CommunityId As Integer

    ''' <summary>
    ''' The three serialization hooks clear and restore only this string and the two after it. A new
    ''' String field gets the same treatment only if it is added to all three hooks.
    ''' </summary>
    <DataField("map_panel_number")>
    <DataMember(Name:="MapPanelNumber", EmitDefaultValue:=False)>
    Private m_MapPanelNumber As String

    <DataField("map_panel_suffix")>
    <DataMember(Name:="MapPanelSuffix", EmitDefaultValue:=False)>
    Private m_MapPanelSuffix As String

    <DataField("community_name")>
    <DataMember(Name:="CommunityName", EmitDefaultValue:=False)>
    Private m_CommunityName As String

    ''' <summary>
    ''' This is a plain Int32 type code, and like the other numbers here it is omitted from the
    ''' message when it is zero.
    ''' </summary>
    <DataField("communitymappingtype_id")>
    <DataMember(Name:="CommunityMappingTypeId", EmitDefaultValue:=False)>
    Private m_CommunityMappingTypeId As Int32

#End Region


    ''' <summary>
    ''' New rows start with an empty unit number, DetailStatusCode 1 and today's local date with the
    ''' time dropped. For example, an object made at 15:40 gets midnight of that day.
    ''' </summary>
    Public Sub New()
      ' UnitNum is set through the property, so the new IdValue reaches SetFieldValue under the
      ' CommunityMappingNum name rather than being written straight into the field.
      Me.UnitNum = New IdValue()
      Me.DetailStatusCode = Enums.StatusCode.Active
      Me.AddedDate = System.DateTime.Now.Date
    End Sub

    Public Property DetailStatusCode() As Int32 Implements Interfaces.IInsPolicyDetailObject.DetailStatusCode
      Get
        Return m_DetailStatusCode
      End Get
      Set(ByVal value As Int32)
        ' Every setter here passes the backing field, the new value, a member name and True to the
        ' inherited SetFieldValue instead of assigning the field. New properties should keep this
        ' pattern and pass their DataMember name, as all the existing ones do.
        SetFieldValue(m_DetailStatusCode, value, "DetailStatusCode", True)
      End Set
    End Property

    ''' <summary>
    ''' UnitNum is the communitymapping_num column. The name passed here, ParentUnitNumPropertyName
    ''' and the DataMember name all read CommunityMappingNum and must change together.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements IPDetObjWithUnitNum.UnitNum
      Get
        Return m_CommunityMappingNum
      End Get
      Set(ByVal value As IdValue)
        SetFieldValue(m_CommunityMappingNum, value, "CommunityMappingNum", True)
      End Set
    End Property

    ''' <summary>
    ''' Implemented privately, so PolicyId and PolicyImageNum are reached only through the
    ''' interface. Both write the base class fields m_PolicyId and m_PolicyImageNum.
    ''' </summary>
    Private Property IInsPolicyObject_PolicyId() As Integer Implements IInsPolicyObject.PolicyId
      Get
        Return m_PolicyId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PolicyId, value, "PolicyId", True)
      End Set
    End Property

    Private Property IInsPolicyObject_PolicyImageNum() As Integer Implements IInsPolicyObject.PolicyImageNum
      Get
        Return m_PolicyImageNum
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
      End Set
    End Property

    ''' <summary>
    ''' The body is empty, so a call leaves every field unchanged, including LocationNum.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
    End Sub

    ''' <summary>
    ''' Must match the member name that UnitNum passes to SetFieldValue.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
      Return "CommunityMappingNum"
    End Function

    ''' <summary>
    ''' Must match the DataField on m_CommunityMappingNum.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
      Return "communitymapping_num"
    End Function

    Public Property LocationNum() As IdValue
      Get
        Return m_LocationNum
      End Get
      Set(ByVal value As IdValue)
        SetFieldValue(m_LocationNum, value, "LocationNum", True)
      End Set
    End Property

    Public Property CommunitySuspensionDate() As InsDateTime
      Get
        Return m_CommunitySuspensionDate
      End Get
      Set(ByVal value As InsDateTime)
        SetFieldValue(m_CommunitySuspensionDate, value, "CommunitySuspensionDate", True)
      End Set
    End Property

    Public Property CommunityReinstatementDate() As InsDateTime
      Get
        Return m_CommunityReinstatementDate
      End Get
      Set(ByVal value As InsDateTime)
        SetFieldValue(m_CommunityReinstatementDate, value, "CommunityReinstatementDate", True)
      End Set
    End Property

    Public Property MapDate() As InsDateTime
      Get
        Return m_MapDate
      End Get
      Set(ByVal value As InsDateTime)
        SetFieldValue(m_MapDate, value, "MapDate", True)
      End Set
    End Property

    Public Property CommunityStateId() As Integer
      Get
        Return m_CommunityStateId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CommunityStateId, value, "CommunityStateId", True)
      End Set
    End Property

    Public Property CommunityId() As Integer
      Get
        Return m_CommunityId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CommunityId, value, "CommunityId", True)
      End Set
    End Property

    Public Property MapPanelNumber() As String
      Get
        Return m_MapPanelNumber
      End Get
      Set(value As String)
        ' Nothing is trimmed or checked on set. Blank strings become Nothing only at serialization
        ' time.
        SetFieldValue(m_MapPanelNumber, value, "MapPanelNumber", True)
      End Set
    End Property

    Public Property MapPanelSuffix() As String
      Get
        Return m_MapPanelSuffix
      End Get
      Set(value As String)
        SetFieldValue(m_MapPanelSuffix, value, "MapPanelSuffix", True)
      End Set
    End Property

    Public Property CommunityName() As String
      Get
        Return m_CommunityName
      End Get
      Set(value As String)
        SetFieldValue(m_CommunityName, value, "CommunityName", True)
      End Set
    End Property

    Public Property CommunityMappingTypeId() As Int32
      Get
        Return m_CommunityMappingTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(m_CommunityMappingTypeId, value, "CommunityMappingTypeId", True)
      End Set
    End Property

#Region " Methods "

    ''' <summary>
    ''' Blank or whitespace-only strings become Nothing, so EmitDefaultValue False leaves them out
    ''' of the message.
    ''' </summary>
    <OnSerializing()> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1801:ReviewUnusedParametersFxCop-060220080236")> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Each of the three checks stands alone, so a blank suffix is dropped even when the panel
      ' number holds text. These lines write the live fields, which is why OnSerializedMethod has
      ' to run afterwards to put values back.
      If String.IsNullOrWhiteSpace(Me.m_MapPanelNumber) Then
        Me.m_MapPanelNumber = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_MapPanelSuffix) Then
        Me.m_MapPanelSuffix = Nothing
      End If
      If String.IsNullOrWhiteSpace(Me.m_CommunityName) Then
        Me.m_CommunityName = Nothing
      End If

    End Sub

    ''' <summary>
    ''' Turns Nothing back into empty once the message is written. A value that held only spaces,
    ''' such as "  ", comes back as "" and not as it was.
    ''' </summary>
    <OnSerialized()> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1801:ReviewUnusedParametersFxCop-060220080236")> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Without this step, a caller reading MapPanelNumber, MapPanelSuffix or CommunityName after
      ' the object was sent would get Nothing where it had a blank string before.
      If Me.m_MapPanelNumber Is Nothing Then
        Me.m_MapPanelNumber = String.Empty
      End If
      If Me.m_MapPanelSuffix Is Nothing Then
        Me.m_MapPanelSuffix = String.Empty
      End If
      If Me.m_CommunityName Is Nothing Then
        Me.m_CommunityName = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' Strings absent from the message arrive as Nothing. This gives received objects empty strings
    ''' for these three instead.
    ''' </summary>
    <OnDeserialized()> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1801:ReviewUnusedParametersFxCop-060220080236")> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' Another CommunityMapping's OnSerializingMethod drops a blank value before sending, so that
      ' value also arrives as Nothing and ends up empty here. For example, a suffix of " " on the
      ' sender reads back as "".
      If Me.m_MapPanelNumber Is Nothing Then
        Me.m_MapPanelNumber = String.Empty
      End If
      If Me.m_MapPanelSuffix Is Nothing Then
        Me.m_MapPanelSuffix = String.Empty
      End If
      If Me.m_CommunityName Is Nothing Then
        Me.m_CommunityName = String.Empty
      End If
    End Sub

#End Region
  End Class

End Namespace
