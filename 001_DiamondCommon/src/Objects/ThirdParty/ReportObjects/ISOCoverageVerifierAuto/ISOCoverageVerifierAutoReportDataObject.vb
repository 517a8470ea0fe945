' Forms the top level of an auto coverage-verification report. It holds eight text fields
' describing the order and the response, plus a collection of ISOCoverageVerifierAutoDetailRecord
' objects that carry their own child collections. When that collection is non-Nothing, serializing
' this object also writes the detail records and their children. The string fields follow the
' shared pattern: blanks become Nothing before writing so they are omitted, and Nothing becomes
' String.Empty after writing and after reading. The detail collection is created on first read and
' is not touched by the callbacks.
Imports System.Runtime.Serialization
Namespace Objects.ThirdParty.ReportObjects.ISOCoverageVerifierAuto

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class ISOCoverageVerifierAutoReportDataObject
        Inherits InsObject

#Region "Private Members"

        ''' <summary>
        ''' All string members share one rule: Name fixes the element name, and
        ''' EmitDefaultValue:=False drops the element while the field is Nothing. Initializers give
        ''' String.Empty only on construction, not on deserialization.
        ''' </summary>
        <DataMember(Name:="OrderName", EmitDefaultValue:=False)>
        Private m_OrderName As String = String.Empty
        ''' <summary>
        ''' Order and response dates and times are stored as separate strings; this class does no
        ''' parsing and does not combine a date with its time.
        ''' </summary>
        <DataMember(Name:="OrderDate", EmitDefaultValue:=False)>
        Private m_OrderDate As String = String.Empty
        <DataMember(Name:="OrderTime", EmitDefaultValue:=False)>
        Private m_OrderTime As String = String.Empty
        <DataMember(Name:="OrderedBy", EmitDefaultValue:=False)>
        Private m_OrderedBy As String = String.Empty
        <DataMember(Name:="SubscriberId", EmitDefaultValue:=False)>
        Private m_SubscriberId As String = String.Empty
        <DataMember(Name:="ResponseDate", EmitDefaultValue:=False)>
        Private m_ResponseDate As String = String.Empty
        <DataMember(Name:="ResponseTime", EmitDefaultValue:=False)>
        Private m_ResponseTime As String = String.Empty
        <DataMember(Name:="ReportIDNumber", EmitDefaultValue:=False)>
        Private m_ReportIDNumber As String = String.Empty

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The getter returns the field. The setter goes through SetFieldValue from InsObject with
        ''' the property name, as do all the other string properties here.
        ''' </summary>
        Public Property OrderName As String
            Get
                Return m_OrderName
            End Get
            Set(value As String)
                SetFieldValue(m_OrderName, value, NameOf(OrderName))
            End Set
        End Property

        Public Property OrderDate As String
            Get
                Return m_OrderDate
            End Get
            Set(value As String)
                SetFieldValue(m_OrderDate, value, NameOf(OrderDate))
            End Set
        End Property

        Public Property OrderTime As String
            Get
                Return m_OrderTime
            End Get
            Set(value As String)
                SetFieldValue(m_OrderTime, value, NameOf(OrderTime))
            End Set
        End Property


        Public Property OrderedBy As String
            Get
                Return m_OrderedBy
            End Get
            Set(value As String)
                SetFieldValue(m_OrderedBy, value, NameOf(OrderedBy))
            End Set
        End Property

        Public Property SubscriberId As String
            Get
                Return m_SubscriberId
            End Get
            Set(value As String)
                SetFieldValue(m_SubscriberId, value, NameOf(SubscriberId))
            End Set
        End Property

        Public Property ResponseDate As String
            Get
                Return m_ResponseDate
            End Get
            Set(value As String)
                SetFieldValue(m_ResponseDate, value, NameOf(ResponseDate))
            End Set
        End Property

        Public Property ResponseTime As String
            Get
                Return m_ResponseTime
            End Get
            Set(value As String)
                SetFieldValue(m_ResponseTime, value, NameOf(ResponseTime))
            End Set
        End Property

        Public Property ReportIDNumber As String
            Get
                Return m_ReportIDNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ReportIDNumber, value, NameOf(ReportIDNumber))
            End Set
        End Property

        ''' <summary>
        ''' The field is Protected, so derived code can read it without triggering the getter's lazy
        ''' creation. A Nothing field is omitted on write, but an empty collection is written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ISOCoverageVerifierAutoDetailRecords", EmitDefaultValue:=False)>
        Protected m_ISOCoverageVerifierAutoDetailRecords As InsCollection(Of ISOCoverageVerifierAutoDetailRecord)
        Public Property ISOCoverageVerifierAutoDetailRecords As InsCollection(Of ISOCoverageVerifierAutoDetailRecord)
            Get
                ' The first read of a Nothing field stores a new empty collection, so callers can
                ' add detail records straight away. From then on the field is non-Nothing and will
                ' be serialized.
                If m_ISOCoverageVerifierAutoDetailRecords Is Nothing Then m_ISOCoverageVerifierAutoDetailRecords = New InsCollection(Of ISOCoverageVerifierAutoDetailRecord)
                Return m_ISOCoverageVerifierAutoDetailRecords
            End Get
            Set(value As InsCollection(Of ISOCoverageVerifierAutoDetailRecord))
                SetFieldValue(m_ISOCoverageVerifierAutoDetailRecords, value, NameOf(ISOCoverageVerifierAutoDetailRecords))
            End Set
        End Property
