' Defines the email record owned by a contact: the address text, its id, source, type and status,
' mapped to table fields and data-contract members. Most setters compare against the current value
' first and call SetFieldValue only on a real change. StatusCodeId calls SetFieldValue
' unconditionally. Blank address text is dropped from serialized output and restored to an empty
' string after serialization and after deserialization.
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.ContactManagement
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ContactManagement
<Serializable(), DataContract(Name:="ContactManagementEmail", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("ContactManagement", "Email", "email_id", New String() {"email_id"})> _
<DataFieldMissing(New String() {"added_date"})> _
Public Class Email
    Inherits InsTableObject

    <DataField("address")> _
    <DataMember(Name:="Address", EmitDefaultValue:=False)> _
    Protected m_Address As String

    ' Public derived accessor as EmailId property contains the detailed business logic
    <DataField("email_id")> _
    <DataMember(Name:="EmailId", EmitDefaultValue:=False)> _
    Protected m_EmailId As IdValue

    <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
    Protected m_NameAddressSourceId As Enums.ContactManagement.NameAddressSource

    <DataField("emailtype_id")> _
    <DataMember(Name:="TypeId", EmitDefaultValue:=False)> _
    Protected m_TypeId As EMailType

    <DataField("status_id")> _
    <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
    Protected m_StatusCodeId As Integer

#Region " Create a clear Method to set fields to default values"
    ''' <summary>
    ''' Only the address text is reset, through the setter, so the change check applies. The id,
    ''' type, source and status stay unchanged.
    ''' </summary>
    Public Sub Clear()
        Address = String.Empty
    End Sub
#End Region

#Region " Convenience Accessors "
    Public Property Address() As String
        Get
            Return m_Address
        End Get
        Set(ByVal value As String)
            ' VB string comparison treats Nothing and "" as equal, so setting Nothing over an
            ' empty address, or the reverse, is skipped and SetFieldValue is not called.
            If value <> m_Address Then
                SetFieldValue(m_Address, value, "Address", True)
            End If
        End Set
    End Property

    Public Property EmailId() As IdValue
        Get
            ' Only from deserialization is the m_EmailId possibly nothing, so correct for that here.
            If m_EmailId Is Nothing Then
                ' Ensures callers never receive Nothing, whether the object was deserialized or
                ' newly created.
                m_EmailId = New IdValue()
            End If
            Return m_EmailId
        End Get
        Set(ByVal value As IdValue)
            ' The comparison uses IdValue's inequality operator against the raw field, which may
            ' still be Nothing if the getter was never read.
            If value <> m_EmailId Then
                SetFieldValue(m_EmailId, value, "EmailId", True)
            End If
        End Set
    End Property

    Public Overrides ReadOnly Property IsEmpty() As Boolean
        Get
            ' Whitespace-only text counts as empty, matching the serializing hook that drops such
            ' values.
            If String.IsNullOrWhiteSpace(Address) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Property NameAddressSourceId() As Enums.ContactManagement.NameAddressSource
        Get
            Return m_NameAddressSourceId
        End Get
        Set(ByVal value As Enums.ContactManagement.NameAddressSource)
            If Not value = m_NameAddressSourceId Then
                SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End If

        End Set
    End Property

    Public Property TypeId() As EMailType
        Get
            Return m_TypeId
        End Get
        Set(ByVal value As EMailType)
            If Not value = m_TypeId Then
                SetFieldValue(m_TypeId, value, "TypeId", True)
            End If

        End Set
    End Property

    Public Property StatusCodeId() As Integer
        Get
            Return m_StatusCodeId
        End Get
        Set(ByVal value As Integer)
            ' No change check here, unlike the other setters, so every assignment reaches
            ' SetFieldValue.
            SetFieldValue(m_StatusCodeId, value, "StatusCodeId", True)
        End Set
    End Property

#End Region

#Region " Constructors "
    Public Sub New()
        MyBase.New()
        ' Starts as an empty string so Address and IsEmpty work without a null check.
        m_Address = String.Empty
    End Sub
#End Region

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Blank addresses become Nothing so EmitDefaultValue:=False leaves them out of the output.
        If String.IsNullOrWhiteSpace(Me.m_Address) Then Me.m_Address = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Restores an empty string after writing.
        If Me.m_Address Is Nothing Then Me.m_Address = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' An omitted member arrives as Nothing and is reset to an empty string.
        If Me.m_Address Is Nothing Then Me.m_Address = String.Empty
    End Sub

End Class
End Namespace
