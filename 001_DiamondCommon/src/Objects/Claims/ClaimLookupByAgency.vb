' Carries one row of a claim lookup for an agency, covering claim, policy, loss and money fields,
' with setters that assign fields directly rather than calling SetFieldValue. The only behavior is
' three serialization hooks that share seven string fields: blanks become Nothing before writing
' so they are omitted, and Nothing becomes String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Enums

Namespace Objects.Claims

    ''' <summary>
    ''' No DataTable or DataField attributes appear here, so the class maps only to the data
    ''' contract and not to table columns.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="ClaimLookupByAgency", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimLookupByAgency : Inherits InsObject

#Region "Fields"

        ''' <summary>
        ''' There is no constructor, so this string and the others start as Nothing and stay that
        ''' way until a setter or deserialization gives them a value.
        ''' </summary>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' A Date left at its default, 1 January 0001 at midnight, is omitted because of
        ''' EmitDefaultValue:=False and reads back as the same default.
        ''' </summary>
        <DataMember(Name:="DateOfLoss", EmitDefaultValue:=False)>
        Private m_DateOfLoss As Date

        ''' <summary>
        ''' The underlying enum value 0 is the field's default and so is not written.
        ''' </summary>
        <DataMember(Name:="ClaimControlStatusId", EmitDefaultValue:=False)>
        Private m_ClaimControlStatusId As ClaimControlStatus

        <DataMember(Name:="TypeOfLossDescription", EmitDefaultValue:=False)>
        Private m_TypeOfLossDescription As String

        ''' <summary>
        ''' TypeOfLossId and TypeOfLossDescription are set independently; nothing here keeps the
        ''' description in step with the id.
        ''' </summary>
        <DataMember(Name:="TypeOfLossId", EmitDefaultValue:=False)>
        Private m_TypeOfLossId As Integer

        ''' <summary>
        ''' Money amounts are Decimal, so a value such as 1234.56 is held exactly; an amount of 0 is
        ''' left out when serializing and comes back as 0.
        ''' </summary>
        <DataMember(Name:="IndemnityPaid", EmitDefaultValue:=False)>
        Private m_IndemnityPaid As Decimal

        <DataMember(Name:="Appraiser", EmitDefaultValue:=False)>
        Private m_Appraiser As String

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        ''' <summary>
        ''' The same default rule applies as for ClaimControlStatusId: an enum value of 0 is not
        ''' emitted.
        ''' </summary>
        <DataMember(Name:="PolicyStatusCodeID", EmitDefaultValue:=False)>
        Private m_PolicyStatusCodeID As PolicyStatusCode

        <DataMember(Name:="Policyholder", EmitDefaultValue:=False)>
        Private m_Policyholder As String

        <DataMember(Name:="RiskDescription", EmitDefaultValue:=False)>
        Private m_RiskDescription As String

        <DataMember(Name:="LOBDescription", EmitDefaultValue:=False)>
        Private m_LOBDescription As String

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Private m_LobId As Integer

        <DataMember(Name:="IndemnityReserve", EmitDefaultValue:=False)>
        Private m_IndemnityReserve As Decimal

        <DataMember(Name:="AlaeReserve", EmitDefaultValue:=False)>
        Private m_AlaeReserve As Decimal

        <DataMember(Name:="AlaePaid", EmitDefaultValue:=False)>
        Private m_AlaePaid As Decimal

        <DataMember(Name:="ExpensePaid", EmitDefaultValue:=False)>
        Private m_ExpensePaid As Decimal

        <DataMember(Name:="ExpenseReserve", EmitDefaultValue:=False)>
        Private m_ExpenseReserve As Decimal

        <DataMember(Name:="Salvage", EmitDefaultValue:=False)>
        Private m_Salvage As Decimal

        <DataMember(Name:="Subro", EmitDefaultValue:=False)>
        Private m_Subro As Decimal

        ''' <summary>
        ''' FormTypeDescription is not among the strings handled by the serialization hooks, so a
        ''' Nothing or blank value here is left as it is.
        ''' </summary>
        <DataMember(Name:="FormTypeDescription", EmitDefaultValue:=False)>
        Private m_FormTypeDescription As String

        <DataMember(Name:="FormTypeId", EmitDefaultValue:=False)>
        Private m_FormTypeId As Integer

#End Region

