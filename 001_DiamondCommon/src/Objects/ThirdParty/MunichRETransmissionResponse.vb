' Maps one row of a transmission-response table to an object through the DataTable, DataLoader and
' DataField attributes. It holds its own key, the key of a related transmission row, a user id,
' limit and deductible text, a street address split into lines, city, state, postal code, flood
' eligibility, price, a score, a rate version, its effective date and a message. Each setter
' passes True as the last SetFieldValue argument. The serialization callbacks treat nine string
' fields alike: before a write any blank one becomes Nothing so it is left out, and after a write
' or a read any Nothing one becomes an empty string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Namespace Objects.ThirdParty
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "MunichRETransmissionResponse")> _
    <DataTable("Connection_Company", "MunichRETransmissionResponse", "munichretransmissionresponse_id", "munichretransmissionresponse_id")> _
    Public Class MunichRETransmissionResponse
        Inherits InsTableObject

        <DataField("munichretransmissionresponse_id")> _
        <DataMember(Name:="MunichRETransmissionResponseId", EmitDefaultValue:=False)> _
        Protected m_MunichRETransmissionResponseId As IdValue = Nothing

        <DataField("munichretransmission_id")> _
        <DataMember(Name:="MunichRETransmissionId", EmitDefaultValue:=False)> _
        Protected m_MunichRETransmissionId As IdValue = Nothing

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        <DataField("limit")>
        <DataMember(Name:="Limit", EmitDefaultValue:=False)>
        Protected m_Limit As String = String.Empty

        <DataField("deductible")>
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)>
        Protected m_Deductible As String = String.Empty

        ''' <summary>
        ''' The address strings start empty and are among the fields swapped to Nothing before a
        ''' write when blank.
        ''' </summary>
        <DataField("street_address_1")>
        <DataMember(Name:="StreetAddress1", EmitDefaultValue:=False)>
        Protected m_StreetAddress1 As String = String.Empty

        <DataField("street_address_2")>
        <DataMember(Name:="StreetAddress2", EmitDefaultValue:=False)>
        Protected m_StreetAddress2 As String = String.Empty

        <DataField("city")>
        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Protected m_City As String = String.Empty

        <DataField("state")>
        <DataMember(Name:="State", EmitDefaultValue:=False)>
        Protected m_State As String = String.Empty

        <DataField("postal_code")>
        <DataMember(Name:="PostalCode", EmitDefaultValue:=False)>
        Protected m_PostalCode As String = String.Empty

        <DataField("flood_eligible")>
        <DataMember(Name:="FloodEligible", EmitDefaultValue:=False)>
        Protected m_FloodEligible As Boolean = Nothing

        <DataField("flood_price")>
        <DataMember(Name:="FloodPrice", EmitDefaultValue:=False)>
        Protected m_FloodPrice As Decimal = Nothing

        <DataField("kat_risk_flood_score")>
        <DataMember(Name:="KatRiskFloodScore", EmitDefaultValue:=False)>
        Protected m_KatRiskFloodScore As String = String.Empty

        ''' <summary>
        ''' RateVersion is not in the callbacks' list, so an empty RateVersion is written as an
        ''' empty string instead of being left out.
        ''' </summary>
        <DataField("rate_version")>
        <DataMember(Name:="RateVersion", EmitDefaultValue:=False)>
        Protected m_RateVersion As String = String.Empty

        <DataField("rate_version_effective_date")>
        <DataMember(Name:="RateVersionEffectiveDate", EmitDefaultValue:=False)>
        Protected m_RateVersionEffectiveDate As DateTime = Nothing


        <DataField("message")>
        <DataMember(Name:="Message", EmitDefaultValue:=False)>
        Protected m_Message As String = String.Empty
