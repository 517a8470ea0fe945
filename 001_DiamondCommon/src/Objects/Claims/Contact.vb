' Holds one claim contact record as a serializable entity: whether the insured was contacted, a
' where code, a when date and a remark. Each field carries a column name through DataField and a
' wire name through DataMember. Setters hand every change to the inherited SetFieldValue. The
' three serialization hooks turn a blank remark and an empty date into absent values for writing,
' then back into empty ones after writing or reading.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

#End Region 'Imports

Namespace Objects.Claims

#Region " Contact "

    <Serializable(), DataContract(Name:="ClaimContact", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimContact", "claimcontact_id", New String() {"claimcontact_id"})>
    <[Entity]("ClaimContactNameLink", "ClaimContactAddressLink", "ClaimContactPhoneLink", "ClaimContactEmailLink", True, False, False, False, False)>
    Public Class Contact
        Inherits Entity

#Region " Contructors "

        Public Sub New()
        End Sub

#End Region

#Region " Member Variables "

        ''' <summary>
        ''' Every DataMember here sets EmitDefaultValue False, so a False flag, a zero number or a
        ''' Nothing reference is left out of the output and read back as the type's default.
        ''' </summary>
        <DataField("claimcontact_id"), DataMember(Name:="ClaimContactId", EmitDefaultValue:=False)>
        Protected m_ClaimContactId As IdValue

        <DataField("contact_insured"), DataMember(Name:="ContactInsured", EmitDefaultValue:=False)>
        Protected m_ContactInsured As Boolean

        <DataField("contact_where_id"), DataMember(Name:="ContactWhereId", EmitDefaultValue:=False)>
        Protected m_ContactWhereId As Integer

        <DataField("contact_when"), DataMember(Name:="ContactWhen", EmitDefaultValue:=False)>
        Protected m_ContactWhen As InsDateTime

        <DataField("contact_remark"), DataMember(Name:="ContactRemark", EmitDefaultValue:=False)>
        Protected m_ContactRemark As String

#End Region

#Region " Methods "

#End Region 'Methods

#Region " Properties "

        ''' <summary>
        ''' The getter creates an IdValue on first read, so callers never receive Nothing, even on a
        ''' deserialized object where the field was absent.
        ''' </summary>
        Public Property ClaimContactId() As IdValue
            Get
                If (m_ClaimContactId Is Nothing) Then
                    m_ClaimContactId = New IdValue
                End If
                Return m_ClaimContactId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimContactId, value, "ClaimContactId", True)
            End Set
        End Property

        Public Property ContactInsured() As Boolean
            Get
                Return m_ContactInsured
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ContactInsured, value, "ContactInsured", True)
            End Set
        End Property

        Public Property ContactWhereId() As Integer
            Get
                Return m_ContactWhereId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ContactWhereId, value, "ContactWhereId", True)
            End Set
        End Property

        Public Property ContactWhen() As InsDateTime
            Get
                Return m_ContactWhen
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ContactWhen, value, "ContactWhen", True)
            End Set
        End Property

        Public Property ContactRemark() As String
            Get
                Return m_ContactRemark
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ContactRemark, value, "ContactRemark", True)
            End Set
        End Property

#End Region 'Properties

#Region " Event Procedures "

        ''' <summary>
        ''' Runs just before writing: a remark that is Nothing, empty or whitespace-only, such as "
        ''' ", is set to Nothing so it is omitted, and an empty date is switched to its nothing
        ''' state.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_ContactRemark) Then m_ContactRemark = Nothing
            If m_ContactWhen.IsEmpty Then m_ContactWhen.SetToNothing()
        End Sub

        ''' <summary>
        ''' Undoes the hook above straight after writing, so the live object again holds
        ''' String.Empty and an empty date; a whitespace-only remark therefore comes back as ""
        ''' rather than its original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ContactRemark Is Nothing Then m_ContactRemark = String.Empty
            If m_ContactWhen.IsNothing Then m_ContactWhen.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Deserialization does not run the constructor, so a remark absent from the input stays
        ''' Nothing; this restores String.Empty and the empty date, matching what the serializing
        ''' hooks leave behind.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ContactRemark Is Nothing Then m_ContactRemark = String.Empty
            If m_ContactWhen.IsNothing Then m_ContactWhen.SetToEmpty()
        End Sub

#End Region 'Event Procedures

    End Class

#End Region

End Namespace
