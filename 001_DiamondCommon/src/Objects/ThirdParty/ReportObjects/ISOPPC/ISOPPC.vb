' Holds the result of an ISOPPC report as two data-contract types: ISOPPCReportData carries the
' report-level values and owns a collection of ZipRecord entries. Most values are kept as text,
' while the two percentage fields are Decimal. Property writes in both types go through the
' inherited SetFieldValue. Both types share three serialization hooks. Just before writing, blank
' strings are turned into Nothing so EmitDefaultValue:=False leaves them out of the output. After
' writing and after reading, the hooks turn Nothing back into String.Empty, so callers of the
' listed string properties see empty strings rather than Nothing.
Namespace Objects.ThirdParty.ReportObjects.ISOPPC

    ''' <summary>
    ''' This object contains the common fields for a zip code in a ISOPPC Report.
    ''' </summary>
    <Serializable>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ZipRecord
        Inherits InsObject

#Region "Fields"
        ''' <summary>
        ''' The string fields start as String.Empty for objects built with New. The
        ''' DataContractSerializer does not run field initializers when it creates an instance
        ''' during reading, so a member missing from the payload arrives as Nothing until
        ''' OnDeserializedMethod replaces it. With EmitDefaultValue:=False, a field that is Nothing
        ''' at write time is not written at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="FireDistrictName", EmitDefaultValue:=False)> Private m_FireDistrictName As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="FireDistrictCode", EmitDefaultValue:=False)> Private m_FireDistrictCode As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="StateCode", EmitDefaultValue:=False)> Private m_StateCode As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PPCVal", EmitDefaultValue:=False)> Private m_PPCVal As String = String.Empty
        ''' <summary>
        ''' Decimal is a value type, so the hooks cannot set it to Nothing. EmitDefaultValue:=False
        ''' drops it whenever it equals 0D instead, and a reader that finds it missing leaves it at
        ''' 0D. A real zero and an absent value therefore look the same after a round trip.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PPCPercentage", EmitDefaultValue:=False)> Private m_PPCPercentage As Decimal = 0D
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PPCCountyFIPS", EmitDefaultValue:=False)> Private m_PPCCountyFIPS As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PPCCountyName", EmitDefaultValue:=False)> Private m_PPCCountyName As String = String.Empty

#End Region
#Region "Properties"
        ''' <summary>
        ''' Each property's getter returns the backing field directly without a null check. Right
        ''' after reading, it relies on OnDeserializedMethod having replaced Nothing. The setter
        ''' hands the field, the new value, the property name and True to SetFieldValue.
        ''' </summary>
        Public Property FireDistrictName() As String
            Get
                Return m_FireDistrictName
            End Get
            Set(value As String)
                ' If Nothing ends up stored here, it stays Nothing in memory until the next
                ' serialization pass, whose OnSerializedMethod turns it into String.Empty.
                Me.SetFieldValue(Of String)(m_FireDistrictName, value, "FireDistrictName", True)
            End Set
        End Property

        Public Property FireDistrictCode() As String
            Get
                Return m_FireDistrictCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_FireDistrictCode, value, "FireDistrictCode", True)
            End Set
        End Property

        Public Property StateCode() As String
            Get
                Return m_StateCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_StateCode, value, "StateCode", True)
            End Set
        End Property

        Public Property PPCVal() As String
            Get
                Return m_PPCVal
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PPCVal, value, "PPCVal", True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by a Decimal that defaults to 0D, so no blank-to-Nothing handling applies.
        ''' Assigning 0D makes the value disappear from serialized output.
        ''' </summary>
        Public Property PPCPercentage() As Decimal
            Get
                Return m_PPCPercentage
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PPCPercentage, value, "PPCPercentage", True)
            End Set
        End Property

        Public Property PPCCountyFIPS() As String
            Get
                Return m_PPCCountyFIPS
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PPCCountyFIPS, value, "PPCCountyFIPS", True)
            End Set
        End Property

        Public Property PPCCountyName() As String
            Get
                Return m_PPCCountyName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PPCCountyName, value, "PPCCountyName", True)
            End Set
        End Property

