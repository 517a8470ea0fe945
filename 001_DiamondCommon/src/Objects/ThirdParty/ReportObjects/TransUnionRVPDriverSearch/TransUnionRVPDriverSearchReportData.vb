' Holds the contents of a TransUnion RVP driver search report as serializable data-contract
' objects: a report with eighteen string header fields and three child collections, whose items
' are alert messages, input driver records and additional driver records. Each string property
' returns its private field and passes new values to the inherited SetFieldValue, and each
' collection property creates an empty collection when it is read while still Nothing. All four
' classes repeat one serialization scheme: before writing, blank or whitespace-only strings are
' set to Nothing so EmitDefaultValue:=False leaves them out, and after writing and after reading,
' Nothing strings are set back to String.Empty. The collections are outside that scheme, so one
' absent from the data stays Nothing until its getter is read.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.TransUnionRVPDriverSearch

    ''' <summary>
    ''' The data of a TransUnion RVP Driver Search report
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class TransUnionRVPDriverSearchReportData
        Inherits InsObject

#Region " Public Properties "

        ''' <summary>
        ''' The DataMember attribute is on the private field, not the property, so the serializer
        ''' reads and writes the field directly and does not go through SetFieldValue. Name fixes
        ''' the element name, so renaming the field leaves the serialized form unchanged, while
        ''' changing Name does not. With EmitDefaultValue:=False the element is written only when
        ''' the field is not Nothing. The String.Empty initializer applies to newly constructed
        ''' objects; a deserialized object gets its empty strings from OnDeserializedMethod instead.
        ''' </summary>
        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)> Private m_AccountNumber As String = String.Empty
        ''' <summary>
        ''' The account number of the report.
        ''' </summary>
        Public Property AccountNumber() As String
            Get
                Return Me.m_AccountNumber
            End Get
            Set(ByVal value As String)
                ' The setter does no checks of its own and hands the field, the new value, the
                ' property name as a literal string and True to the inherited SetFieldValue. The
                ' name is plain text the compiler does not check, so keep it in step if the
                ' property is renamed.
                SetFieldValue(Of String)(Me.m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        <DataMember(Name:="ReferenceNumber", EmitDefaultValue:=False)> Private m_ReferenceNumber As String = String.Empty
        ''' <summary>
        ''' The reference number of the report
        ''' </summary>
        Public Property ReferenceNumber() As String
            Get
                Return Me.m_ReferenceNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_ReferenceNumber, value, "ReferenceNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Dates are kept as text exactly as set. Nothing here parses them or checks their format,
        ''' so any string round-trips unchanged, as long as it is not blank.
        ''' </summary>
        <DataMember(Name:="DateOfOrder", EmitDefaultValue:=False)> Private m_DateOfOrder As String = String.Empty
        ''' <summary>
        ''' The date the report was ordered
        ''' </summary>
        Public Property DateOfOrder() As String
            Get
                Return Me.m_DateOfOrder
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DateOfOrder, value, "DateOfOrder", True)
            End Set
        End Property

        <DataMember(Name:="DateOfReceipt", EmitDefaultValue:=False)> Private m_DateOfReceipt As String = String.Empty
        ''' <summary>
        ''' The date the report was created
        ''' </summary>
        Public Property DateOfReceipt() As String
            Get
                Return Me.m_DateOfReceipt
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DateOfReceipt, value, "DateOfReceipt", True)
            End Set
        End Property

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        ''' <summary>
        ''' The policy number associated to the report
        ''' </summary>
        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        <DataMember(Name:="PolicyHolderName", EmitDefaultValue:=False)> Private m_PolicyHolderName As String = String.Empty
        ''' <summary>
        ''' The Name of the Policy Holder
        ''' </summary>
        Public Property PolicyHolderName() As String
            Get
                Return Me.m_PolicyHolderName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PolicyHolderName, value, "PolicyHolderName", True)
            End Set
        End Property

        <DataMember(Name:="IssueState", EmitDefaultValue:=False)> Private m_IssueState As String = String.Empty
        ''' <summary>
        ''' The issue state of the report
        ''' </summary>
        Public Property IssueState() As String
            Get
                Return Me.m_IssueState
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_IssueState, value, "IssueState", True)
            End Set
        End Property

        ''' <summary>
        ''' The address is one string, not split into parts, and any separators or line breaks the
        ''' caller puts in are kept as given.
        ''' </summary>
        <DataMember(Name:="PolicyHolderAddress", EmitDefaultValue:=False)> Private m_PolicyHolderAddress As String = String.Empty
        ''' <summary>
        ''' The Address of the Policy Holder.
        ''' </summary>
        Public Property PolicyHolderAddress() As String
            Get
                Return Me.m_PolicyHolderAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PolicyHolderAddress, value, "PolicyHolderAddress", True)
            End Set
        End Property

        <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)> Private m_PolicyEffectiveDate As String = String.Empty
        ''' <summary>
        ''' The effective date of the Policy.
        ''' </summary>
        Public Property PolicyEffectiveDate() As String
            Get
                Return Me.m_PolicyEffectiveDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PolicyEffectiveDate, value, "PolicyEffectiveDate", True)
            End Set
        End Property

        <DataMember(Name:="Requestor", EmitDefaultValue:=False)> Private m_Requestor As String = String.Empty
        ''' <summary>
        ''' The name of the party that requested this report.
        ''' </summary>
        Public Property Requestor() As String
            Get
                Return Me.m_Requestor
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Requestor, value, "Requestor", True)
            End Set
        End Property

        <DataMember(Name:="CycleType", EmitDefaultValue:=False)> Private m_CycleType As String = String.Empty
        ''' <summary>
        ''' The transaction type for the request.
        ''' </summary>
        Public Property CycleType() As String
            Get
                Return Me.m_CycleType
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_CycleType, value, "CycleType", True)
            End Set
        End Property

        <DataMember(Name:="ProducerName", EmitDefaultValue:=False)> Private m_ProducerName As String = String.Empty
        ''' <summary>
        ''' The Producer's Name
        ''' </summary>
        Public Property ProducerName() As String
            Get
                Return Me.m_ProducerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_ProducerName, value, "ProducerName", True)
            End Set
        End Property

        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> Private m_AgencyName As String = String.Empty
        ''' <summary>
        ''' The Agency Name
        ''' </summary>
        Public Property AgencyName() As String
            Get
                Return Me.m_AgencyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_AgencyName, value, "AgencyName", True)
            End Set
        End Property

        <DataMember(Name:="AgentNumber", EmitDefaultValue:=False)> Private m_AgentNumber As String = String.Empty
        ''' <summary>
        ''' The Agent Number
        ''' </summary>
        Public Property AgentNumber() As String
            Get
                Return Me.m_AgentNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_AgentNumber, value, "AgentNumber", True)
            End Set
        End Property

        <DataMember(Name:="RiskType", EmitDefaultValue:=False)> Private m_RiskType As String = String.Empty
        ''' <summary>
        ''' The Risk Type
        ''' </summary>
        Public Property RiskType() As String
            Get
                Return Me.m_RiskType
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_RiskType, value, "RiskType", True)
            End Set
        End Property

        <DataMember(Name:="PhoneNumber", EmitDefaultValue:=False)> Private m_PhoneNumber As String = String.Empty
        ''' <summary>
        ''' The home phone number
        ''' </summary>
        Public Property PhoneNumber() As String
            Get
                Return Me.m_PhoneNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_PhoneNumber, value, "PhoneNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' As with every string field here, a value made only of spaces does not survive
        ''' serialization. It is written as absent, and afterwards it is String.Empty both on the
        ''' object that was written and on the copy read back.
        ''' </summary>
        <DataMember(Name:="RVPGroup", EmitDefaultValue:=False)> Private m_RVPGroup As String = String.Empty
        ''' <summary>
        ''' The RVP Group
        ''' </summary>
        Public Property RVPGroup() As String
            Get
                Return Me.m_RVPGroup
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_RVPGroup, value, "RVPGroup", True)
            End Set
        End Property

        ''' <summary>
        ''' The score is text, so numeric comparison or sorting needs a conversion by the caller.
        ''' For example, "9" sorts after "10" as a string.
        ''' </summary>
        <DataMember(Name:="RVPScore", EmitDefaultValue:=False)> Private m_RVPScore As String = String.Empty
        ''' <summary>
        ''' The RVP Score
        ''' </summary>
        Public Property RVPScore() As String
            Get
                Return Me.m_RVPScore
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_RVPScore, value, "RVPScore", True)
            End Set
        End Property

        ''' <summary>
        ''' This field is Protected, unlike the private string fields, so derived classes can reach
        ''' it without the lazy getter. It has no initializer and none of the serialization
        ''' callbacks touch it. While it is Nothing, EmitDefaultValue:=False leaves the whole
        ''' AlertMessageRecords element out of the output.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AlertMessageRecords", EmitDefaultValue:=False)>
        Protected m_AlertMessageRecords As InsCollection(Of TransUnionRVPDriverSearchMessageRecord)
        ''' <summary>
        ''' The collection of the report Alert Message Records.
        ''' </summary>
        Public Property AlertMessageRecords() As InsCollection(Of TransUnionRVPDriverSearchMessageRecord)
            Get
                ' The collection is created on first read so callers can add items without a null
                ' check. As a side effect, merely reading this property before serializing turns
                ' an omitted element into an empty collection element in the output.
                If Me.m_AlertMessageRecords Is Nothing Then Me.m_AlertMessageRecords = New InsCollection(Of TransUnionRVPDriverSearchMessageRecord)()
                Return Me.m_AlertMessageRecords
            End Get
            Set(ByVal value As InsCollection(Of TransUnionRVPDriverSearchMessageRecord))
                ' This passes False as the last argument, where every string setter in this file
                ' passes True. Keep that difference when adding further collection properties.
                SetFieldValue(Of InsCollection(Of TransUnionRVPDriverSearchMessageRecord))(Me.m_AlertMessageRecords, value, "AlertMessageRecords", False)
            End Set
        End Property

        ''' <summary>
        ''' This follows the same lazy pattern as AlertMessageRecords. After deserialization the
        ''' field is Nothing if the element was absent, and it becomes an empty collection on the
        ''' first read of the property.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="InputDriverRecords", EmitDefaultValue:=False)>
        Protected m_InputDriverRecords As InsCollection(Of TransUnionRVPDriverSearchInputDriverRecord)
        ''' <summary>
        ''' The collection of the report Input Driver Records.
        ''' </summary>
        Public Property InputDriverRecords() As InsCollection(Of TransUnionRVPDriverSearchInputDriverRecord)
            Get
                If Me.m_InputDriverRecords Is Nothing Then Me.m_InputDriverRecords = New InsCollection(Of TransUnionRVPDriverSearchInputDriverRecord)()
                Return Me.m_InputDriverRecords
            End Get
            Set(ByVal value As InsCollection(Of TransUnionRVPDriverSearchInputDriverRecord))
                SetFieldValue(Of InsCollection(Of TransUnionRVPDriverSearchInputDriverRecord))(Me.m_InputDriverRecords, value, "InputDriverRecords", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="AdditionalDriverRecords", EmitDefaultValue:=False)>
        Protected m_AdditionalDriverRecords As InsCollection(Of TransUnionRVPDriverSearchAdditionalDriverRecord)
        ''' <summary>
        ''' The collection of the report Additional Driver Records.
        ''' </summary>
        Public Property AdditionalDriverRecords() As InsCollection(Of TransUnionRVPDriverSearchAdditionalDriverRecord)
            Get
                ' For a report with no additional drivers, this getter yields a new empty
                ' collection, so the empty case shows up as Count = 0 rather than as a null
                ' reference.
                If Me.m_AdditionalDriverRecords Is Nothing Then Me.m_AdditionalDriverRecords = New InsCollection(Of TransUnionRVPDriverSearchAdditionalDriverRecord)()
                Return Me.m_AdditionalDriverRecords
            End Get
            Set(ByVal value As InsCollection(Of TransUnionRVPDriverSearchAdditionalDriverRecord))
                SetFieldValue(Of InsCollection(Of TransUnionRVPDriverSearchAdditionalDriverRecord))(Me.m_AdditionalDriverRecords, value, "AdditionalDriverRecords", False)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' This runs before the object is written. Each string field that is Nothing, empty or
        ''' whitespace-only becomes Nothing, so EmitDefaultValue:=False omits it. For example, an
        ''' AgentNumber of "" or "   " produces no AgentNumber element, while "A1" is written as is.
        ''' Any new DataMember string field must be added here and to both methods below. Otherwise
        ''' a blank value of that field is written as an empty element, or is left as Nothing after
        ''' a round trip.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_AccountNumber) Then
                Me.m_AccountNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ReferenceNumber) Then
                Me.m_ReferenceNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_DateOfOrder) Then
                Me.m_DateOfOrder = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_DateOfReceipt) Then
                Me.m_DateOfReceipt = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then
                Me.m_PolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyHolderName) Then
                Me.m_PolicyHolderName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_IssueState) Then
                Me.m_IssueState = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyHolderAddress) Then
                Me.m_PolicyHolderAddress = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyEffectiveDate) Then
                Me.m_PolicyEffectiveDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Requestor) Then
                Me.m_Requestor = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_CycleType) Then
                Me.m_CycleType = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ProducerName) Then
                Me.m_ProducerName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_AgencyName) Then
                Me.m_AgencyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_AgentNumber) Then
                Me.m_AgentNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_RiskType) Then
                Me.m_RiskType = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PhoneNumber) Then
                Me.m_PhoneNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_RVPGroup) Then
                Me.m_RVPGroup = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_RVPScore) Then
                Me.m_RVPScore = Nothing
            End If
        End Sub
        ''' <summary>
        ''' This runs after the object has been written and undoes OnSerializingMethod, so the live
        ''' object again holds String.Empty instead of Nothing. It restores String.Empty, not the
        ''' original text, so a whitespace-only value is replaced on the source object too. If
        ''' writing fails partway, this method is not reached and the blanked fields stay Nothing.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_AccountNumber Is Nothing Then
                Me.m_AccountNumber = String.Empty
            End If
            If Me.m_ReferenceNumber Is Nothing Then
                Me.m_ReferenceNumber = String.Empty
            End If
            If Me.m_DateOfOrder Is Nothing Then
                Me.m_DateOfOrder = String.Empty
            End If
            If Me.m_DateOfReceipt Is Nothing Then
                Me.m_DateOfReceipt = String.Empty
            End If
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
            If Me.m_PolicyHolderName Is Nothing Then
                Me.m_PolicyHolderName = String.Empty
            End If
            If Me.m_IssueState Is Nothing Then
                Me.m_IssueState = String.Empty
            End If
            If Me.m_PolicyHolderAddress Is Nothing Then
                Me.m_PolicyHolderAddress = String.Empty
            End If
            If Me.m_PolicyEffectiveDate Is Nothing Then
                Me.m_PolicyEffectiveDate = String.Empty
            End If
            If Me.m_Requestor Is Nothing Then
                Me.m_Requestor = String.Empty
            End If
            If Me.m_CycleType Is Nothing Then
                Me.m_CycleType = String.Empty
            End If
            If Me.m_ProducerName Is Nothing Then
                Me.m_ProducerName = String.Empty
            End If
            If Me.m_AgencyName Is Nothing Then
                Me.m_AgencyName = String.Empty
            End If
            If Me.m_AgentNumber Is Nothing Then
                Me.m_AgentNumber = String.Empty
            End If
            If Me.m_RiskType Is Nothing Then
                Me.m_RiskType = String.Empty
            End If
            If Me.m_PhoneNumber Is Nothing Then
                Me.m_PhoneNumber = String.Empty
            End If
            If Me.m_RVPGroup Is Nothing Then
                Me.m_RVPGroup = String.Empty
            End If
            If Me.m_RVPScore Is Nothing Then
                Me.m_RVPScore = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' This runs after reading. Omitted elements leave their fields Nothing, because field
        ''' initializers do not run for deserialized objects, so each such field is set to
        ''' String.Empty here. A report read back therefore matches a new one for every field that
        ''' was blank when it was written.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_AccountNumber Is Nothing Then
                Me.m_AccountNumber = String.Empty
            End If
            If Me.m_ReferenceNumber Is Nothing Then
                Me.m_ReferenceNumber = String.Empty
            End If
            If Me.m_DateOfOrder Is Nothing Then
                Me.m_DateOfOrder = String.Empty
            End If
            If Me.m_DateOfReceipt Is Nothing Then
                Me.m_DateOfReceipt = String.Empty
            End If
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
            If Me.m_PolicyHolderName Is Nothing Then
                Me.m_PolicyHolderName = String.Empty
            End If
            If Me.m_IssueState Is Nothing Then
                Me.m_IssueState = String.Empty
            End If
            If Me.m_PolicyHolderAddress Is Nothing Then
                Me.m_PolicyHolderAddress = String.Empty
            End If
            If Me.m_PolicyEffectiveDate Is Nothing Then
                Me.m_PolicyEffectiveDate = String.Empty
            End If
            If Me.m_Requestor Is Nothing Then
                Me.m_Requestor = String.Empty
            End If
            If Me.m_CycleType Is Nothing Then
                Me.m_CycleType = String.Empty
            End If
            If Me.m_ProducerName Is Nothing Then
                Me.m_ProducerName = String.Empty
            End If
            If Me.m_AgencyName Is Nothing Then
                Me.m_AgencyName = String.Empty
            End If
            If Me.m_AgentNumber Is Nothing Then
                Me.m_AgentNumber = String.Empty
            End If
            If Me.m_RiskType Is Nothing Then
                Me.m_RiskType = String.Empty
            End If
            If Me.m_PhoneNumber Is Nothing Then
                Me.m_PhoneNumber = String.Empty
            End If
            If Me.m_RVPGroup Is Nothing Then
                Me.m_RVPGroup = String.Empty
            End If
            If Me.m_RVPScore Is Nothing Then
                Me.m_RVPScore = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' A past or present alert message.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransUnionRVPDriverSearchMessageRecord
        Inherits InsObject

