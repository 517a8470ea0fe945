' Claim-related record types are defined here: a catastrophe year entry, the insured party on a
' claim, and a care provider. They store their values in protected fields tagged with DataField
' and DataMember, exposed through properties whose setters call the inherited SetFieldValue. The
' insured and the care provider also carry an Entity attribute naming name, address, phone and
' email link tables. Their IdValue getters create the value on first read so that callers never
' receive Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    ''' <summary>
    ''' Inherits InsObject and carries no DataTable attribute, unlike the other classes here, though
    ''' its Year and YearDescription fields still carry DataField column names.
    ''' </summary>
    <Serializable(),
    DataContract(Name:="ClaimCatastropheYear", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CatastropheYear : Inherits InsObject

        <DataField("year")>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Protected m_Year As Int32

        <DataField("year_dscr")>
        <DataMember(Name:="YearDescription", EmitDefaultValue:=False)>
        Protected m_YearDescription As String

        ''' <summary>
        ''' Has no DataField, so it is carried only through serialization.
        ''' </summary>
        <DataMember(Name:="StateDescription", EmitDefaultValue:=False)>
        Protected m_StateDescription As String

        Public Sub New()
            'Do Nothing
        End Sub

        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(value As Integer)
                SetFieldValue(m_Year, value, "Year")
            End Set
        End Property

        Public Property YearDescription As String
            Get
                Return m_YearDescription
            End Get
            Set(value As String)
                SetFieldValue(m_YearDescription, value, "YearDescription")
            End Set
        End Property

        Public Property StateDescription As String
            Get
                Return m_StateDescription
            End Get
            Set(value As String)
                SetFieldValue(m_StateDescription, value, "StateDescription")
            End Set
        End Property

        ''' <summary>
        ''' Blank descriptions become Nothing so they are omitted on write, and become String.Empty
        ''' again after writing or reading; whitespace-only text comes back as String.Empty.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_YearDescription) Then m_YearDescription = Nothing
            If String.IsNullOrWhiteSpace(m_StateDescription) Then m_StateDescription = Nothing
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_YearDescription Is Nothing Then m_YearDescription = String.Empty
            If m_StateDescription Is Nothing Then m_StateDescription = String.Empty
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_YearDescription Is Nothing Then m_YearDescription = String.Empty
            If m_StateDescription Is Nothing Then m_StateDescription = String.Empty
        End Sub

    End Class

End Namespace

Namespace Objects.Claims.ClaimControlInsured

    ''' <summary>
    ''' Insured party for a claim. Its DataTable attribute passes Nothing for the two arguments that
    ''' name a table in the other classes, and lists only claimcontrol_id after them.
    ''' </summary>
    <Serializable(), _
    DataContract(Name:="ClaimControlInsured", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("connection_company", Nothing, Nothing, "claimcontrol_id"), _
    Entity("ClaimControlNameLink", "ClaimControlAddressLink", "ClaimControlPhoneLink", "ClaimControlEmailLink", True)> _
    Public Class ClaimControlInsured : Inherits ClaimEntity

#Region "Declarations"

        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
         Protected m_ClaimControlId As IdValue
        <DataField("claimpayee_id")> _
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Int32

#End Region

#Region "Constructors"

        Public Sub New()
            'Do Nothing
        End Sub

#End Region

#Region " DataMember Properties "

        ''' <summary>
        ''' If the field is Nothing, the getter creates a new IdValue, assigns it to the field
        ''' directly without going through SetFieldValue, and returns that same instance on every
        ''' later read. The serialized field can still be Nothing, and is then omitted, if this
        ''' getter was never called.
        ''' </summary>
        Public Property ClaimControlId As IdValue
            Get
                If m_ClaimControlId Is Nothing Then m_ClaimControlId = New IdValue
                Return m_ClaimControlId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Public Property ClaimPayeeId As Int32
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId")
            End Set
        End Property

#End Region

    End Class

End Namespace

Namespace Objects.Claims

    ''' <summary>
    ''' Care provider record whose DataTable arguments name claimcareprovider_id both in the
    ''' position that is empty in ClaimActivity and as the trailing column.
    ''' </summary>
    <Serializable(), _
    DataContract(Name:="ClaimCareProvider", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("connection_company", "ClaimCareProvider", "claimcareprovider_id", "claimcareprovider_id"), _
    Entity("ClaimCareProviderNameLink", "ClaimCareProviderAddressLink", "ClaimCareProviderPhoneLink", "ClaimCareProviderEmailLink", True)> _
    Public Class CareProvider : Inherits ClaimEntity

#Region "Declarations"

        <DataField("claimcareprovider_id")> _
        <DataMember(Name:="ClaimCareProviderId", EmitDefaultValue:=False)> _
        Protected m_ClaimCareProviderId As IdValue
        <DataField("claimpayee_id")> _
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Int32
        ''' <summary>
        ''' With EmitDefaultValue False, a False value is omitted on serialization; a missing
        ''' element deserializes as False, so the value survives a round trip.
        ''' </summary>
        <DataField("enabled")> _
        <DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
        Protected m_Enabled As Boolean
        <DataField("workcomp")> _
        <DataMember(Name:="WorkComp", EmitDefaultValue:=False)> _
        Protected m_WorkComp As Boolean

#End Region

#Region "Constructors"

        Public Sub New()
            'Do Nothing
        End Sub

#End Region

#Region " DataMember Properties "

        ''' <summary>
        ''' Created on first read in the same way as ClaimControlInsured.ClaimControlId, so the
        ''' getter never returns Nothing.
        ''' </summary>
        Public Property ClaimCareProviderId As IdValue
            Get
                If m_ClaimCareProviderId Is Nothing Then m_ClaimCareProviderId = New IdValue
                Return m_ClaimCareProviderId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimCareProviderId, value, "ClaimCareProviderId")
            End Set
        End Property

        Public Property ClaimPayeeId As Int32
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId")
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Enabled, value, "Enabled")
            End Set
        End Property

        Public Property WorkComp As Boolean
            Get
                Return m_WorkComp
            End Get
            Set(value As Boolean)
                SetFieldValue(m_WorkComp, value, "WorkComp")
            End Set
        End Property

#End Region

    End Class

End Namespace