#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' The blank check covers Nothing, String.Empty and whitespace-only text. For example, an
        ''' OrderedBy of " " becomes Nothing and is left out of the output. The detail collection is
        ''' not changed.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_OrderName) Then m_OrderName = Nothing
            If String.IsNullOrWhiteSpace(m_OrderDate) Then m_OrderDate = Nothing
            If String.IsNullOrWhiteSpace(m_OrderTime) Then m_OrderTime = Nothing
            If String.IsNullOrWhiteSpace(m_OrderedBy) Then m_OrderedBy = Nothing
            If String.IsNullOrWhiteSpace(m_SubscriberId) Then m_SubscriberId = Nothing
            If String.IsNullOrWhiteSpace(m_ResponseDate) Then m_ResponseDate = Nothing
            If String.IsNullOrWhiteSpace(m_ResponseTime) Then m_ResponseTime = Nothing
            If String.IsNullOrWhiteSpace(m_ReportIDNumber) Then m_ReportIDNumber = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so a field that was whitespace-only before
        ''' serialization now reads as String.Empty.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_OrderName Is Nothing Then m_OrderName = String.Empty
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
            If m_OrderTime Is Nothing Then m_OrderTime = String.Empty
            If m_OrderedBy Is Nothing Then m_OrderedBy = String.Empty
            If m_SubscriberId Is Nothing Then m_SubscriberId = String.Empty
            If m_ResponseDate Is Nothing Then m_ResponseDate = String.Empty
            If m_ResponseTime Is Nothing Then m_ResponseTime = String.Empty
            If m_ReportIDNumber Is Nothing Then m_ReportIDNumber = String.Empty
        End Sub

        ''' <summary>
        ''' Fields absent from the input remain Nothing after reading because the serializer skips
        ''' initializers, so this resets them to String.Empty. The detail collection may still be
        ''' Nothing at this point; it is created only when its property is read.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_OrderName Is Nothing Then m_OrderName = String.Empty
            If m_OrderDate Is Nothing Then m_OrderDate = String.Empty
            If m_OrderTime Is Nothing Then m_OrderTime = String.Empty
            If m_OrderedBy Is Nothing Then m_OrderedBy = String.Empty
            If m_SubscriberId Is Nothing Then m_SubscriberId = String.Empty
            If m_ResponseDate Is Nothing Then m_ResponseDate = String.Empty
            If m_ResponseTime Is Nothing Then m_ResponseTime = String.Empty
            If m_ReportIDNumber Is Nothing Then m_ReportIDNumber = String.Empty
        End Sub

#End Region

    End Class
End Namespace
