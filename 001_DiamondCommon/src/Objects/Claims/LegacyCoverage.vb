' Carries one coverage line for a claim: exposure and coverage code ids, a coverage number,
' descriptions, per-person, per-occurrence and per-policy limits, a deductible and an aggregate
' code. No member sets EmitDefaultValue, so zero amounts and empty strings are always written
' rather than omitted. The class has only plain get and set pairs with no checks. Instances are
' grouped in the Coverages list of LegacyPolicyCoverage.
Imports System.Runtime.Serialization

Namespace Objects.Claims
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyCoverage")>
    Public Class LegacyCoverage
        ''' <summary>
        ''' ID
        ''' </summary>
        <DataMember(Name:="ClaimExposureId")>
        Protected m_ClaimExposureId As Integer
        ''' <summary>
        ''' Integer ids and numbers default to 0, and 0 is serialized like any other value. A
        ''' receiver cannot tell an unset value from a real 0.
        ''' </summary>
        Public Property ClaimExposureId() As Integer
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Integer)
                m_ClaimExposureId = value
            End Set
        End Property

        ''' <summary>
        ''' The Additional text from the subexposure
        ''' </summary>
        <DataMember(Name:="SubExposureDscr")>
        Protected m_SubExposureDscr As String = String.Empty
        ''' <summary>
        ''' The String.Empty initializer applies only to instances built with New. Deserialization
        ''' skips initializers, so this returns Nothing when the member is missing from the payload.
        ''' The setter also stores Nothing exactly as given.
        ''' </summary>
        Public Property SubExposureDscr() As String
            Get
                Return m_SubExposureDscr
            End Get
            Set(ByVal value As String)
                m_SubExposureDscr = value
            End Set
        End Property


        ''' <summary>
        ''' The Id of the code from coverage
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")>
        Protected m_CoverageCodeId As Integer
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property

        ''' <summary>
        ''' The Number of the coverage from coverage
        ''' </summary>
        <DataMember(Name:="CoverageNum")>
        Protected m_CoverageNum As Integer
        Public Property CoverageNum() As Integer
            Get
                Return m_CoverageNum
            End Get
            Set(ByVal value As Integer)
                m_CoverageNum = value
            End Set
        End Property

        ''' <summary>
        ''' The trailing underscore is a line continuation that joins the attribute to the field
        ''' below. The other attributes rely on implicit continuation and behave the same way.
        ''' </summary>
        <DataMember(Name:="Description")> _
        Protected m_Description As String = String.Empty
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        <DataMember(Name:="PerPersonLimit")>
        Protected m_PerPersonLimit As Decimal
        ''' <summary>
        ''' Limits and the deductible are Decimal, which keeps currency amounts exact. No relation
        ''' between the limits is enforced, so a per-person limit above the per-occurrence limit is
        ''' accepted.
        ''' </summary>
        Public Property PerPersonLimit() As Decimal
            Get
                Return m_PerPersonLimit
            End Get
            Set(ByVal value As Decimal)
                m_PerPersonLimit = value
            End Set
        End Property

        ''' <summary>
        ''' Per Occurrence Limit.
        ''' </summary>
        <DataMember(Name:="PerOccurrenceLimit")> _
        Protected m_PerOccurrenceLimit As Decimal
        Public Property PerOccurrenceLimit() As Decimal
            Get
                Return m_PerOccurrenceLimit
            End Get
            Set(ByVal value As Decimal)
                m_PerOccurrenceLimit = value
            End Set
        End Property

        <DataMember(Name:="LimitDescription")>
        Protected m_LimitDescription As String = String.Empty
        Public Property LimitDescription() As String
            Get
                Return m_LimitDescription
            End Get
            Set(ByVal value As String)
                m_LimitDescription = value
            End Set
        End Property

        ''' <summary>
        ''' Amount of deductible
        ''' </summary>
        <DataMember(Name:="Deductible")>
        Protected m_Deductible As Decimal
        ''' <summary>
        ''' The deductible amount and its DeductibleDescription text are stored side by side, and
        ''' neither is checked against the other.
        ''' </summary>
        Public Property Deductible() As Decimal
            Get
                Return m_Deductible
            End Get
            Set(ByVal value As Decimal)
                m_Deductible = value
            End Set
        End Property

        <DataMember(Name:="DeductibleDescription")>
        Protected m_DeductibleDescription As String = String.Empty
        Public Property DeductibleDescription() As String
            Get
                Return m_DeductibleDescription
            End Get
            Set(ByVal value As String)
                m_DeductibleDescription = value
            End Set
        End Property
        ''' <summary>
        ''' Per Policy Limit.
        ''' </summary>
        <DataMember(Name:="PerPolicyLimit")>
        Protected m_PerPolicyLimit As Decimal
        Public Property PerPolicyLimit() As Decimal
            Get
                Return m_PerPolicyLimit
            End Get
            Set(ByVal value As Decimal)
                m_PerPolicyLimit = value
            End Set
        End Property

        ''' <summary>
        ''' The Aggregate Code to signify if the coverages amount is an aggregate limit
        ''' </summary>
        <DataMember(Name:="AggregateCode")>
        Protected m_AggregateCode As String = String.Empty
        ''' <summary>
        ''' AggregateCode is free text, and no allowed values are checked here. An empty string is
        ''' sent as an empty element.
        ''' </summary>
        Public Property AggregateCode() As String
            Get
                Return m_AggregateCode
            End Get
            Set(ByVal value As String)
                m_AggregateCode = value
            End Set
        End Property

    End Class
End Namespace