#Region " Constructor(s) "
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region " Properties "

        Public Property MunichRETransmissionResponseId As IdValue
            Get
                ' Creating the IdValue on read means that reading the key of a new object gives
                ' the field a value that a later write will include.
                If m_MunichRETransmissionResponseId Is Nothing Then m_MunichRETransmissionResponseId = New IdValue
                Return Me.m_MunichRETransmissionResponseId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_MunichRETransmissionResponseId, value, "MunichRETransmissionResponseId", True)
            End Set
        End Property

        Public Property MunichRETransmissionId As IdValue
            Get
                If m_MunichRETransmissionId Is Nothing Then m_MunichRETransmissionId = New IdValue
                Return Me.m_MunichRETransmissionId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(Of IdValue)(Me.m_MunichRETransmissionId, value, "MunichRETransmissionId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property Limit As String
            Get
                Return Me.m_Limit
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Limit, value, "Limit", True)
            End Set
        End Property

        Public Property Deductible As String
            Get
                Return Me.m_Deductible
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Deductible, value, "Deductible", True)
            End Set
        End Property

        Public Property StreetAddress1 As String
            Get
                Return Me.m_StreetAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_StreetAddress1, value, "StreetAddress1", True)
            End Set
        End Property

        Public Property StreetAddress2 As String
            Get
                Return Me.m_StreetAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_StreetAddress2, value, "StreetAddress2", True)
            End Set
        End Property

        Public Property City As String
            Get
                Return Me.m_City
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_City, value, "City", True)
            End Set
        End Property

        Public Property State As String
            Get
                Return Me.m_State
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_State, value, "State", True)
            End Set
        End Property

        Public Property PostalCode As String
            Get
                Return Me.m_PostalCode
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_PostalCode, value, "PostalCode", True)
            End Set
        End Property

        Public Property FloodEligible() As Boolean
            Get
                Return Me.m_FloodEligible
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FloodEligible, value, "FloodEligible", True)
            End Set
        End Property
        Public Property FloodPrice() As Decimal
            Get
                Return Me.m_FloodPrice
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_FloodPrice, value, "FloodPrice", True)
            End Set
        End Property

        Public Property KatRiskFloodScore() As String
            Get
                Return Me.m_KatRiskFloodScore
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_KatRiskFloodScore, value, "KatRiskFloodScore", True)
            End Set
        End Property

        Public Property RateVersion() As String
            Get
                Return Me.m_RateVersion
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_RateVersion, value, "RateVersion", True)
            End Set
        End Property

        Public Property RateVersionEffectiveDate() As DateTime
            Get
                Return Me.m_RateVersionEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                Me.SetFieldValue(Of DateTime)(Me.m_RateVersionEffectiveDate, value, "RateVersionEffectiveDate", True)
            End Set
        End Property

        Public Property Message() As String
            Get
                Return Me.m_Message
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Message, value, "Message", True)
            End Set
        End Property
#End Region

#Region " Methods "
        ''' <summary>
        ''' Before a write, each blank string, for example a City of "   ", is set to Nothing so
        ''' EmitDefaultValue:=False omits the member.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_Limit) Then
                m_Limit = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Deductible) Then
                m_Deductible = Nothing
            End If

            ' Each check uses IsNullOrWhiteSpace, so a field already Nothing stays Nothing and a
            ' spaces-only value counts as blank.
            If String.IsNullOrWhiteSpace(m_StreetAddress1) Then
                m_StreetAddress1 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_StreetAddress2) Then
                m_StreetAddress2 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PostalCode) Then
                m_PostalCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_KatRiskFloodScore) Then
                m_KatRiskFloodScore = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Message) Then
                m_Message = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After the write, each field nulled above is restored to an empty string, so a City of "
        ''' " comes back as "" and whitespace is not kept across a save. A field added to the list
        ''' above must also be added here and in OnDeserializedMethod, or it would stay Nothing
        ''' afterwards.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_Limit Is Nothing Then
                m_Limit = String.Empty
            End If
            If m_Deductible Is Nothing Then
                m_Deductible = String.Empty
            End If

            If m_StreetAddress1 Is Nothing Then
                m_StreetAddress1 = String.Empty
            End If

            If m_StreetAddress2 Is Nothing Then
                m_StreetAddress2 = String.Empty
            End If

            If m_City Is Nothing Then
                m_City = String.Empty
            End If

            If m_State Is Nothing Then
                m_State = String.Empty
            End If

            If m_PostalCode Is Nothing Then
                m_PostalCode = String.Empty
            End If

            If m_KatRiskFloodScore Is Nothing Then
                m_KatRiskFloodScore = String.Empty
            End If

            If m_Message Is Nothing Then
                m_Message = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After a read, a string that was omitted or null in the input comes back as an empty
        ''' string, the same value the field initializers give a new object.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)


            If m_Limit Is Nothing Then
                m_Limit = String.Empty
            End If
            If m_Deductible Is Nothing Then
                m_Deductible = String.Empty
            End If

            If m_StreetAddress1 Is Nothing Then
                m_StreetAddress1 = String.Empty
            End If

            If m_StreetAddress2 Is Nothing Then
                m_StreetAddress2 = String.Empty
            End If

            If m_City Is Nothing Then
                m_City = String.Empty
            End If

            If m_State Is Nothing Then
                m_State = String.Empty
            End If

            If m_PostalCode Is Nothing Then
                m_PostalCode = String.Empty
            End If

            If m_KatRiskFloodScore Is Nothing Then
                m_KatRiskFloodScore = String.Empty
            End If

            If m_Message Is Nothing Then
                m_Message = String.Empty
            End If
        End Sub
#End Region

    End Class

End Namespace