#Region "Properties"

        ''' <summary>
        ''' Setters store values as given with no validation, so Nothing, blank or negative values
        ''' pass straight into the fields.
        ''' </summary>
        Public Property ClaimNumber As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                m_ClaimNumber = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimControlId has the same name and type as the key field of ClaimCoverageIssue, but
        ''' nothing in this class links the two.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' The full Date is stored, including any time part; nothing here strips it.
        ''' </summary>
        Public Property DateOfLoss As Date
            Get
                Return m_DateOfLoss
            End Get
            Set(ByVal value As Date)
                m_DateOfLoss = value
            End Set
        End Property

        Public Property ClaimControlStatusId As ClaimControlStatus
            Get
                Return m_ClaimControlStatusId
            End Get
            Set(ByVal value As ClaimControlStatus)
                m_ClaimControlStatusId = value
            End Set
        End Property

        Public Property TypeOfLossDescription As String
            Get
                Return m_TypeOfLossDescription
            End Get
            Set(ByVal value As String)
                m_TypeOfLossDescription = value
            End Set
        End Property

        Public Property TypeOfLossId As Integer
            Get
                Return m_TypeOfLossId
            End Get
            Set(ByVal value As Integer)
                m_TypeOfLossId = value
            End Set
        End Property

        Public Property IndemnityPaid As Decimal
            Get
                Return m_IndemnityPaid
            End Get
            Set(ByVal value As Decimal)
                m_IndemnityPaid = value
            End Set
        End Property

        Public Property Appraiser As String
            Get
                Return m_Appraiser
            End Get
            Set(ByVal value As String)
                m_Appraiser = value
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        Public Property PolicyStatusCodeID As PolicyStatusCode
            Get
                Return m_PolicyStatusCodeID
            End Get
            Set(ByVal value As PolicyStatusCode)
                m_PolicyStatusCodeID = value
            End Set
        End Property

        Public Property Policyholder As String
            Get
                Return m_Policyholder
            End Get
            Set(ByVal value As String)
                m_Policyholder = value
            End Set
        End Property

        Public Property RiskDescription As String
            Get
                Return m_RiskDescription
            End Get
            Set(ByVal value As String)
                m_RiskDescription = value
            End Set
        End Property

        Public Property LOBDescription As String
            Get
                Return m_LOBDescription
            End Get
            Set(ByVal value As String)
                m_LOBDescription = value
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        ''' <summary>
        ''' Reserve and paid amounts are independent fields; nothing here computes a total or checks
        ''' one against another.
        ''' </summary>
        Public Property IndemnityReserve As Decimal
            Get
                Return m_IndemnityReserve
            End Get
            Set(ByVal value As Decimal)
                m_IndemnityReserve = value
            End Set
        End Property

        Public Property AlaeReserve As Decimal
            Get
                Return m_AlaeReserve
            End Get
            Set(ByVal value As Decimal)
                m_AlaeReserve = value
            End Set
        End Property

        Public Property AlaePaid As Decimal
            Get
                Return m_AlaePaid
            End Get
            Set(ByVal value As Decimal)
                m_AlaePaid = value
            End Set
        End Property

        Public Property ExpensePaid As Decimal
            Get
                Return m_ExpensePaid
            End Get
            Set(ByVal value As Decimal)
                m_ExpensePaid = value
            End Set
        End Property

        Public Property ExpenseReserve As Decimal
            Get
                Return m_ExpenseReserve
            End Get
            Set(ByVal value As Decimal)
                m_ExpenseReserve = value
            End Set
        End Property

        Public Property Salvage As Decimal
            Get
                Return m_Salvage
            End Get
            Set(ByVal value As Decimal)
                m_Salvage = value
            End Set
        End Property

        Public Property Subro As Decimal
            Get
                Return m_Subro
            End Get
            Set(ByVal value As Decimal)
                m_Subro = value
            End Set
        End Property

        Public Property FormTypeDescription As String
            Get
                Return m_FormTypeDescription
            End Get
            Set(ByVal value As String)
                m_FormTypeDescription = value
            End Set
        End Property

        Public Property FormTypeId As Integer
            Get
                Return m_FormTypeId
            End Get
            Set(ByVal value As Integer)
                m_FormTypeId = value
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Blank strings, including whitespace-only ones, become Nothing so the serializer skips
        ''' them; for example, a PolicyNumber of " " is not written.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_LOBDescription) Then m_LOBDescription = Nothing
            If String.IsNullOrWhiteSpace(m_RiskDescription) Then m_RiskDescription = Nothing
            If String.IsNullOrWhiteSpace(m_Policyholder) Then m_Policyholder = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Appraiser) Then m_Appraiser = Nothing
            If String.IsNullOrWhiteSpace(m_TypeOfLossDescription) Then m_TypeOfLossDescription = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing to undo on the live object what OnSerializingMethod changed; a
        ''' whitespace-only Appraiser ends as String.Empty rather than its original spaces.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_LOBDescription Is Nothing Then m_LOBDescription = String.Empty
            If m_RiskDescription Is Nothing Then m_RiskDescription = String.Empty
            If m_Policyholder Is Nothing Then m_Policyholder = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Appraiser Is Nothing Then m_Appraiser = String.Empty
            If m_TypeOfLossDescription Is Nothing Then m_TypeOfLossDescription = String.Empty
        End Sub
        ''' <summary>
        ''' Reading does not run a constructor, so any of these seven members missing from the input
        ''' arrives as Nothing; this hook sets each to String.Empty so callers can use them without
        ''' a null check.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_LOBDescription Is Nothing Then m_LOBDescription = String.Empty
            If m_RiskDescription Is Nothing Then m_RiskDescription = String.Empty
            If m_Policyholder Is Nothing Then m_Policyholder = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_Appraiser Is Nothing Then m_Appraiser = String.Empty
            ' This list must match the one in the two hooks above; a string added to only one list
            ' would round-trip differently from the others.
            If m_TypeOfLossDescription Is Nothing Then m_TypeOfLossDescription = String.Empty
        End Sub

#End Region

    End Class

End Namespace
