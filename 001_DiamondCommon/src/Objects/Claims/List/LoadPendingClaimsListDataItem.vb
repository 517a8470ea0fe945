' Carries one row of a pending claims list: policy and claim identifiers, descriptive strings,
' dates, and user and agency ids. Fields are mapped from columns through DataField attributes and
' exposed to the data contract under the DataMember names. Unlike the other claim objects, setters
' assign fields directly. Each string getter also replaces Nothing with an empty string on read,
' so the string properties never return Nothing. The serialization callbacks turn blank strings
' into Nothing before writing so they are omitted, then restore empty strings after writing and
' again after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.CompilerServices
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Policy

Namespace Objects.Claims.List
<Serializable()>
<System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class LoadPendingClaimsListDataItem
    Inherits InsObject

    Public Sub New()
        MyBase.New
    End Sub


#Region "Scalars"


    ''' <summary>
    ''' Fields here are Private, so derived classes can reach them only through the properties.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    <DataField("policy_id")>
    Private m_PolicyId As Integer
    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            ' Assigns directly instead of calling the inherited SetFieldValue helper that the
            ' other claim objects use.
            m_PolicyId = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    <DataField("policyimage_num")>
    Private m_PolicyImageNum As Integer
    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="PolicyNum", EmitDefaultValue:=False)>
    <DataField("policy_num")>
    Private m_PolicyNum As String
    Public Property PolicyNum() As String
        Get
            ' The getter replaces Nothing with an empty string, so reading the property also
            ' changes the stored field. A later serialize still nulls it, because an empty string
            ' counts as blank.
            If m_PolicyNum Is Nothing Then
                m_PolicyNum = String.Empty
            End If
            Return m_PolicyNum
        End Get
        Set(ByVal value As String)
            m_PolicyNum = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
    <DataField("claimlnmaster_id")>
    Private m_ClaimLnMasterId As Integer
    Public Property ClaimLnMasterId() As Integer
        Get
            Return m_ClaimLnMasterId
        End Get
        Set(ByVal value As Integer)
            m_ClaimLnMasterId = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
    <DataField("claimlnimage_num")>
    Private m_ClaimLnImageNum As Integer
    Public Property ClaimLnImageNum() As Integer
        Get
            Return m_ClaimLnImageNum
        End Get
        Set(ByVal value As Integer)
            m_ClaimLnImageNum = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimLnStatusId", EmitDefaultValue:=False)>
    <DataField("claimlnstatus_id")>
    Private m_ClaimLnStatusId As Integer
    Public Property ClaimLnStatusId() As Integer
        Get
            Return m_ClaimLnStatusId
        End Get
        Set(ByVal value As Integer)
            m_ClaimLnStatusId = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
    <DataField("version_id")>
    Private m_VersionId As Integer
    Public Property VersionId() As Integer
        Get
            Return m_VersionId
        End Get
        Set(ByVal value As Integer)
            m_VersionId = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
    <DataField("claim_number")>
    Private m_ClaimNumber As String
    Public Property ClaimNumber() As String
        Get
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            Return m_ClaimNumber
        End Get
        Set(ByVal value As String)
            m_ClaimNumber = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="LossDate", EmitDefaultValue:=False)>
    <DataField("loss_date")>
    Private m_LossDate As InsDateTime
    ''' <summary>
    ''' InsDateTime values are stored and returned as given, with no default substituted in the
    ''' getter or in the callbacks.
    ''' </summary>
    Public Property LossDate() As InsDateTime
        Get
            Return m_LossDate
        End Get
        Set(ByVal value As InsDateTime)
            m_LossDate = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
    <DataField("dscr")>
    Private m_Description As String
    Public Property Description() As String
        Get
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            Return m_Description
        End Get
        Set(ByVal value As String)
            m_Description = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="Status", EmitDefaultValue:=False)>
    <DataField("status_dscr")>
    Private m_Status As String
    Public Property Status() As String
        Get
            If m_Status Is Nothing Then
                m_Status = String.Empty
            End If
            Return m_Status
        End Get
        Set(ByVal value As String)
            m_Status = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
    <DataField("claimlosstype_id")>
    Private m_ClaimLossTypeId As Integer
    Public Property ClaimLossTypeId() As Integer
        Get
            Return m_ClaimLossTypeId
        End Get
        Set(ByVal value As Integer)
            m_ClaimLossTypeId = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
    <DataField("claimcatastrophe_id")>
    Private m_ClaimCatastropheId As Integer
    Public Property ClaimCatastropheId() As Integer
        Get
            Return m_ClaimCatastropheId
        End Get
        Set(ByVal value As Integer)
            m_ClaimCatastropheId = value
        End Set
    End Property

    ''' <summary>
    ''' Insured reads the display_name column, while User below reads user_display_name.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Insured", EmitDefaultValue:=False)>
    <DataField("display_name")>
    Private m_Insured As String
    Public Property Insured() As String
        Get
            If m_Insured Is Nothing Then
                m_Insured = String.Empty
            End If
            Return m_Insured
        End Get
        Set(ByVal value As String)
            m_Insured = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, LOB has only a DataMember attribute and no DataField column name, yet
    ''' its getter and callbacks treat it like the other strings.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="LOB", EmitDefaultValue:=False)>
    Private m_LOB As String
    Public Property LOB() As String
        Get
            If m_LOB Is Nothing Then
                m_LOB = String.Empty
            End If
            Return m_LOB
        End Get
        Set(ByVal value As String)
            m_LOB = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="User", EmitDefaultValue:=False)>
    <DataField("user_display_name")>
    Private m_User As String
    Public Property User() As String
        Get
            If m_User Is Nothing Then
                m_User = String.Empty
            End If
            Return m_User
        End Get
        Set(ByVal value As String)
            m_User = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="AddedDate", EmitDefaultValue:=False)>
    <DataField("added_date")>
    Private m_AddedDate As InsDateTime
    Public Property AddedDate() As InsDateTime
        Get
            Return m_AddedDate
        End Get
        Set(ByVal value As InsDateTime)
            m_AddedDate = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
    <DataField("pcadded_date")>
    Private m_PCAddedDate As InsDateTime
    Public Property PCAddedDate() As InsDateTime
        Get
            Return m_PCAddedDate
        End Get
        Set(value As InsDateTime)
            ' This setter omits ByVal, which is the Visual Basic default, so it behaves like the
            ' others.
            m_PCAddedDate = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="LossTypeDscr", EmitDefaultValue:=False)>
    <DataField("claimlosstype")>
    Private m_LossTypeDscr As String
    Public Property LossTypeDscr() As String
        Get
            If m_LossTypeDscr Is Nothing Then
                m_LossTypeDscr = String.Empty
            End If
            Return m_LossTypeDscr
        End Get
        Set(ByVal value As String)
            m_LossTypeDscr = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    <DataField("users_id")>
    Private m_UsersId As Integer
    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal value As Integer)
            m_UsersId = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    <DataField("agency_id")>
    Private m_AgencyId As Integer
    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)
            m_AgencyId = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMember(Name:="ExternalPolicySystemIdentifier", EmitDefaultValue:=False)>
    <DataField("external_policysystem_identifier")>
    Private m_ExternalPolicySystemIdentifier As Integer
    ''' <summary>
    ''' This is an Integer, and like the other ids a value of 0 is omitted when serializing and
    ''' reads back as 0.
    ''' </summary>
    Public Property ExternalPolicySystemIdentifier() As Integer
        Get
            Return m_ExternalPolicySystemIdentifier
        End Get
        Set(ByVal value As Integer)
            m_ExternalPolicySystemIdentifier = value
        End Set
    End Property

#End Region

#Region " Serialization Namespace Callbacks "

    ''' <summary>
    ''' Eight strings are checked: each empty or whitespace-only value becomes Nothing so
    ''' EmitDefaultValue False drops it from the output. Integer ids and InsDateTime fields are not
    ''' touched here.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(m_PolicyNum) Then
            m_PolicyNum = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
            m_ClaimNumber = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Status) Then
            m_Status = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Insured) Then
            m_Insured = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LOB) Then
            m_LOB = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_User) Then
            m_User = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LossTypeDscr) Then
            m_LossTypeDscr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs after the write and returns every nulled string to String.Empty. For example, a Status
    ''' of one space is empty afterwards, not the original space.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_PolicyNum Is Nothing Then
            m_PolicyNum = String.Empty
        End If
        If m_ClaimNumber Is Nothing Then
            m_ClaimNumber = String.Empty
        End If
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_Status Is Nothing Then
            m_Status = String.Empty
        End If
        If m_Insured Is Nothing Then
            m_Insured = String.Empty
        End If
        If m_LOB Is Nothing Then
            m_LOB = String.Empty
        End If
        If m_User Is Nothing Then
            m_User = String.Empty
        End If
        If m_LossTypeDscr Is Nothing Then
            m_LossTypeDscr = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Needed because the serializer does not run constructors, so any of the eight strings missing
    ''' from the input would stay Nothing. Here they become empty strings, matching what the getters
    ''' would produce on first read.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_PolicyNum Is Nothing Then
            m_PolicyNum = String.Empty
        End If
        If m_ClaimNumber Is Nothing Then
            m_ClaimNumber = String.Empty
        End If
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_Status Is Nothing Then
            m_Status = String.Empty
        End If
        If m_Insured Is Nothing Then
            m_Insured = String.Empty
        End If
        If m_LOB Is Nothing Then
            m_LOB = String.Empty
        End If
        If m_User Is Nothing Then
            m_User = String.Empty
        End If
        If m_LossTypeDscr Is Nothing Then
            m_LossTypeDscr = String.Empty
        End If
    End Sub
#End Region

End Class
End Namespace
