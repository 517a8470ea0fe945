' Holds the batch endorsement setting for one company, state and line record, tied to a version,
' as a record carried through data-contract serialization. Every property setter passes its field
' and name to the inherited SetFieldValue, so whatever the base class does on assignment applies
' to each field alike. The three serialization callbacks work as a set for the name field: blank
' is sent as absent, and null is turned back into an empty string after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Processes
<Serializable>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class BatchEndorsementsCompanyStateLob
    Inherits InsObject

    <DataField("companystatelob_id")>
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
    Private m_CompanyStateLobId As Integer

    ''' <summary>
    ''' The contract name is lowercase "cslname", unlike the other members, so clients must match
    ''' that exact spelling.
    ''' </summary>
    <DataField("cslname")>
    <DataMember(Name:="cslname", EmitDefaultValue:=False)>
    Private m_CSLName As String

    <DataField("version_id")>
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
    Private m_VersionId As Integer

    <DataField("allow_batch_endorsement")>
    <DataMember(Name:="AllowBatchEndorsements", EmitDefaultValue:=False)>
    Private m_AllowBatchEndorsements As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property CompanyStateLobId As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(m_CompanyStateLobId, value, NameOf(CompanyStateLobId), True)
        End Set
    End Property

    Public Property CSLName As String
        Get
            Return m_CSLName
        End Get
        Set(value As String)
            Me.SetFieldValue(m_CSLName, value, NameOf(CSLName), True)
        End Set
    End Property

    Public Property VersionId As Integer
        Get
            Return m_VersionId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(m_VersionId, value, NameOf(VersionId), True)
        End Set
    End Property

    Public Property AllowBatchEndorsements As Boolean
        Get
            Return m_AllowBatchEndorsements
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(m_AllowBatchEndorsements, value, NameOf(AllowBatchEndorsements), True)
        End Set
    End Property

    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' EmitDefaultValue is False, so a null name is left out of the output; whitespace such as
        ' "  " is nulled first so it is dropped as well.
        If String.IsNullOrWhiteSpace(m_CSLName) Then
            m_CSLName = Nothing
        End If
    End Sub

    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        ' Restores the value nulled above, so a name of "  " comes back as "" rather than its
        ' original whitespace.
        If m_CSLName Is Nothing Then
            m_CSLName = String.Empty
        End If
    End Sub

    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' A name missing from the incoming data arrives as null, and making it empty lets callers
        ' read it without a null check.
        If m_CSLName Is Nothing Then
            m_CSLName = String.Empty
        End If
    End Sub
End Class
End Namespace