#End Region
#Region "Methods"
        ''' <summary>
        ''' Called before serialization is preformed by the serialization engine.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Runs just before the serializer reads the fields. Any of these strings that is
            ' Nothing, empty or only whitespace is set to Nothing so that it is omitted. For
            ' example, a FireDistrictName of "  " is not written, and after the matching
            ' OnSerializedMethod the live object holds String.Empty instead of the original
            ' spaces.
            If String.IsNullOrWhiteSpace(m_FireDistrictName) Then m_FireDistrictName = Nothing
            If String.IsNullOrWhiteSpace(m_FireDistrictCode) Then m_FireDistrictCode = Nothing
            If String.IsNullOrWhiteSpace(m_StateCode) Then m_StateCode = Nothing
            If String.IsNullOrWhiteSpace(m_PPCVal) Then m_PPCVal = Nothing
            If String.IsNullOrWhiteSpace(m_PPCCountyFIPS) Then m_PPCCountyFIPS = Nothing
            If String.IsNullOrWhiteSpace(m_PPCCountyName) Then m_PPCCountyName = Nothing
        End Sub

        ''' <summary>
        ''' Called after serialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Runs after writing completes and undoes the nulling from OnSerializingMethod, so the
            ' object stays usable with non-Nothing strings. It only tests for Nothing, so a value
            ' such as "ABC" that was written out is left exactly as it was.
            If m_FireDistrictName Is Nothing Then m_FireDistrictName = String.Empty
            If m_FireDistrictCode Is Nothing Then m_FireDistrictCode = String.Empty
            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_PPCVal Is Nothing Then m_PPCVal = String.Empty
            If m_PPCCountyFIPS Is Nothing Then m_PPCCountyFIPS = String.Empty
            If m_PPCCountyName Is Nothing Then m_PPCCountyName = String.Empty
        End Sub

        ''' <summary>
        ''' Called after after deserialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Runs once the reader has filled every member present in the payload. Any listed
            ' field the payload omitted, including blanks that were dropped on write, is still
            ' Nothing and becomes String.Empty here. A payload holding "ABC" keeps "ABC", while
            ' one without FireDistrictName yields String.Empty.
            If m_FireDistrictName Is Nothing Then m_FireDistrictName = String.Empty
            If m_FireDistrictCode Is Nothing Then m_FireDistrictCode = String.Empty
            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_PPCVal Is Nothing Then m_PPCVal = String.Empty
            If m_PPCCountyFIPS Is Nothing Then m_PPCCountyFIPS = String.Empty
            If m_PPCCountyName Is Nothing Then m_PPCCountyName = String.Empty
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' This object contains the common fields for a ISOPPC Report.
    ''' </summary>
    <Serializable>
    <System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class ISOPPCReportData
        Inherits InsObject

#Region "Fields"
        ''' <summary>
        ''' These report-level fields follow the same pattern as ZipRecord. They are initialized to
        ''' String.Empty for new instances, left Nothing by the reader when absent, and normalized
        ''' by the hooks below.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="OrderDate", EmitDefaultValue:=False)> Private m_OrderDate As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ResponseDate", EmitDefaultValue:=False)> Private m_ResponseDate As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="RiskAddress", EmitDefaultValue:=False)> Private m_RiskAddress As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="OrderTime", EmitDefaultValue:=False)> Private m_OrderTime As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ResponseTime", EmitDefaultValue:=False)> Private m_ResponseTime As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReturnSource", EmitDefaultValue:=False)> Private m_ReturnSource As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PublicProtectionClass", EmitDefaultValue:=False)> Private m_PublicProtectionClass As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="AlternativePPC", EmitDefaultValue:=False)> Private m_AlternativePPC As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="FireProtectionArea", EmitDefaultValue:=False)> Private m_FireProtectionArea As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="DrivingDistance", EmitDefaultValue:=False)> Private m_DrivingDistance As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="RespondingFireStation", EmitDefaultValue:=False)> Private m_RespondingFireStation As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="StatisticalPlacementIndicator", EmitDefaultValue:=False)> Private m_StatisticalPlacementIndicator As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="SubscriptionIndicator", EmitDefaultValue:=False)> Private m_SubscriptionIndicator As String = String.Empty
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PredominantPPC", EmitDefaultValue:=False)> Private m_PredominantPPC As String = String.Empty
        ''' <summary>
        ''' As with PPCPercentage, 0D is the Decimal default, so a zero is never written and a
        ''' missing value reads back as 0D.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PredominantPPCPercentage", EmitDefaultValue:=False)> Private m_PredominantPPCPercentage As Decimal = 0D

