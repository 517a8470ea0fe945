' Carries policy-level transaction details together with lookup collections of transaction
' reasons, types, sources, users and work-flow queues. The details are the policy text, effective,
' expiration and transaction-effective dates and times, user, version and transaction type ids,
' two display names and a company DLL name. Scalar properties write through the inherited
' SetFieldValue, and each collection getter creates an empty collection on first read. The
' Children property exposes the five collections by name with getter and setter delegates; it is
' built once and cached. Three serialization callbacks keep the four string fields String.Empty in
' memory while letting blank values drop out of the serialized contract.
Imports Diamond.Common.Attributes
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Objects.Transactions
''' <summary>
''' SubmitTransInfoStatic is linked to the Policy and the SubmitTransInfo object is split into two objects
''' for copy policy.
''' </summary>
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<KnownType(GetType(TransReason))>
<KnownType(GetType(TransType))>
<KnownType(GetType(TransSource))>
<KnownType(GetType(WfQueue))>
<KnownType(GetType(User))>
Partial Public Class SubmitTransInfoStatic
    Inherits InsPolicyObject
    ''' <summary>
    ''' The four string fields start as String.Empty, but the data contract serializer does not run
    ''' field initializers when it creates an instance. OnDeserializedMethod below is therefore what
    ''' restores String.Empty for any of them missing from the payload.
    ''' </summary>
    <DataField("policy")> <DataMember(Name:="Policy", EmitDefaultValue:=False)> Private m_Policy As String = String.Empty
    ''' <summary>
    ''' With EmitDefaultValue False, a Date field still at Date.MinValue is left out of the
    ''' serialized contract, and likewise each integer id below when it is zero.
    ''' </summary>
    <DataField("eff_date")> <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Private m_EffectiveDate As Date
    <DataField("eff_time")> <DataMember(Name:="EffectiveTime", EmitDefaultValue:=False)> Private m_EffectiveTime As Date
    <DataField("exp_date")> <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Private m_ExpirationDate As Date
    ''' <summary>
    ''' Declared as DateTime while its property uses Date; in Visual Basic these name the same type,
    ''' so no conversion takes place.
    ''' </summary>
    <DataField("teff_time")> <DataMember(Name:="TEffectiveTime", EmitDefaultValue:=False)> Private m_TEffectiveTime As DateTime
    <DataField("teff_date")> <DataMember(Name:="TEffectiveDate", EmitDefaultValue:=False)> Private m_TEffectiveDate As Date
    <DataField("trans_users_id")> <DataMember(Name:="TransUsersId", EmitDefaultValue:=False)> Private m_TransUsersId As Integer
    <DataField("version_id")> <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
    <DataField("policyholderdisplayname")> <DataMember(Name:="PolicyHolderDisplayName", EmitDefaultValue:=False)> Private m_PolicyHolderDisplayName As String = String.Empty
    <DataField("agencydisplayname")> <DataMember(Name:="AgencyDisplayName", EmitDefaultValue:=False)> Private m_AgencyDisplayName As String = String.Empty

    ' Shared properties for eCleint 
    <DataField("company_dll")> <DataMember(Name:="CompanyDll", EmitDefaultValue:=False)> Private m_CompanyDll As String = String.Empty
    <DataField("transtype_id")> <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Private m_TransTypeId As Integer


#Region "Parent Child"
    ''' <summary>
    ''' Caches the map built by the Children property. It has no DataMember and is marked
    ''' NonSerialized, so it never travels in the payload and is rebuilt on first access after
    ''' deserialization.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of SubmitTransInfoStatic)
    <DataMember(Name:="TransReasons", EmitDefaultValue:=False)>
    Private m_TransReasons As InsCollection(Of TransReason)
    <DataMember(Name:="TransSources", EmitDefaultValue:=False)>
    Private m_TransSources As InsCollection(Of TransSource)
    <DataMember(Name:="TransTypes", EmitDefaultValue:=False)>
    Private m_TransTypes As InsCollection(Of Diamond.Common.Objects.Transactions.TransType)
    <DataMember(Name:="Users", EmitDefaultValue:=False)>
    Private m_Users As InsCollection(Of User)
    <DataMember(Name:="WfQueues", EmitDefaultValue:=False)>
    Private m_WfQueues As InsCollection(Of WfQueue)

#End Region

#Region "Public Properties"
    Public Property Policy As String
        Get
            Return m_Policy
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_Policy, Value, "Policy")
        End Set
    End Property

    Public Property EffectiveDate As Date
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal Value As Date)
            Me.SetFieldValue(m_EffectiveDate, Value, "EffectiveDate")
        End Set
    End Property

    Public Property EffectiveTime As Date
        Get
            Return m_EffectiveTime
        End Get
        Set(ByVal Value As Date)
            Me.SetFieldValue(m_EffectiveTime, Value, "EffectiveTime")
        End Set
    End Property

    Public Property ExpirationDate As Date
        Get
            Return m_ExpirationDate
        End Get
        Set(ByVal Value As Date)
            Me.SetFieldValue(m_ExpirationDate, Value, "ExpirationDate")
        End Set
    End Property

    Public Property TEffectiveTime As Date
        Get
            Return m_TEffectiveTime
        End Get
        Set(ByVal Value As Date)
            Me.SetFieldValue(m_TEffectiveTime, Value, "TEffectiveTime")
        End Set
    End Property

    Public Property TEffectiveDate As Date
        Get
            Return m_TEffectiveDate
        End Get
        Set(ByVal Value As Date)
            Me.SetFieldValue(m_TEffectiveDate, Value, "TEffectiveDate")
        End Set
    End Property

    Public Property TransUsersId As Integer
        Get
            Return m_TransUsersId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_TransUsersId, value, "TransUsersId")
        End Set
    End Property

    Public Property VersionId As Integer
        Get
            Return m_VersionId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_VersionId, value, "VersionId")
        End Set
    End Property

    Public Property PolicyHolderDisplayName As String
        Get
            Return m_PolicyHolderDisplayName
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_PolicyHolderDisplayName, Value, "PolicyHolderDisplayName")
        End Set
    End Property

    Public Property AgencyDisplayName As String
        Get
            Return m_AgencyDisplayName
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_AgencyDisplayName, Value, "AgencyDisplayName")
        End Set
    End Property

    'Shared variables for eClient
    Public Property CompanyDll() As String
        Get
            Return m_CompanyDll
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(m_CompanyDll, Value, "CompanyDll")
        End Set
    End Property

    Public Property TransTypeId() As Integer
        Get
            Return m_TransTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(m_TransTypeId, Value, "TransTypeId")
        End Set
    End Property

    Public Property TransReasons As InsCollection(Of TransReason)
        Get
            ' The empty collection is assigned straight to the field, not through SetFieldValue.
            ' Reading the property after deserializing a payload without TransReasons therefore
            ' yields an empty collection rather than Nothing.
            If m_TransReasons Is Nothing Then m_TransReasons = New InsCollection(Of TransReason)
            Return m_TransReasons
        End Get
        Set(ByVal Value As InsCollection(Of TransReason))
            ' TransReasons, TransSources, WfQueues and Users pass False as a fourth SetFieldValue
            ' argument, while the TransTypes setter uses the three-argument form.
            Me.SetFieldValue(m_TransReasons, Value, "TransReasons", False)
        End Set
    End Property

    Public Property TransTypes As InsCollection(Of Diamond.Common.Objects.Transactions.TransType)
        Get
            If m_TransTypes Is Nothing Then m_TransTypes = New InsCollection(Of Diamond.Common.Objects.Transactions.TransType)
            Return m_TransTypes
        End Get
        Set(ByVal Value As InsCollection(Of Diamond.Common.Objects.Transactions.TransType))
            Me.SetFieldValue(m_TransTypes, Value, "TransTypes")
        End Set
    End Property

    Public Property TransSources() As InsCollection(Of TransSource)
        Get
            If m_TransSources Is Nothing Then m_TransSources = New InsCollection(Of TransSource)
            Return m_TransSources
        End Get
        Set(ByVal Value As InsCollection(Of TransSource))
            Me.SetFieldValue(m_TransSources, Value, "TransSources", False)
        End Set
    End Property

    Public Property WfQueues() As InsCollection(Of WfQueue)
        Get
            If m_WfQueues Is Nothing Then m_WfQueues = New InsCollection(Of WfQueue)
            Return m_WfQueues
        End Get
        Set(ByVal Value As InsCollection(Of WfQueue))
            Me.SetFieldValue(m_WfQueues, Value, "WfQueues", False)
        End Set
    End Property

    Public Property Users() As InsCollection(Of User)
        Get
            If m_Users Is Nothing Then m_Users = New InsCollection(Of User)
            Return m_Users
        End Get
        Set(ByVal Value As InsCollection(Of User))
            Me.SetFieldValue(m_Users, Value, "Users", False)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Only the first call builds the map: it wraps the base class's Children and registers the
    ''' five collections, each with its name, a getter lambda and a setter lambda. Later calls
    ''' return the cached m_Children. Each getter lambda goes through the lazy property, so reading
    ''' a child through this map creates an empty collection wherever the field was Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                ' The base class's own Children is passed in first, before this class adds its
                ' five entries.
                m_Children = New Children(Of SubmitTransInfoStatic)(MyBase.Children)
                m_Children.Add(Of InsCollection(Of TransReason))("TransReasons", Function(x) x.TransReasons, Sub(x, y) x.TransReasons = y)
                m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Transactions.TransType))("TransTypes", Function(x) x.TransTypes, Sub(x, y) x.TransTypes = y)
                m_Children.Add(Of InsCollection(Of TransSource))("TransSources", Function(x) x.TransSources, Sub(x, y) x.TransSources = y)
                m_Children.Add(Of InsCollection(Of WfQueue))("WfQueues", Function(x) x.WfQueues, Sub(x, y) x.WfQueues = y)
                m_Children.Add(Of InsCollection(Of User))("Users", Function(x) x.Users, Sub(x, y) x.Users = y)
            End If
            Return m_Children
        End Get
    End Property

