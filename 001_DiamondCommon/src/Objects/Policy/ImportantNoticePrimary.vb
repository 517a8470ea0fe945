' Holds the header data of a primary important notice, such as caption, version, system date,
' policy and agency details, transaction type and insured name, together with a collection of
' secondary notices, for data-contract serialization. Each property setter goes through the base
' class's SetFieldValue. Children exposes InsuredName and SecondaryNotices as named child
' accessors, built on first read. Serialization callbacks turn blank strings and an empty SysDate
' into their nothing state before writing, so EmitDefaultValue:=False leaves them out. The fields
' are restored to empty values after writing and after reading.
#Region "Usings"

Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


#End Region

Namespace Objects.Policy

''' <summary>
''' KnownType lets the data-contract serializer accept ImportantNoticeSecondary instances in the
''' SecondaryNotices collection.
''' </summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Serializable()> _
<KnownType(GetType(ImportantNoticeSecondary))> _
Public Class ImportantNoticePrimary
    Inherits InsObject

#Region "Fields"

    <DataMember(Name:="Caption", EmitDefaultValue:=False)> Private m_Caption As String
    ''' <summary>
    ''' With EmitDefaultValue:=False, a VersionId of 0 is not written, and a missing element reads
    ''' back as 0.
    ''' </summary>
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
    <DataMember(Name:="SysDate", EmitDefaultValue:=False)> Private m_SysDate As InsDateTime
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String
    <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Private m_AgencyCode As String
    <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> Private m_AgencyName As String
    <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Private m_TransTypeId As Integer
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Private m_CompanyStateLobId As Integer
    <DataMember(Name:="InsuredName", EmitDefaultValue:=False)> Private m_InsuredName As Name
    <DataMember(Name:="CommercialName1", EmitDefaultValue:=False)> Private m_CommercialName1 As String

    ''' <summary>
    ''' This field is not a DataMember and is marked NonSerialized, so it is Nothing after
    ''' deserialization and is rebuilt by Children on its next read.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of ImportantNoticePrimary)
#End Region

#Region "Constructors"

    Public Sub New()
        MyBase.New()

        ' Deserialization does not run this constructor, so the SecondaryNotices getter also
        ' guards against Nothing.
        m_SecondaryNotices = New InsCollection(Of ImportantNoticeSecondary)
    End Sub

#End Region

#Region "Properties"

    Public Property Caption As String
        Get
            Return m_Caption
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Caption, value, NameOf(Caption), True)
        End Set
    End Property

    Public Property VersionId As Integer
        Get
            Return m_VersionId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_VersionId, value, NameOf(VersionId), True)
        End Set
    End Property

    Public Property SysDate As InsDateTime
        Get
            Return m_SysDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_SysDate, value, NameOf(SysDate), True)
        End Set
    End Property

    Public Property PolicyNumber As String
        Get
            Return m_PolicyNumber
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_PolicyNumber, value, NameOf(PolicyNumber), True)
        End Set
    End Property

    Public Property AgencyCode As String
        Get
            Return m_AgencyCode
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_AgencyCode, value, NameOf(AgencyCode), True)
        End Set
    End Property

    Public Property AgencyName As String
        Get
            Return m_AgencyName
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_AgencyName, value, NameOf(AgencyName), True)
        End Set
    End Property

    Public Property TransTypeId As Integer
        Get
            Return m_TransTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_TransTypeId, value, NameOf(TransTypeId), True)
        End Set
    End Property

	Public Property CompanyStateLobId As Integer
		Get
			Return m_CompanyStateLobId
		End Get
		Set(value As Integer)
			SetFieldValue(Of Integer)(m_CompanyStateLobId, value, NameOf(CompanyStateLobId), True)
		End Set
    End Property
    
    Public Property InsuredName() As Name
        Get
            Return m_InsuredName
        End Get
        Set(value As Name)
            SetFieldValue(Of Name)(m_InsuredName, value, NameOf(InsuredName), False)
        End Set
    End Property

    Public Property CommercialName1 As String
        Get
            Return m_CommercialName1
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_CommercialName1, value, NameOf(CommercialName1), True)
        End Set
    End Property

    ''' <summary>
    ''' The collection is not written when it is Nothing, so after reading a payload without it the
    ''' field stays Nothing until the getter replaces it.
    ''' </summary>
    <DataMember(Name:="SecondaryNotices", EmitDefaultValue:=False)> Private m_SecondaryNotices As InsCollection(Of ImportantNoticeSecondary)
    Public Property SecondaryNotices() As InsCollection(Of ImportantNoticeSecondary)
        Get
            ' Readers never get Nothing, even after the setter assigns Nothing or deserialization
            ' leaves the field unset; a new empty collection is created and kept.
            If m_SecondaryNotices Is Nothing Then
                m_SecondaryNotices = New InsCollection(Of ImportantNoticeSecondary)
            End If
            Return m_SecondaryNotices
        End Get
        Set(value As InsCollection(Of ImportantNoticeSecondary))
            SetFieldValue(Of InsCollection(Of ImportantNoticeSecondary))(m_SecondaryNotices, value, NameOf(SecondaryNotices), False)
        End Set
    End Property

    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' The map is built once per instance and is given the base class's Children. Later
                ' reads return the same object.
                m_Children = New Children(Of ImportantNoticePrimary)(MyBase.Children)

                ' Each entry pairs the property name with a getter and setter lambda, so generic
                ' code can read or replace InsuredName and SecondaryNotices by name.
                m_Children.Add(NameOf(InsuredName), Function(x) x.InsuredName, Sub(x, y) x.InsuredName = y)
                m_Children.Add(NameOf(SecondaryNotices), Function(x) x.SecondaryNotices, Sub(x, y) x.SecondaryNotices = y)
            End If
            Return m_Children
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs before writing. Blank or whitespace-only strings become Nothing, which is their
    ''' default, so they are omitted from the output; for example, an AgencyCode of three spaces is
    ''' not written.
    ''' </summary>
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Caption) Then m_Caption = Nothing
        If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
        If String.IsNullOrWhiteSpace(m_AgencyName) Then m_AgencyName = Nothing
        If String.IsNullOrWhiteSpace(m_CommercialName1) Then m_CommercialName1 = Nothing
        ' The SysDate check relies on InsDateTime's own empty and nothing states rather than on a
        ' null test.
        If m_SysDate.IsEmpty() Then m_SysDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs after writing to undo the changes on the live object. A whitespace-only string does not
    ''' return to its old value: an AgencyCode of three spaces is String.Empty afterwards.
    ''' </summary>
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Caption Is Nothing Then m_Caption = String.Empty
        If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
        If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
        If m_SysDate.IsNothing() Then m_SysDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Members missing from the incoming data are Nothing. They are normalized to String.Empty and
    ''' an empty SysDate. InsuredName and the integer fields are left as read.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Caption Is Nothing Then m_Caption = String.Empty
        If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
        If m_AgencyName Is Nothing Then m_AgencyName = String.Empty
        If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
        If m_SysDate.IsNothing() Then m_SysDate.SetToEmpty()
    End Sub

#End Region

End Class

End Namespace
