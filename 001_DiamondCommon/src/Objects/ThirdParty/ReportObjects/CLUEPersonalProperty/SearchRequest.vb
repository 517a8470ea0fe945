' Carries the search inputs of a report as eight plain strings: two subjects, a policy, risk,
' mailing and former addresses, a caption for the former address, and a mortgagee. Each address is
' held as a single string rather than in separate parts. Setters hand every change to the
' inherited SetFieldValue with the property's name. Three serialization hooks keep all eight
' fields non-Nothing on the live object while leaving blank ones out of the serialized form.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalProperty

    ''' <summary>
    ''' Search Request
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class SearchRequest
        Inherits InsObject

        ''' <summary>
        ''' Subject 1
        ''' </summary>
        <DataMember(Name:="Subject1", EmitDefaultValue:=False)> _
        Private m_Subject1 As String = String.Empty

        ''' <summary>
        ''' Subject 2
        ''' </summary>
        <DataMember(Name:="Subject2", EmitDefaultValue:=False)> _
        Private m_Subject2 As String = String.Empty

        ''' <summary>
        ''' Policy
        ''' </summary>
        <DataMember(Name:="Policy", EmitDefaultValue:=False)> _
        Private m_Policy As String = String.Empty

        ''' <summary>
        ''' Risk Address
        ''' </summary>
        <DataMember(Name:="RiskAddress", EmitDefaultValue:=False)> _
        Private m_RiskAddress As String = String.Empty

        ''' <summary>
        ''' Mailing Address
        ''' </summary>
        <DataMember(Name:="MailingAddress", EmitDefaultValue:=False)> _
        Private m_MailingAddress As String = String.Empty

        ''' <summary>
        ''' Former Address
        ''' </summary>
        <DataMember(Name:="FormerAddress", EmitDefaultValue:=False)> _
        Private m_FormerAddress As String = String.Empty

        ''' <summary>
        ''' Former Address Caption
        ''' </summary>
        <DataMember(Name:="FormerAddrCaption", EmitDefaultValue:=False)> _
        Private m_FormerAddrCaption As String = String.Empty

        ''' <summary>
        ''' Mortgagee
        ''' </summary>
        <DataMember(Name:="Mortgagee", EmitDefaultValue:=False)> _
        Private m_Mortgagee As String = String.Empty


        ''' <summary>
        ''' Every property here follows one pattern: the getter returns the field and the setter
        ''' passes the field, the value and NameOf(property) to SetFieldValue with True. Adding a
        ''' field therefore means copying this pattern and extending all three hooks below.
        ''' </summary>
        Public Property Subject1() As String
            Get
                Return Me.m_Subject1
            End Get
            Set(ByVal Value As String)
                ' Passing NameOf keeps the name given to SetFieldValue in step with the property
                ' if it is renamed.
                SetFieldValue(Me.m_Subject1, Value, NameOf(Subject1), True)
            End Set
        End Property

        Public Property Subject2() As String
            Get
                Return Me.m_Subject2
            End Get
            Set(ByVal Value As String)
                ' Subject2 is independent of Subject1; either may be blank, and a blank one is
                ' omitted on its own when serialized.
                SetFieldValue(Me.m_Subject2, Value, NameOf(Subject2), True)
            End Set
        End Property

        Public Property Policy() As String
            Get
                Return Me.m_Policy
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_Policy, Value, NameOf(Policy), True)
            End Set
        End Property

        Public Property RiskAddress() As String
            Get
                Return Me.m_RiskAddress
            End Get
            Set(ByVal Value As String)
                ' Risk, mailing and former addresses are each one string, so no splitting into
                ' street, city or postal parts happens in this class.
                SetFieldValue(Me.m_RiskAddress, Value, NameOf(RiskAddress), True)
            End Set
        End Property

        Public Property MailingAddress() As String
            Get
                Return Me.m_MailingAddress
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_MailingAddress, Value, NameOf(MailingAddress), True)
            End Set
        End Property

        Public Property FormerAddress() As String
            Get
                Return Me.m_FormerAddress
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_FormerAddress, Value, NameOf(FormerAddress), True)
            End Set
        End Property

        ''' <summary>
        ''' The DataMember name FormerAddrCaption is what appears in serialized data; changing it
        ''' would stop existing data from filling this field.
        ''' </summary>
        Public Property FormerAddrCaption() As String
            Get
                Return Me.m_FormerAddrCaption
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_FormerAddrCaption, Value, NameOf(FormerAddrCaption), True)
            End Set
        End Property

        Public Property Mortgagee() As String
            Get
                Return Me.m_Mortgagee
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_Mortgagee, Value, NameOf(Mortgagee), True)
            End Set
        End Property


        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: with Subject1 "abc", Subject2 "" and Mortgagee "  ", Subject2 and Mortgagee
            ' become Nothing and EmitDefaultValue:=False leaves them out, while Subject1 is
            ' written.
            If String.IsNullOrWhiteSpace(Me.m_Subject1) Then Me.m_Subject1 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Subject2) Then Me.m_Subject2 = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Policy) Then Me.m_Policy = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RiskAddress) Then Me.m_RiskAddress = Nothing
            If String.IsNullOrWhiteSpace(Me.m_MailingAddress) Then Me.m_MailingAddress = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FormerAddress) Then Me.m_FormerAddress = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FormerAddrCaption) Then Me.m_FormerAddrCaption = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Mortgagee) Then Me.m_Mortgagee = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and turns every Nothing back into String.Empty, so both blank
            ' fields in that example read as String.Empty afterward, and Mortgagee loses its
            ' spaces.
            If Me.m_Subject1 Is Nothing Then Me.m_Subject1 = String.Empty
            If Me.m_Subject2 Is Nothing Then Me.m_Subject2 = String.Empty
            If Me.m_Policy Is Nothing Then Me.m_Policy = String.Empty
            If Me.m_RiskAddress Is Nothing Then Me.m_RiskAddress = String.Empty
            If Me.m_MailingAddress Is Nothing Then Me.m_MailingAddress = String.Empty
            If Me.m_FormerAddress Is Nothing Then Me.m_FormerAddress = String.Empty
            If Me.m_FormerAddrCaption Is Nothing Then Me.m_FormerAddrCaption = String.Empty
            If Me.m_Mortgagee Is Nothing Then Me.m_Mortgagee = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A stream missing any of the eight members leaves that field Nothing, because the
            ' String.Empty initializers do not run during deserialization; this restores
            ' String.Empty for each one.
            If Me.m_Subject1 Is Nothing Then Me.m_Subject1 = String.Empty
            If Me.m_Subject2 Is Nothing Then Me.m_Subject2 = String.Empty
            If Me.m_Policy Is Nothing Then Me.m_Policy = String.Empty
            If Me.m_RiskAddress Is Nothing Then Me.m_RiskAddress = String.Empty
            If Me.m_MailingAddress Is Nothing Then Me.m_MailingAddress = String.Empty
            If Me.m_FormerAddress Is Nothing Then Me.m_FormerAddress = String.Empty
            If Me.m_FormerAddrCaption Is Nothing Then Me.m_FormerAddrCaption = String.Empty
            If Me.m_Mortgagee Is Nothing Then Me.m_Mortgagee = String.Empty
        End Sub

    End Class

End Namespace