#Region " Public Properties "

        ''' <summary>
        ''' None of the four data contracts in this file sets a Name, so each class name is itself
        ''' the serialized type name, and renaming a class changes what is written and expected on
        ''' reading. Each instance of this class is one item of the report's AlertMessageRecords
        ''' collection.
        ''' </summary>
        <DataMember(Name:="AlertMessage", EmitDefaultValue:=False)> Private m_AlertMessage As String = String.Empty
        ''' <summary>
        ''' The reported alert message
        ''' </summary>
        Public Property AlertMessage() As String
            Get
                Return Me.m_AlertMessage
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_AlertMessage, value, "AlertMessage", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' This applies the same three-step scheme as the report class, for its single field. An
        ''' alert whose message is blank is still written as an item of the collection, only without
        ''' an AlertMessage child.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_AlertMessage) Then
                Me.m_AlertMessage = Nothing
            End If
        End Sub
        ''' <summary>
        ''' This restores String.Empty after writing, so an alert that held "  " holds String.Empty
        ''' afterwards.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_AlertMessage Is Nothing Then
                Me.m_AlertMessage = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' An item read back without an AlertMessage element gets String.Empty here instead of
        ''' Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_AlertMessage Is Nothing Then
                Me.m_AlertMessage = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The reported information for the individuals named in the inquiry
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransUnionRVPDriverSearchInputDriverRecord
        Inherits InsObject

#Region " Public Properties "

        ''' <summary>
        ''' Values given in the inquiry (InputName, InputDOB, DLN, InputSSN) sit beside the values
        ''' the report returned (ReportedName, ReportedDOB, ReportedAddress). Nothing in this class
        ''' compares the two sides or requires any of them to be filled.
        ''' </summary>
        <DataMember(Name:="InputName", EmitDefaultValue:=False)> Private m_InputName As String = String.Empty
        ''' <summary>
        ''' The name the inquirer gave for the identity.
        ''' </summary>
        Public Property InputName() As String
            Get
                Return Me.m_InputName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_InputName, value, "InputName", True)
            End Set
        End Property

        <DataMember(Name:="InputDOB", EmitDefaultValue:=False)> Private m_InputDOB As String = String.Empty
        ''' <summary>
        ''' The date of the birth the inquirer gave for the identity.
        ''' </summary>
        Public Property InputDOB() As String
            Get
                Return Me.m_InputDOB
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_InputDOB, value, "InputDOB", True)
            End Set
        End Property

        ''' <summary>
        ''' The element name DLN also appears in TransUnionRVPDriverSearchAdditionalDriverRecord.
        ''' This does not clash, because each class is a separate data contract with its own
        ''' members.
        ''' </summary>
        <DataMember(Name:="DLN", EmitDefaultValue:=False)> Private m_DLN As String = String.Empty
        ''' <summary>
        ''' The driver license number the inquirer gave for the identity.
        ''' </summary>
        Public Property DLN() As String
            Get
                Return Me.m_DLN
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DLN, value, "DLN", True)
            End Set
        End Property

        <DataMember(Name:="InputSSN", EmitDefaultValue:=False)> Private m_InputSSN As String = String.Empty
        ''' <summary>
        ''' The social security number the inquirer gave for the identity.
        ''' </summary>
        Public Property InputSSN() As String
            Get
                Return Me.m_InputSSN
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_InputSSN, value, "InputSSN", True)
            End Set
        End Property

        <DataMember(Name:="ReportedName", EmitDefaultValue:=False)> Private m_ReportedName As String = String.Empty
        ''' <summary>
        ''' The name of the person actually reported in the report.
        ''' </summary>
        Public Property ReportedName() As String
            Get
                Return Me.m_ReportedName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_ReportedName, value, "ReportedName", True)
            End Set
        End Property

        <DataMember(Name:="ReportedDOB", EmitDefaultValue:=False)> Private m_ReportedDOB As String = String.Empty
        ''' <summary>
        ''' The date of birth of the reported person.
        ''' </summary>
        Public Property ReportedDOB() As String
            Get
                Return Me.m_ReportedDOB
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_ReportedDOB, value, "ReportedDOB", True)
            End Set
        End Property

        <DataMember(Name:="ReportedAddress", EmitDefaultValue:=False)> Private m_ReportedAddress As String = String.Empty
        ''' <summary>
        ''' The address of the reported person.
        ''' </summary>
        Public Property ReportedAddress() As String
            Get
                Return Me.m_ReportedAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_ReportedAddress, value, "ReportedAddress", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' This blanks all seven string fields before writing. A record whose fields are all blank
        ''' is still written as an item of InputDriverRecords, with no child elements.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_InputName) Then
                Me.m_InputName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_InputDOB) Then
                Me.m_InputDOB = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_DLN) Then
                Me.m_DLN = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_InputSSN) Then
                Me.m_InputSSN = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ReportedName) Then
                Me.m_ReportedName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ReportedDOB) Then
                Me.m_ReportedDOB = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ReportedAddress) Then
                Me.m_ReportedAddress = Nothing
            End If
        End Sub
        ''' <summary>
        ''' This puts String.Empty back into every field that OnSerializingMethod set to Nothing, so
        ''' callers never see the temporary Nothing values once writing has finished.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_InputName Is Nothing Then
                Me.m_InputName = String.Empty
            End If
            If Me.m_InputDOB Is Nothing Then
                Me.m_InputDOB = String.Empty
            End If
            If Me.m_DLN Is Nothing Then
                Me.m_DLN = String.Empty
            End If
            If Me.m_InputSSN Is Nothing Then
                Me.m_InputSSN = String.Empty
            End If
            If Me.m_ReportedName Is Nothing Then
                Me.m_ReportedName = String.Empty
            End If
            If Me.m_ReportedDOB Is Nothing Then
                Me.m_ReportedDOB = String.Empty
            End If
            If Me.m_ReportedAddress Is Nothing Then
                Me.m_ReportedAddress = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' This fills fields that were missing from the input. For example, an input driver record
        ''' read without a ReportedAddress element ends with ReportedAddress = String.Empty.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_InputName Is Nothing Then
                Me.m_InputName = String.Empty
            End If
            If Me.m_InputDOB Is Nothing Then
                Me.m_InputDOB = String.Empty
            End If
            If Me.m_DLN Is Nothing Then
                Me.m_DLN = String.Empty
            End If
            If Me.m_InputSSN Is Nothing Then
                Me.m_InputSSN = String.Empty
            End If
            If Me.m_ReportedName Is Nothing Then
                Me.m_ReportedName = String.Empty
            End If
            If Me.m_ReportedDOB Is Nothing Then
                Me.m_ReportedDOB = String.Empty
            End If
            If Me.m_ReportedAddress Is Nothing Then
                Me.m_ReportedAddress = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' An additional driver reported by the search
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TransUnionRVPDriverSearchAdditionalDriverRecord
        Inherits InsObject

#Region " Public Properties "

        ''' <summary>
        ''' All five values of an additional driver are text, DOB included, so any date comparison
        ''' needs parsing by the caller. The blank rules match the other classes in this file.
        ''' </summary>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Private m_DisplayName As String = String.Empty
        ''' <summary>
        ''' The name of the driver.
        ''' </summary>
        Public Property DisplayName() As String
            Get
                Return Me.m_DisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DisplayName, value, "DisplayName", True)
            End Set
        End Property

        <DataMember(Name:="Gender", EmitDefaultValue:=False)> Private m_Gender As String = String.Empty
        ''' <summary>
        ''' The gender of the driver.
        ''' </summary>
        Public Property Gender() As String
            Get
                Return Me.m_Gender
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_Gender, value, "Gender", True)
            End Set
        End Property

        <DataMember(Name:="DOB", EmitDefaultValue:=False)> Private m_DOB As String = String.Empty
        ''' <summary>
        ''' The Date of Birth of the driver.
        ''' </summary>
        Public Property DOB() As String
            Get
                Return Me.m_DOB
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DOB, value, "DOB", True)
            End Set
        End Property

        ''' <summary>
        ''' DLState and DLN are independent strings. Nothing here requires one to be set when the
        ''' other is.
        ''' </summary>
        <DataMember(Name:="DLState", EmitDefaultValue:=False)> Private m_DLState As String = String.Empty
        ''' <summary>
        ''' The License State of the driver.
        ''' </summary>
        Public Property DLState() As String
            Get
                Return Me.m_DLState
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DLState, value, "DLState", True)
            End Set
        End Property

        <DataMember(Name:="DLN", EmitDefaultValue:=False)> Private m_DLN As String = String.Empty
        ''' <summary>
        ''' The driver license number of the driver.
        ''' </summary>
        Public Property DLN() As String
            Get
                Return Me.m_DLN
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DLN, value, "DLN", True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Only blank members are dropped, not the record itself, so an additional driver with all
        ''' five fields blank is still written as an empty item of AdditionalDriverRecords.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_DisplayName) Then
                Me.m_DisplayName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Gender) Then
                Me.m_Gender = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_DOB) Then
                Me.m_DOB = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_DLState) Then
                Me.m_DLState = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_DLN) Then
                Me.m_DLN = Nothing
            End If
        End Sub
        ''' <summary>
        ''' This restores String.Empty for each field blanked before writing, leaving the object as
        ''' it was, apart from whitespace-only values, which are now empty.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_DisplayName Is Nothing Then
                Me.m_DisplayName = String.Empty
            End If
            If Me.m_Gender Is Nothing Then
                Me.m_Gender = String.Empty
            End If
            If Me.m_DOB Is Nothing Then
                Me.m_DOB = String.Empty
            End If
            If Me.m_DLState Is Nothing Then
                Me.m_DLState = String.Empty
            End If
            If Me.m_DLN Is Nothing Then
                Me.m_DLN = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Missing elements stay Nothing after reading because initializers are not run; this sets
        ''' each of the five fields to String.Empty.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_DisplayName Is Nothing Then
                Me.m_DisplayName = String.Empty
            End If
            If Me.m_Gender Is Nothing Then
                Me.m_Gender = String.Empty
            End If
            If Me.m_DOB Is Nothing Then
                Me.m_DOB = String.Empty
            End If
            If Me.m_DLState Is Nothing Then
                Me.m_DLState = String.Empty
            End If
            If Me.m_DLN Is Nothing Then
                Me.m_DLN = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
