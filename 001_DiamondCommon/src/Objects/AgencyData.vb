' Carries one agency's details: several integer ids, name and code strings, and a set of dates.
' Every setter goes through the inherited SetFieldValue with the property name. The constructor
' starts Name, DoingBusinessAs and Code as empty strings, but the serialization callbacks keep
' only Name and Code non-null. Because every DataMember sets EmitDefaultValue False, zero ids,
' DateTime.MinValue dates and Nothing strings are left out of data-contract output. On reading
' they come back as those same defaults.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyData
        Inherits InsObject
        'Constructor
        Public Sub New()
            ' The strings start empty so that a freshly built object returns "" rather than
            ' Nothing. The integers stay 0 and the dates stay DateTime.MinValue, because the
            ' constructor does not set them.
            m_Name = String.Empty
            m_DoingBusinessAs = String.Empty
            m_Code = String.Empty
        End Sub
        'Properties
        <DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        <DataField("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataField("state_id")>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_StateId, value, "StateId", True)
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False), DataField("lob_id")>
        Protected m_LobId As Integer
        Public Property LobId() As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_LobId, value, "LobId", True)
            End Set
        End Property

        <DataMember(Name:="Name", EmitDefaultValue:=False), DataField("name")>
        Protected m_Name As String
        Public Property Name() As String
            Get
                Return Me.m_Name
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Name, value, "Name", True)
            End Set
        End Property

        ''' <summary>
        ''' Set empty by the constructor but not handled by the callbacks. After deserializing a
        ''' message that omits it, the value is Nothing. An empty string is still written, because
        ''' only Nothing counts as the default for a string.
        ''' </summary>
        <DataMember(Name:="DoingBusinessAs", EmitDefaultValue:=False), DataField("doing_business_as")>
        Protected m_DoingBusinessAs As String
        Public Property DoingBusinessAs() As String
            Get
                Return Me.m_DoingBusinessAs
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DoingBusinessAs, value, "DoingBusinessAs", True)
            End Set
        End Property

        <DataMember(Name:="Code", EmitDefaultValue:=False), DataField("code")>
        Protected m_Code As String
        Public Property Code() As String
            Get
                Return Me.m_Code
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Code, value, "Code", True)
            End Set
        End Property

        <DataMember(Name:="AsrUsersId", EmitDefaultValue:=False), DataField("asr_users_id")>
        Protected m_AsrUsersId As Integer
        Public Property AsrUsersId() As Integer
            Get
                Return Me.m_AsrUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_AsrUsersId, value, "AsrUsersId", True)
            End Set
        End Property

        <DataMember(Name:="UnderwriterUsersId", EmitDefaultValue:=False), DataField("underwriter_users_id")>
        Protected m_UnderwriterUsersId As Integer
        Public Property UnderwriterUsersId() As Integer
            Get
                Return Me.m_UnderwriterUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_UnderwriterUsersId, value, "UnderwriterUsersId", True)
            End Set
        End Property

        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False), DataField("billmethod_id")>
        Protected m_BillMethodId As Integer
        Public Property BillMethodId() As Integer
            Get
                Return Me.m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property

        ''' <summary>
        ''' An unset DateTime holds DateTime.MinValue, its default. EmitDefaultValue False therefore
        ''' drops it from output, and it reads back as MinValue, so MinValue rather than Nothing
        ''' marks a missing date here. SuspendDate, AppointedDate and the two CompanyStateLobAgency
        ''' dates behave the same way.
        ''' </summary>
        <DataMember(Name:="CloseDate", EmitDefaultValue:=False), DataField("close_date")>
        Protected m_CloseDate As DateTime
        Public Property CloseDate() As DateTime
            Get
                Return Me.m_CloseDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(Me.m_CloseDate, value, "CloseDate", True)
            End Set
        End Property

        <DataMember(Name:="SuspendDate", EmitDefaultValue:=False), DataField("suspend_date")>
        Protected m_SuspendDate As DateTime
        Public Property SuspendDate() As DateTime
            Get
                Return Me.m_SuspendDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(Me.m_SuspendDate, value, "SuspendDate", True)
            End Set
        End Property

        <DataMember(Name:="AppointedDate", EmitDefaultValue:=False), DataField("appointed_date")>
        Protected m_AppointedDate As DateTime
        Public Property AppointedDate() As DateTime
            Get
                Return Me.m_AppointedDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(Me.m_AppointedDate, value, "AppointedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Like AgencyGroupDescription, this field passes a second argument True to DataField,
        ''' which the other fields here do not.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobAgencyCloseDate", EmitDefaultValue:=False), DataField("companystatelobagency_close_date", True)>
        Protected m_CompanyStateLobAgencyCloseDate As DateTime
        Public Property CompanyStateLobAgencyCloseDate() As DateTime
            Get
                Return Me.m_CompanyStateLobAgencyCloseDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(Me.m_CompanyStateLobAgencyCloseDate, value, "CompanyStateLobAgencyCloseDate", True)
            End Set
        End Property

        <DataMember(Name:="CompanyStateLobAgencySuspendDate", EmitDefaultValue:=False), DataField("companystatelobagency_suspend_date", True)>
        Protected m_CompanyStateLobAgencySuspendDate As DateTime
        Public Property CompanyStateLobAgencySuspendDate() As DateTime
            Get
                Return Me.m_CompanyStateLobAgencySuspendDate
            End Get
            Set(ByVal value As DateTime)
                SetFieldValue(Of DateTime)(Me.m_CompanyStateLobAgencySuspendDate, value, "CompanyStateLobAgencySuspendDate", True)
            End Set
        End Property

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False), DataField("companystatelob_id")>
        Protected m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        ''' <summary>
        ''' AgencyGroupId follows the same zero-is-omitted rule as the other ids.
        ''' </summary>
        <DataField("agencygroup_id")>
        <DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)>
        Protected m_AgencyGroupId As Integer
        Public Property AgencyGroupId() As Integer
            Get
                Return Me.m_AgencyGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_AgencyGroupId, value, "AgencyGroupId", True)
            End Set
        End Property

        ''' <summary>
        ''' Neither the constructor nor the callbacks set this field. It is Nothing until assigned,
        ''' is omitted while Nothing, and stays Nothing through a round trip.
        ''' </summary>
        <DataField("agencygroup_description", True)>
        <DataMember(Name:="AgencyGroupDescription", EmitDefaultValue:=False)>
        Protected m_AgencyGroupDescription As String
        Public Property AgencyGroupDescription() As String
            Get
                Return Me.m_AgencyGroupDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_AgencyGroupDescription, value, "AgencyGroupDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing. Empty or whitespace-only Name and Code become Nothing so they are
        ''' omitted. DoingBusinessAs and AgencyGroupDescription are written as they are, blank or
        ''' not.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and restores empty strings. A Name that held "  " is therefore ""
        ''' afterwards, because the original whitespace is lost.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
        ''' <summary>
        ''' Deserialization skips the constructor, so Name and Code are made non-null here.
        ''' DoingBusinessAs gets no such step.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
        End Sub
    End Class
End Namespace
