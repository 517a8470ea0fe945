Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Namespace Objects.Claims.List
''' <summary>
''' DataContractSerializer reads and writes the DataMember fields directly, not the properties, so
''' the Name values define the message. Renaming a field does not change the message, but changing a
''' Name does. Integer members left at 0 are also omitted and read back as 0, so 0 and an absent
''' value cannot be told apart after a round trip.
''' </summary>
<Serializable(), _
 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ListBySearch
    Inherits InsObject

    ''' <summary>
    ''' Claim Control Id
    ''' </summary>
    <DataField("claimcontrol_id")> _
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer

    ''' <summary>
    ''' Claim Number
    ''' </summary>
    <DataField("claim_number")> _
    <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
    Private m_ClaimNumber As String

    ''' <summary>
    ''' Loss Date
    ''' </summary>
    <DataField("loss_date")> _
    <DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
    Private m_LossDate As InsDateTime

    ''' <summary>
    ''' Reported Date
    ''' </summary>
    <DataField("reported_date")> _
    <DataMember(Name:="ReportedDate", EmitDefaultValue:=False)> _
    Private m_ReportedDate As InsDateTime

    ''' <summary>
    ''' Loss Type Description
    ''' </summary>
    <DataField("claimlosstype")> _
    <DataMember(Name:="LossTypeDscr", EmitDefaultValue:=False)> _
    Private m_LossTypeDscr As String

    ''' <summary>
    ''' Description of claim
    ''' </summary>
    <DataField("dscr")> _
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Private m_Description As String

    ''' <summary>
    '''     Catastrophe description from CATASTROPHE table. Not null constraint
    '''     on CATASTROPHE.DSCR column.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataField("catastrophe_dscr", True)> _
    <DataMember(Name:="ClaimCatastropheDescription", EmitDefaultValue:=False)> _
    Protected m_ClaimCatastropheDescription As String

    ''' <summary>
    ''' Policyholder Name
    ''' </summary>
    <DataField("display_name")> _
    <DataMember(Name:="PolicyHolderDisplayName", EmitDefaultValue:=False)> _
    Private m_PolicyHolderDisplayName As String

    ''' <summary>
    ''' Personnel Name
    ''' </summary>
    <DataField("personnel_display_name")> _
    <DataMember(Name:="PersonnelDisplayName", EmitDefaultValue:=False)> _
    Private m_PersonnelDisplayName As String

    ''' <summary>
    ''' Age Of Claim
    ''' </summary>
    <DataField("age_of_claim")> _
    <DataMember(Name:="AgeOfClaim", EmitDefaultValue:=False)> _
    Private m_AgeOfClaim As Integer

    ''' <summary>
    ''' User Supplied Id = CLAIMPERSONNELTYPE lookup table primary key
    ''' </summary>
    <DataField("claimpersonneltype_id")> _
    <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)> _
    Private m_ClaimPersonnelTypeId As Integer

    ''' <summary>
    ''' User Supplied Description = CLAIMPERSONNELTYPE#DESCRIPTION
    ''' </summary>
    <DataField("claimpersonneltype")> _
    <DataMember(Name:="ClaimPersonnelTypeDscr", EmitDefaultValue:=False)> _
    Private m_ClaimPersonnelTypeDscr As String

    ''' <summary>
    ''' User Supplied Id = CLAIMADJUSTERTYPE lookup table primary key
    ''' </summary>
    <DataField("claimadjustertype_id")> _
    <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)> _
    Private m_ClaimAdjusterTypeId As Integer

    ''' <summary>
    ''' User Supplied Description = CLAIMADJUSTERTYPE#DESCRIPTION
    ''' </summary>
    <DataField("claimadjustertype")> _
    <DataMember(Name:="ClaimAdjusterTypeDscr", EmitDefaultValue:=False)> _
    Private m_ClaimAdjusterTypeDscr As String

    ''' <summary>
    ''' Logged In Users ID
    ''' </summary>
    <DataField("logged_in_users_id")> _
    <DataMember(Name:="LoggedInUserId", EmitDefaultValue:=False)> _
    Private m_LoggedInUserId As Integer

    ''' <summary>
    ''' claim supervisor display name. Limited to 100 characters.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataField("claimsupervisor_dscr", True)> _
    <DataMember(Name:="ClaimSupervisor", EmitDefaultValue:=False)> _
    Protected m_ClaimSupervisor As String

    ''' <summary>
    ''' Loss state aka bp9state of ClaimControl .States.state_id
    ''' Value between 1 and 66
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataField("lossstate_id", True)> _
    <DataMember(Name:="LossStateId", EmitDefaultValue:=False)> _
    Protected m_LossStateId As Int32

    ''' <summary>
    ''' Version Id
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataField("version_id", True)> _
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Protected m_VersionId As Int32


    '''<summary>
    '''     The control id of this claim.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Property ClaimControlId() As Integer
        Get
            Return Me.m_ClaimControlId
        End Get
        Set(ByVal value As Integer)
            Me.m_ClaimControlId = value
        End Set
    End Property

    '''<summary>
    ''' The claim number. Never returns Nothing; an unset value reads as an empty string.
    ''' </summary>
    Public Property ClaimNumber() As String
        Get
            ' Stores String.Empty on first read so callers never get Nothing. The field itself can
            ' still hold Nothing between OnSerializingMethod and OnSerializedMethod. The other
            ' defaulting text getters follow the same pattern.
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = String.Empty
            End If
            Return Me.m_ClaimNumber
        End Get
        Set(ByVal value As String)
            Me.m_ClaimNumber = value
        End Set
    End Property


    ''' <summary>
    ''' The date the event caused damage or injury.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>This can be a range of days.</remarks>
    Public Property LossDate() As InsDateTime
        Get
            Return Me.m_LossDate
        End Get
        Set(ByVal value As InsDateTime)
            Me.m_LossDate = value
        End Set
    End Property

    ''' <summary>
    ''' The date the loss was reported to the insurance company. This is the
    ''' first notice of loss.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ReportedDate() As InsDateTime
        Get
            Return Me.m_ReportedDate
        End Get
        Set(ByVal value As InsDateTime)
            Me.m_ReportedDate = value
        End Set
    End Property

    ''' <summary>
    ''' The type of event that triggers your responsibility to pay the claim
    ''' under the policy.  In this instance this would be a description of the event,
    ''' not the code.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LossTypeDscr() As String
        Get
            If m_LossTypeDscr Is Nothing Then
                m_LossTypeDscr = String.Empty
            End If
            Return Me.m_LossTypeDscr
        End Get
        Set(ByVal value As String)
            Me.m_LossTypeDscr = value
        End Set
    End Property

    ''' <summary>
    ''' Text that expands (in narrative form) upon the events that took place.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>When filled in, it should list the essential details of the loss
    ''' and enough circumstances that substantiate the claim.</remarks>
    Public Property Description() As String
        Get
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            Return Me.m_Description
        End Get
        Set(ByVal value As String)
            Me.m_Description = value
        End Set
    End Property

    ''' <summary>
    '''     Catastrophe description from CATASTROPHE table. Not null constraint
    '''     on CATASTROPHE.DSCR column.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ClaimCatastropheDescription() As String
        Get
            ' Unlike most text getters, this returns the field as is, so it can be Nothing. It is
            ' also not touched by the serialization hooks.
            Return m_ClaimCatastropheDescription
        End Get
        Set(value As String)
            ' The other setters write their fields directly; this one passes the field by
            ' reference to SetFieldValue2 along with the property name.
            Me.SetFieldValue2(Of String)(m_ClaimCatastropheDescription, value, "ClaimCatastropheDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' Display name
    ''' </summary>
    ''' <remarks></remarks>
    Public Property PolicyHolderDisplayName() As String
        Get
            If m_PolicyHolderDisplayName Is Nothing Then
                m_PolicyHolderDisplayName = String.Empty
            End If
            Return Me.m_PolicyHolderDisplayName
        End Get
        Set(ByVal value As String)
            Me.m_PolicyHolderDisplayName = value
        End Set
    End Property

    ''' <summary>
    ''' The concatenation of the personnel prefix, first, middle, last and suffix names
    ''' with only one space between each.
    ''' </summary>
    Public Property PersonnelDisplayName() As String
        Get
            If m_PersonnelDisplayName Is Nothing Then
                m_PersonnelDisplayName = String.Empty
            End If
            Return Me.m_PersonnelDisplayName
        End Get
        Set(ByVal value As String)
            Me.m_PersonnelDisplayName = value
        End Set
    End Property

    ''' <summary>
    ''' Time in number of days since the loss report date.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property AgeOfClaim() As Integer
        Get
            ' Stored as given. Nothing here recomputes the day count from ReportedDate, so it
            ' reflects whatever day it was filled in.
            Return Me.m_AgeOfClaim
        End Get
        Set(ByVal value As Integer)
            Me.m_AgeOfClaim = value
        End Set
    End Property

    ''' <summary>
    ''' User Supplied Id = CLAIMPERSONNELTYPE lookup table primary key
    ''' Aliased to service code
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ClaimPersonnelTypeId() As Integer
        Get
            Return Me.m_ClaimPersonnelTypeId
        End Get
        Set(ByVal value As Integer)
            Me.m_ClaimPersonnelTypeId = value
        End Set
    End Property

    ''' <summary>
    ''' User Supplied Description = CLAIMPERSONNELTYPE#DESCRIPTION
    ''' Aliased to service code
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ClaimPersonnelTypeDscr As String
        Get
            If m_ClaimPersonnelTypeDscr Is Nothing Then
                m_ClaimPersonnelTypeDscr = String.Empty
            End If
            Return m_ClaimPersonnelTypeDscr
        End Get
        Set(value As String)
            m_ClaimPersonnelTypeDscr = value
        End Set
    End Property

    ''' <summary>
    ''' User Supplied Id = CLAIMADJUSTERTYPE lookup table primary key
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ClaimAdjusterTypeId() As Integer
        Get
            Return m_ClaimAdjusterTypeId
        End Get
        Set(value As Integer)
            m_ClaimAdjusterTypeId = value
        End Set
    End Property

    ''' <summary>
    ''' User Supplied Description = CLAIMADJUSTERTYPE#DESCRIPTION
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ClaimAdjusterTypeDscr As String
        Get
            If m_ClaimAdjusterTypeDscr Is Nothing Then
                m_ClaimAdjusterTypeDscr = String.Empty
            End If
            Return m_ClaimAdjusterTypeDscr
        End Get
        Set(value As String)
            m_ClaimAdjusterTypeDscr = value
        End Set
    End Property

    ''' <summary>
    ''' Logged In User’s ID
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property LoggedInUserId As Integer
        Get
            Return m_LoggedInUserId
        End Get
        Set(value As Integer)
            m_LoggedInUserId = value
        End Set
    End Property

    ''' <summary>
    ''' claim supervisor display name. Limited to 100 characters.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ClaimSupervisor() As String
        Get
            ' There is no setter. The value reaches the Protected field only through
            ' deserialization or a derived class. It can be Nothing, because neither this getter
            ' nor the serialization hooks default it.
            Return m_ClaimSupervisor
        End Get
    End Property

    ''' <summary>
    ''' Loss state aka bp9state of ClaimControl .States.state_id
    ''' Value between 1 and 66
    ''' </summary>
    ''' <value></value>
    ''' <returns>Int32</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property LossStateId() As Int32
        Get
            ' Read-only. A value of 0 is not emitted and reads back as 0, so an unset loss state
            ' survives a round trip as 0.
            Return m_LossStateId
        End Get
    End Property

    ''' <summary>
    ''' Version Id
    ''' </summary>
    ''' <value></value>
    ''' <returns>Int32</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property VersionId() As Int32
        Get
            ' Read-only, set through deserialization or a derived class. A value of 0 is omitted
            ' on the wire and restored as 0.
            Return m_VersionId
        End Get
    End Property

    ''' <summary>
    '''     Before serializing, turn empty or blank strings into Nothing so they are
    '''     not emitted.  ( Memory Efficient )
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Runs just before the object is written. Fields set to Nothing here are left out of the
        ' message because their DataMember has EmitDefaultValue False, so empty or whitespace-only
        ' text is never sent. This changes the live object: a value of "   " becomes Nothing here
        ' and String.Empty after OnSerializedMethod, so the sender loses the spaces too. Only
        ' these seven text fields are handled. ClaimCatastropheDescription and ClaimSupervisor are
        ' sent as they stand.
        If String.IsNullOrWhiteSpace(m_ClaimNumber) Then
            m_ClaimNumber = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LossTypeDscr) Then
            m_LossTypeDscr = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_PolicyHolderDisplayName) Then
            m_PolicyHolderDisplayName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_PersonnelDisplayName) Then
            m_PersonnelDisplayName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ClaimPersonnelTypeDscr) Then
            m_ClaimPersonnelTypeDscr = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ClaimAdjusterTypeDscr) Then
            m_ClaimAdjusterTypeDscr = Nothing
        End If
    End Sub

    ''' <summary>
    '''     For those tables that are part of a Server Side validator that want to return a set of data
    '''     We need to turn all NULL values to empty string.  ( Memory Efficient )
    ''' </summary>
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Runs after writing completes. It puts empty strings back into the fields cleared by
        ' OnSerializingMethod, so the sender's object keeps reading as empty rather than Nothing.
        ' If writing throws, this does not run, but the property getters still turn Nothing into
        ' empty.
        If m_ClaimNumber Is Nothing Then
            m_ClaimNumber = String.Empty
        End If
        If m_LossTypeDscr Is Nothing Then
            m_LossTypeDscr = String.Empty
        End If
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_PolicyHolderDisplayName Is Nothing Then
            m_PolicyHolderDisplayName = String.Empty
        End If
        If m_PersonnelDisplayName Is Nothing Then
            m_PersonnelDisplayName = String.Empty
        End If
        If m_ClaimPersonnelTypeDscr Is Nothing Then
            m_ClaimPersonnelTypeDscr = String.Empty
        End If
        If m_ClaimAdjusterTypeDscr Is Nothing Then
            m_ClaimAdjusterTypeDscr = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' For those tables that are part of a Server Side validator that want to return a set of data
    ''' We need to turn all NULL values to empty string.  ( Memory Efficient )
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Text members left out of the message arrive as Nothing, and this restores them to empty
        ' so the received row reads like the sender's. Keep this list in step with
        ' OnSerializingMethod: a field blanked there but missing here would come back as Nothing.
        If m_ClaimNumber Is Nothing Then
            m_ClaimNumber = String.Empty
        End If
        If m_LossTypeDscr Is Nothing Then
            m_LossTypeDscr = String.Empty
        End If
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
        If m_PolicyHolderDisplayName Is Nothing Then
            m_PolicyHolderDisplayName = String.Empty
        End If
        If m_PersonnelDisplayName Is Nothing Then
            m_PersonnelDisplayName = String.Empty
        End If
        If m_ClaimPersonnelTypeDscr Is Nothing Then
            m_ClaimPersonnelTypeDscr = String.Empty
        End If
        If m_ClaimAdjusterTypeDscr Is Nothing Then
            m_ClaimAdjusterTypeDscr = String.Empty
        End If
    End Sub

End Class
End Namespace