#End Region
#Region "Properties"
        ''' <summary>
        ''' The string properties below all follow the same pattern: read the field directly, write
        ''' through SetFieldValue with the property name and True.
        ''' </summary>
        Public Property OrderDate() As String
            Get
                Return m_OrderDate
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_OrderDate, value, "OrderDate", True)
            End Set
        End Property

        Public Property ResponseDate() As String
            Get
                Return m_ResponseDate
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ResponseDate, value, "ResponseDate", True)
            End Set
        End Property

        Public Property RiskAddress() As String
            Get
                Return m_RiskAddress
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_RiskAddress, value, "RiskAddress", True)
            End Set
        End Property

        Public Property OrderTime() As String
            Get
                Return m_OrderTime
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_OrderTime, value, "OrderTime", True)
            End Set
        End Property

        Public Property ResponseTime() As String
            Get
                Return m_ResponseTime
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ResponseTime, value, "ResponseTime", True)
            End Set
        End Property

        Public Property ReturnSource() As String
            Get
                Return m_ReturnSource
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ReturnSource, value, "ReturnSource", True)
            End Set
        End Property

        Public Property PublicProtectionClass() As String
            Get
                Return m_PublicProtectionClass
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PublicProtectionClass, value, "PublicProtectionClass", True)
            End Set
        End Property

        Public Property AlternativePPC() As String
            Get
                Return m_AlternativePPC
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_AlternativePPC, value, "AlternativePPC", True)
            End Set
        End Property

        Public Property FireProtectionArea() As String
            Get
                Return m_FireProtectionArea
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_FireProtectionArea, value, "FireProtectionArea", True)
            End Set
        End Property

        Public Property DrivingDistance() As String
            Get
                Return m_DrivingDistance
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_DrivingDistance, value, "DrivingDistance", True)
            End Set
        End Property

        Public Property RespondingFireStation() As String
            Get
                Return m_RespondingFireStation
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_RespondingFireStation, value, "RespondingFireStation", True)
            End Set
        End Property

        Public Property StatisticalPlacementIndicator() As String
            Get
                Return m_StatisticalPlacementIndicator
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_StatisticalPlacementIndicator, value, "StatisticalPlacementIndicator", True)
            End Set
        End Property

        Public Property SubscriptionIndicator() As String
            Get
                Return m_SubscriptionIndicator
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_SubscriptionIndicator, value, "SubscriptionIndicator", True)
            End Set
        End Property

        Public Property PredominantPPC() As String
            Get
                Return m_PredominantPPC
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_PredominantPPC, value, "PredominantPPC", True)
            End Set
        End Property

        Public Property PredominantPPCPercentage() As Decimal
            Get
                Return m_PredominantPPCPercentage
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PredominantPPCPercentage, value, "PredominantPPCPercentage", True)
            End Set
        End Property
        ''' <summary>
        ''' This field holds the child ZipRecord entries. Unlike the string fields, it has no
        ''' initializer and no hook touches it. It stays Nothing for a new object and after reading
        ''' a payload without ZipRecords, and while Nothing it is omitted on write. Because it is
        ''' Protected, derived types can read it directly and may see Nothing there.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ZipRecords", EmitDefaultValue:=False)>
        Protected m_ZipRecords As InsCollection(Of ZipRecord)


        ''' <summary>
        ''' Exposes the child collection. Callers add and remove entries through the returned object
        ''' rather than by replacing it.
        ''' </summary>
        Public Property ZipRecords As InsCollection(Of ZipRecord)
            Get
                ' Creates the collection on first access, so the getter never returns Nothing. As
                ' a side effect, merely reading ZipRecords before serialization turns an omitted
                ' member into an empty collection that is then written out.
                If m_ZipRecords Is Nothing Then m_ZipRecords = New InsCollection(Of ZipRecord)
                Return m_ZipRecords
            End Get
            Set(value As InsCollection(Of ZipRecord))
                ' Passes False as the last argument, where the scalar setters pass True. If
                ' Nothing is stored here, the next getter call replaces it with a new empty
                ' collection.
                Me.SetFieldValue(Of InsCollection(Of ZipRecord))(m_ZipRecords, value, "ZipRecords", False)
            End Set
        End Property

#End Region
#Region "Methods"
        ''' <summary>
        ''' Called before serialization is preformed by the serialization engine.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Blanks these twelve report-level strings to Nothing before writing so they are
            ' omitted. For example, an AlternativePPC of "" or " " does not appear in the output.
            ' Line order has no effect, because each statement touches only its own field.
            If String.IsNullOrWhiteSpace(m_OrderDate) Then m_OrderDate = Nothing
            If String.IsNullOrWhiteSpace(m_ResponseDate) Then m_ResponseDate = Nothing
            If String.IsNullOrWhiteSpace(m_RiskAddress) Then m_RiskAddress = Nothing
            If String.IsNullOrWhiteSpace(m_ResponseTime) Then m_ResponseTime = Nothing
            If String.IsNullOrWhiteSpace(m_OrderTime) Then m_OrderTime = Nothing
            If String.IsNullOrWhiteSpace(m_ReturnSource) Then m_ReturnSource = Nothing
            If String.IsNullOrWhiteSpace(m_PublicProtectionClass) Then m_PublicProtectionClass = Nothing
            If String.IsNullOrWhiteSpace(m_AlternativePPC) Then m_AlternativePPC = Nothing
            If String.IsNullOrWhiteSpace(m_DrivingDistance) Then m_DrivingDistance = Nothing
            If String.IsNullOrWhiteSpace(m_FireProtectionArea) Then m_FireProtectionArea = Nothing
            If String.IsNullOrWhiteSpace(m_RespondingFireStation) Then m_RespondingFireStation = Nothing
            If String.IsNullOrWhiteSpace(m_PredominantPPC) Then m_PredominantPPC = Nothing
        End Sub

        ''' <summary>
        ''' Called after serialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Gives back String.Empty after writing for the same twelve fields that
            ' OnSerializingMethod nulled. The listing order differs from that method, which does
            ' not matter because each assignment stands alone.
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
            If m_ResponseDate Is Nothing Then m_ResponseDate = String.Empty
            If m_ReturnSource Is Nothing Then m_ReturnSource = String.Empty
            If m_RiskAddress Is Nothing Then m_RiskAddress = String.Empty
            If m_ResponseTime Is Nothing Then m_ResponseTime = String.Empty
            If m_OrderTime Is Nothing Then m_OrderTime = String.Empty
            If m_PublicProtectionClass Is Nothing Then m_PublicProtectionClass = String.Empty
            If m_AlternativePPC Is Nothing Then m_AlternativePPC = String.Empty
            If m_DrivingDistance Is Nothing Then m_DrivingDistance = String.Empty
            If m_FireProtectionArea Is Nothing Then m_FireProtectionArea = String.Empty
            If m_RespondingFireStation Is Nothing Then m_RespondingFireStation = String.Empty
            If m_PredominantPPC Is Nothing Then m_PredominantPPC = String.Empty
        End Sub

        ''' <summary>
        ''' Called after after deserialization is completed.
        ''' </summary>
        ''' <param name="context">The streaming context used by the serialization engine.</param>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After reading, each of these twelve fields that the payload left out becomes
            ' String.Empty. Values such as PublicProtectionClass therefore read as empty rather
            ' than Nothing when the source had none.
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
            If m_ResponseDate Is Nothing Then m_ResponseDate = String.Empty
            If m_ReturnSource Is Nothing Then m_ReturnSource = String.Empty
            If m_RiskAddress Is Nothing Then m_RiskAddress = String.Empty
            If m_OrderTime Is Nothing Then m_OrderTime = String.Empty
            If m_ResponseTime Is Nothing Then m_ResponseTime = String.Empty
            If m_PublicProtectionClass Is Nothing Then m_PublicProtectionClass = String.Empty
            If m_AlternativePPC Is Nothing Then m_AlternativePPC = String.Empty
            If m_DrivingDistance Is Nothing Then m_DrivingDistance = String.Empty
            If m_FireProtectionArea Is Nothing Then m_FireProtectionArea = String.Empty
            If m_RespondingFireStation Is Nothing Then m_RespondingFireStation = String.Empty
            If m_PredominantPPC Is Nothing Then m_PredominantPPC = String.Empty
        End Sub
#End Region
    End Class

End Namespace
