' Carries one serializable set of values: an Image, a DiamondValidation, a Location, an
' eligibility-request flag, transaction and line-of-business codes, amounts held as strings, and
' integer elevation and vulnerability figures. A second group of fields is tagged with DataField
' column names and holds flood eligibility, price, a score, a rate version, its effective date and
' a message. Setters for the first group pass False as the last SetFieldValue argument, and
' setters for the DataField group pass True. The serialization hooks are empty, so nothing is
' normalized and whatever a field holds is what the serializer sees.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy

Namespace Objects.ThirdParty.MunichRE

    ''' <summary>
    ''' The KnownType entries let the data-contract serializer recognize Image, DiamondValidation
    ''' and Location instances when they appear in this object's members.
    ''' </summary>
    <Serializable(), DataContract(), KnownType(GetType(Image)), KnownType(GetType(DiamondValidation)), KnownType(GetType(Location))>
    Public Class InDepthInformation
        Inherits InsObject

#Region "Statics"
#End Region

#Region " Public Enumerations "
#End Region 'Public Enumerations

#Region " Members "
        ''' <summary>
        ''' There is no initializer, so Image is Nothing until set, while DiamondValidation on the
        ''' next line is created up front.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Protected m_Image As Image
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> Private m_DiamondValidation As DiamondValidation = New DiamondValidation
        ''' <summary>
        ''' Also left Nothing on construction, unlike LocationInspectionRequest, which creates its
        ''' Location eagerly; callers must set it before reading its members.
        ''' </summary>
        <DataMember(Name:="Location", EmitDefaultValue:=False)> Private m_Location As Location
        <DataMember(Name:="EligibilityRequest", EmitDefaultValue:=False)> Private m_EligibilityRequest As Boolean
        ''' <summary>
        ''' The code and amount strings below have no initializer, so each starts as Nothing.
        ''' EmitDefaultValue:=False compares against the type default, which for String is Nothing,
        ''' so a Nothing string is omitted from the output but an empty string is still written.
        ''' </summary>
        <DataMember(Name:="TransactionCode", EmitDefaultValue:=False)> Private m_TransactionCode As String
        <DataMember(Name:="LineOfBusiness", EmitDefaultValue:=False)> Private m_LineOfBusiness As String
        ''' <summary>
        ''' Limit, deductible and the value fields are kept as text; no parsing or range checking
        ''' happens in this class.
        ''' </summary>
        <DataMember(Name:="Limit", EmitDefaultValue:=False)> Private m_Limit As String
        <DataMember(Name:="Deductible", EmitDefaultValue:=False)> Private m_Deductible As String
        <DataMember(Name:="BuildingValue", EmitDefaultValue:=False)> Private m_BuildingValue As String
        <DataMember(Name:="ContentsValue", EmitDefaultValue:=False)> Private m_ContentsValue As String
        <DataMember(Name:="BiAleValue", EmitDefaultValue:=False)> Private m_BiAleValue As String
        ''' <summary>
        ''' These integers start at 0, which is the default that EmitDefaultValue:=False omits. A
        ''' real value of 0 and an unset one therefore look the same once written, and both read
        ''' back as 0.
        ''' </summary>
        <DataMember(Name:="FirstFloorElevation", EmitDefaultValue:=False)> Private m_FirstFloorElevation As Integer
        <DataMember(Name:="BuildingVulnerability", EmitDefaultValue:=False)> Private m_BuildingVulnerability As Integer
        <DataMember(Name:="ContentVulnerability", EmitDefaultValue:=False)> Private m_ContentVulnerability As Integer
        <DataMember(Name:="TimeElementVulnerability", EmitDefaultValue:=False)> Private m_TimeElementVulnerability As Integer
#End Region

        ''' <summary>
        ''' Assigning Nothing to a value type in Visual Basic gives its default, so this starts as
        ''' False. FloodPrice below starts at 0D and RateVersionEffectiveDate at DateTime.MinValue,
        ''' and each of those is omitted from the output while unset.
        ''' </summary>
        <DataField("flood_eligible")>
        <DataMember(Name:="FloodEligible", EmitDefaultValue:=False)>
        Protected m_FloodEligible As Boolean = Nothing

        <DataField("flood_price")>
        <DataMember(Name:="FloodPrice", EmitDefaultValue:=False)>
        Protected m_FloodPrice As Decimal = Nothing

        ''' <summary>
        ''' Unlike the strings in the first group, this and the other DataField strings start as
        ''' empty strings. Because the hooks below leave them alone, an empty string is still
        ''' written out.
        ''' </summary>
        <DataField("kat_risk_flood_score")>
        <DataMember(Name:="KatRiskFloodScore", EmitDefaultValue:=False)>
        Protected m_KatRiskFloodScore As String = String.Empty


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
        ''' <summary>
        ''' The constructor only runs the base constructor; all defaults come from the field
        ''' initializers above.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Properties "

        Public Property Image As Image
            Get
                Return DirectCast(Me.m_Image, Image)
            End Get
            Set(value As Image)
                Me.SetFieldValue(Of Image)(Me.m_Image, value, "Image", False)
            End Set
        End Property

        Public Property DiamondValidation As DiamondValidation
            Get
                Return Me.m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                Me.SetFieldValue(Of DiamondValidation)(Me.m_DiamondValidation, value, "DiamondValidation", False)
            End Set
        End Property

        Public Property Location As Location
            Get
                Return Me.m_Location
            End Get
            Set(value As Location)
                Me.SetFieldValue(Of Location)(Me.m_Location, value, "Location", False)
            End Set
        End Property


        Public Property EligibilityRequest As Boolean
            Get
                Return Me.m_EligibilityRequest
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EligibilityRequest, value, "EligibilityRequest", False)
            End Set
        End Property

        Public Property TransactionCode As String
            Get
                Return Me.m_TransactionCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_TransactionCode, value, "TransactionCode", False)
            End Set
        End Property

        Public Property LineOfBusiness As String
            Get
                Return Me.m_LineOfBusiness
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_LineOfBusiness, value, "LineOfBusiness", False)
            End Set
        End Property

        Public Property Limit As String
            Get
                Return Me.m_Limit
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Limit, value, "Limit", False)
            End Set
        End Property

        Public Property Deductible() As String
            Get
                Return Me.m_Deductible
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_Deductible, value, "Deductible", False)
            End Set
        End Property

        Public Property BuildingValue As String
            Get
                Return Me.m_BuildingValue
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_BuildingValue, value, "BuildingValue", False)
            End Set
        End Property

        Public Property ContentsValue As String
            Get
                Return Me.m_ContentsValue
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_ContentsValue, value, "ContentsValue", False)
            End Set
        End Property

        Public Property BiAleValue As String
            Get
                Return Me.m_BiAleValue
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_BiAleValue, value, "BiAleValue", False)
            End Set
        End Property

        Public Property FirstFloorElevation As Integer
            Get
                Return Me.m_FirstFloorElevation
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_FirstFloorElevation, value, "FirstFloorElevation", False)
            End Set
        End Property

        Public Property BuildingVulnerability() As Integer
            Get
                Return Me.m_BuildingVulnerability
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_BuildingVulnerability, value, "BuildingVulnerability", False)
            End Set
        End Property

        Public Property ContentVulnerability() As Integer
            Get
                Return Me.m_ContentVulnerability
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ContentVulnerability, value, "ContentVulnerability", False)
            End Set
        End Property

        Public Property TimeElementVulnerability As Integer
            Get
                Return Me.m_TimeElementVulnerability
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TimeElementVulnerability, value, "TimeElementVulnerability", False)
            End Set
        End Property

        Public Property FloodEligible() As Boolean
            Get
                Return Me.m_FloodEligible
            End Get
            Set(ByVal value As Boolean)
                ' This setter and every other setter for a DataField-backed field pass True as the
                ' last argument, where the first group passes False.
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
        ''' These hooks are empty. Unlike the token and transmission-response classes, this class
        ''' does not swap blank strings to Nothing before a write, so fields are emitted exactly as
        ''' held.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

#End Region

    End Class 'InDepthInformation
End Namespace 'Diamond.Common.Objects.ThirdParty.MunichRE
