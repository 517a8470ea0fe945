' Represents one policy entry in an auto coverage-verification report. It holds thirteen text
' fields about the carrier, policy, term, holders and cancellation, plus four child collections.
' String properties read their fields directly and write through the inherited SetFieldValue,
' while each collection property creates an empty collection on first read. The serialization
' callbacks handle only the thirteen strings: blanks become Nothing before writing and are
' restored to String.Empty after writing and after reading. Collections are untouched by the
' callbacks, so they are written whenever non-Nothing, and a collection absent from the input
' stays Nothing until its getter creates one.
Imports System.Runtime.Serialization
Namespace Objects.ThirdParty.ReportObjects.ISOCoverageVerifierAuto

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class ISOCoverageVerifierAutoDetailRecord
        Inherits InsObject

#Region "Private Members"

        ''' <summary>
        ''' Each string member uses Name to fix its element name and EmitDefaultValue:=False so that
        ''' a Nothing value writes no element. The String.Empty initializers hold only for
        ''' constructed instances, since the data-contract serializer creates objects without
        ''' running them.
        ''' </summary>
        <DataMember(Name:="CarrierName", EmitDefaultValue:=False)>
        Private m_CarrierName As String = String.Empty
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String = String.Empty
        <DataMember(Name:="InceptionDate", EmitDefaultValue:=False)>
        Private m_InceptionDate As String = String.Empty
        <DataMember(Name:="AMBestCode", EmitDefaultValue:=False)>
        Private m_AMBestCode As String = String.Empty
        <DataMember(Name:="PolicyType", EmitDefaultValue:=False)>
        Private m_PolicyType As String = String.Empty
        ''' <summary>
        ''' Term dates, like InceptionDate and CancelDate, are plain strings. This class checks
        ''' neither their format nor the order of TermEffDate and TermExpDate.
        ''' </summary>
        <DataMember(Name:="TermEffDate", EmitDefaultValue:=False)>
        Private m_TermEffDate As String = String.Empty
        <DataMember(Name:="TermExpDate", EmitDefaultValue:=False)>
        Private m_TermExpDate As String = String.Empty
        <DataMember(Name:="NAICCode", EmitDefaultValue:=False)>
        Private m_NAICCode As String = String.Empty
        ''' <summary>
        ''' If PolicyHolder2Name is never set, it stays String.Empty and is omitted on write like
        ''' any other blank field.
        ''' </summary>
        <DataMember(Name:="PolicyHolder1Name", EmitDefaultValue:=False)>
        Private m_PolicyHolder1Name As String = String.Empty
        <DataMember(Name:="PolicyHolder2Name", EmitDefaultValue:=False)>
        Private m_PolicyHolder2Name As String = String.Empty
        <DataMember(Name:="PolicyStatus", EmitDefaultValue:=False)>
        Private m_PolicyStatus As String = String.Empty
        ''' <summary>
        ''' CancelDate and CancelReason are independent strings. Nothing here ties them to
        ''' PolicyStatus, so a cancel date can be present whatever the status holds.
        ''' </summary>
        <DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
        Private m_CancelDate As String = String.Empty
        <DataMember(Name:="CancelReason", EmitDefaultValue:=False)>
        Private m_CancelReason As String = String.Empty

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The getter returns the stored field. The setter passes the field, the value and the
        ''' property name to SetFieldValue from InsObject. Every other string property in this class
        ''' follows the same shape.
        ''' </summary>
        Public Property CarrierName As String
            Get
                Return m_CarrierName
            End Get
            Set(value As String)
                SetFieldValue(m_CarrierName, value, NameOf(CarrierName))
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, NameOf(PolicyNumber))
            End Set
        End Property

        Public Property InceptionDate As String
            Get
                Return m_InceptionDate
            End Get
            Set(value As String)
                SetFieldValue(m_InceptionDate, value, NameOf(InceptionDate))
            End Set
        End Property

        Public Property AMBestCode As String
            Get
                Return m_AMBestCode
            End Get
            Set(value As String)
                SetFieldValue(m_AMBestCode, value, NameOf(AMBestCode))
            End Set
        End Property

        Public Property PolicyType As String
            Get
                Return m_PolicyType
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyType, value, NameOf(PolicyType))
            End Set
        End Property

        Public Property TermEffDate As String
            Get
                Return m_TermEffDate
            End Get
            Set(value As String)
                SetFieldValue(m_TermEffDate, value, NameOf(TermEffDate))
            End Set
        End Property

        Public Property TermExpDate As String
            Get
                Return m_TermExpDate
            End Get
            Set(value As String)
                SetFieldValue(m_TermExpDate, value, NameOf(TermExpDate))
            End Set
        End Property

        Public Property NAICCode As String
            Get
                Return m_NAICCode
            End Get
            Set(value As String)
                SetFieldValue(m_NAICCode, value, NameOf(NAICCode))
            End Set
        End Property

        Public Property PolicyHolder1Name As String
            Get
                Return m_PolicyHolder1Name
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyHolder1Name, value, NameOf(PolicyHolder1Name))
            End Set
        End Property

        Public Property PolicyHolder2Name As String
            Get
                Return m_PolicyHolder2Name
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyHolder2Name, value, NameOf(PolicyHolder2Name))
            End Set
        End Property

        Public Property PolicyStatus As String
            Get
                Return m_PolicyStatus
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyStatus, value, NameOf(PolicyStatus))
            End Set
        End Property

        Public Property CancelDate As String
            Get
                Return m_CancelDate
            End Get
            Set(value As String)
                SetFieldValue(m_CancelDate, value, NameOf(CancelDate))
            End Set
        End Property

        Public Property CancelReason As String
            Get
                Return m_CancelReason
            End Get
            Set(value As String)
                SetFieldValue(m_CancelReason, value, NameOf(CancelReason))
            End Set
        End Property

        ''' <summary>
        ''' The field is Protected, so derived code can reach it directly and bypass the getter's
        ''' lazy creation. With EmitDefaultValue:=False a Nothing collection is omitted on write,
        ''' but an empty collection is still written as an element.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ISOCoverageVerifierAutoCoverageRecords", EmitDefaultValue:=False)>
        Protected m_ISOCoverageVerifierAutoCoverageRecords As InsCollection(Of ISOCoverageVerifierAutoCoverageRecord)
        Public Property ISOCoverageVerifierAutoCoverageRecords As InsCollection(Of ISOCoverageVerifierAutoCoverageRecord)
            Get
                ' On the first read of a Nothing field, the getter stores a new empty collection,
                ' so callers can add items without a null check. Later reads return that same
                ' instance. Merely reading this property therefore changes what gets serialized,
                ' from no element to an empty collection.
                If m_ISOCoverageVerifierAutoCoverageRecords Is Nothing Then
                    m_ISOCoverageVerifierAutoCoverageRecords = New InsCollection(Of ISOCoverageVerifierAutoCoverageRecord)
                End If
                Return m_ISOCoverageVerifierAutoCoverageRecords
            End Get
            Set(value As InsCollection(Of ISOCoverageVerifierAutoCoverageRecord))
                ' Assignment goes through SetFieldValue. If Nothing ends up stored, the next read
                ' replaces it with a new empty collection.
                SetFieldValue(m_ISOCoverageVerifierAutoCoverageRecords, value, NameOf(ISOCoverageVerifierAutoCoverageRecords))
            End Set
        End Property

        ''' <summary>
        ''' VehicleRecords, SubjectRecords and MatchRecords repeat the same pattern: a protected
        ''' field, a lazy getter and a setter through SetFieldValue. Each is omitted on write only
        ''' while its field is still Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VehicleRecords", EmitDefaultValue:=False)>
        Protected m_VehicleRecords As InsCollection(Of VehicleRecord)
        Public Property VehicleRecords As InsCollection(Of VehicleRecord)
            Get
                If m_VehicleRecords Is Nothing Then
                    m_VehicleRecords = New InsCollection(Of VehicleRecord)
                End If
                Return m_VehicleRecords
            End Get
            Set(value As InsCollection(Of VehicleRecord))
                SetFieldValue(m_VehicleRecords, value, NameOf(VehicleRecords))
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="SubjectRecords", EmitDefaultValue:=False)>
        Protected m_SubjectRecords As InsCollection(Of SubjectRecord)
        Public Property SubjectRecords As InsCollection(Of SubjectRecord)
            Get
                If m_SubjectRecords Is Nothing Then
                    m_SubjectRecords = New InsCollection(Of SubjectRecord)
                End If
                Return m_SubjectRecords
            End Get
            Set(value As InsCollection(Of SubjectRecord))
                SetFieldValue(m_SubjectRecords, value, NameOf(SubjectRecords))
            End Set
        End Property


        <System.Runtime.Serialization.DataMember(Name:="MatchRecords", EmitDefaultValue:=False)>
        Protected m_MatchRecords As InsCollection(Of MatchRecord)
        Public Property MatchRecords As InsCollection(Of MatchRecord)
            Get
                If m_MatchRecords Is Nothing Then
                    m_MatchRecords = New InsCollection(Of MatchRecord)
                End If
                Return m_MatchRecords
            End Get
            Set(value As InsCollection(Of MatchRecord))
                SetFieldValue(m_MatchRecords, value, NameOf(MatchRecords))
            End Set
        End Property

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Covers only the thirteen string fields; the four collections are written as they stand.
        ''' Whitespace-only text counts as blank, so a PolicyStatus of " " is set to Nothing and
        ''' produces no element.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_CarrierName) Then m_CarrierName = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InceptionDate) Then m_InceptionDate = Nothing
            If String.IsNullOrWhiteSpace(m_AMBestCode) Then m_AMBestCode = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyType) Then m_PolicyType = Nothing
            If String.IsNullOrWhiteSpace(m_TermEffDate) Then m_TermEffDate = Nothing
            If String.IsNullOrWhiteSpace(m_TermExpDate) Then m_TermExpDate = Nothing
            If String.IsNullOrWhiteSpace(m_NAICCode) Then m_NAICCode = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyHolder1Name) Then m_PolicyHolder1Name = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyHolder2Name) Then m_PolicyHolder2Name = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyStatus) Then m_PolicyStatus = Nothing
            If String.IsNullOrWhiteSpace(m_CancelDate) Then m_CancelDate = Nothing
            If String.IsNullOrWhiteSpace(m_CancelReason) Then m_CancelReason = Nothing


        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty into any string field that is Nothing. Property
        ''' reads then match what they were before serialization, except that whitespace-only text
        ''' is now String.Empty.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_CarrierName Is Nothing Then m_CarrierName = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_InceptionDate Is Nothing Then m_InceptionDate = String.Empty
            If m_AMBestCode Is Nothing Then m_AMBestCode = String.Empty
            If m_PolicyType Is Nothing Then m_PolicyType = String.Empty
            If m_TermEffDate Is Nothing Then m_TermEffDate = String.Empty
            If m_TermExpDate Is Nothing Then m_TermExpDate = String.Empty
            If m_NAICCode Is Nothing Then m_NAICCode = String.Empty
            If m_PolicyHolder1Name Is Nothing Then m_PolicyHolder1Name = String.Empty
            If m_PolicyHolder2Name Is Nothing Then m_PolicyHolder2Name = String.Empty
            If m_PolicyStatus Is Nothing Then m_PolicyStatus = String.Empty
            If m_CancelDate Is Nothing Then m_CancelDate = String.Empty
            If m_CancelReason Is Nothing Then m_CancelReason = String.Empty

        End Sub

        ''' <summary>
        ''' After reading, string members missing from the input are Nothing because initializers
        ''' did not run, and they become String.Empty here. Collection fields are left as read, so a
        ''' missing collection stays Nothing until it is first accessed through its property.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_CarrierName Is Nothing Then m_CarrierName = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_InceptionDate Is Nothing Then m_InceptionDate = String.Empty
            If m_AMBestCode Is Nothing Then m_AMBestCode = String.Empty
            If m_PolicyType Is Nothing Then m_PolicyType = String.Empty
            If m_TermEffDate Is Nothing Then m_TermEffDate = String.Empty
            If m_TermExpDate Is Nothing Then m_TermExpDate = String.Empty
            If m_NAICCode Is Nothing Then m_NAICCode = String.Empty
            If m_PolicyHolder1Name Is Nothing Then m_PolicyHolder1Name = String.Empty
            If m_PolicyHolder2Name Is Nothing Then m_PolicyHolder2Name = String.Empty
            If m_PolicyStatus Is Nothing Then m_PolicyStatus = String.Empty
            If m_CancelDate Is Nothing Then m_CancelDate = String.Empty
            If m_CancelReason Is Nothing Then m_CancelReason = String.Empty


        End Sub

#End Region

    End Class
End Namespace