#Region "  XML Serialization  "

    ''' <summary>
    ''' Runs just before the object is written, assigning the fields directly rather than through
    ''' SetFieldValue. Any string field that is Nothing, empty or whitespace-only becomes Nothing,
    ''' so EmitDefaultValue False omits it. For example, m_Policy holding two spaces becomes Nothing
    ''' and no Policy member appears in the output.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Policy) Then m_Policy = Nothing
        If String.IsNullOrWhiteSpace(m_PolicyHolderDisplayName) Then m_PolicyHolderDisplayName = Nothing
        If String.IsNullOrWhiteSpace(m_AgencyDisplayName) Then m_AgencyDisplayName = Nothing
        If String.IsNullOrWhiteSpace(m_CompanyDll) Then m_CompanyDll = Nothing

    End Sub
    ''' <summary>
    ''' Runs after writing and puts String.Empty back into each field the previous step cleared, so
    ''' the in-memory object keeps its no-Nothing rule. A whitespace-only value is not restored: two
    ''' spaces in m_Policy end up as String.Empty after one serialization pass.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Policy Is Nothing Then m_Policy = String.Empty
        If m_PolicyHolderDisplayName Is Nothing Then m_PolicyHolderDisplayName = String.Empty
        If m_AgencyDisplayName Is Nothing Then m_AgencyDisplayName = String.Empty
        If m_CompanyDll Is Nothing Then m_CompanyDll = String.Empty
    End Sub
    ''' <summary>
    ''' Runs after reading. A member absent from the payload leaves its field Nothing, and this
    ''' turns it into String.Empty, so callers can use the string properties without a Nothing
    ''' check.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Policy Is Nothing Then m_Policy = String.Empty
        If m_PolicyHolderDisplayName Is Nothing Then m_PolicyHolderDisplayName = String.Empty
        If m_AgencyDisplayName Is Nothing Then m_AgencyDisplayName = String.Empty
        If m_CompanyDll Is Nothing Then m_CompanyDll = String.Empty
    End Sub
#End Region

End Class
End Namespace
