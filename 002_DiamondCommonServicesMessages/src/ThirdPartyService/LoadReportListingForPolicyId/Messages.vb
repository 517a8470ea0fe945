Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ThirdPartyService
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects

Namespace ThirdPartyService.LoadReportListingForPolicyId
    ''' <summary>
    ''' A zero PolicyId is not written and arrives as zero.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The explicit DataMember name fixes the wire element, so renaming the field or property
        ''' leaves the contract unchanged, while changing this string breaks callers that send
        ''' PolicyId.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        ''' <summary>
        ''' Stores any value as given, including zero or negatives, with no checking on either side
        ''' of the wire.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This is the same listing layout as the client-id response, but it has no print permission
    ''' flag.
    ''' </summary>
    <DataContract(), KnownType(GetType(ReportListingItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Collections are omitted when Nothing and rebuilt empty by the getters, since the
        ''' serializer bypasses constructors.
        ''' </summary>
        <DataMember(Name:="MVRReportListings", EmitDefaultValue:=False)>
        Private m_MVRReportListings As InsCollection(Of ReportListingItem)
        ''' <summary>
        ''' The four listing fields share one pattern: an explicit wire name, omission when Nothing,
        ''' and a lazily allocating getter. A new report kind needs all three to match.
        ''' </summary>
        <DataMember(Name:="ClueAutoReportListings", EmitDefaultValue:=False)>
        Private m_ClueAutoReportListings As InsCollection(Of ReportListingItem)
        <DataMember(Name:="CluePropReportListings", EmitDefaultValue:=False)>
        Private m_CluePropReportListings As InsCollection(Of ReportListingItem)
        <DataMember(Name:="NCFReportListings", EmitDefaultValue:=False)>
        Private m_NCFReportListings As InsCollection(Of ReportListingItem)
        ''' <summary>
        ''' Permission flags are omitted when False, so an absent flag reads as False.
        ''' </summary>
        <DataMember(Name:="UserCanViewReport", EmitDefaultValue:=False)>
        Private m_UserCanViewReport As Boolean
        ''' <summary>
        ''' Because an absent flag reads as False, a receiver cannot tell a denied permission from
        ''' one the sender never set, so every flag defaults to denial.
        ''' </summary>
        <DataMember(Name:="UserCanOrderReport", EmitDefaultValue:=False)>
        Private m_UserCanOrderReport As Boolean
        <DataMember(Name:="UserCanOrderForcedReport", EmitDefaultValue:=False)>
        Private m_UserCanOrderForcedReport As Boolean
        <DataMember(Name:="UserCanViewRawData", EmitDefaultValue:=False)>
        Private m_UserCanViewRawData As Boolean
        <DataMember(Name:="UserCanDeleteReport", EmitDefaultValue:=False)>
        Private m_UserCanDeleteReport As Boolean

        ''' <summary>
        ''' Reading a getter on the sending side allocates the collection, which is then sent as an
        ''' empty element instead of being left out.
        ''' </summary>
        Public ReadOnly Property MVRReportListings() As InsCollection(Of ReportListingItem)
            Get
                ' A receiver that got no element for this list holds Nothing in the field until
                ' the first read through the property, so code inside the class should read the
                ' property, not the field.
                If ((Me.m_MVRReportListings Is Nothing)) Then
                    Me.m_MVRReportListings = New InsCollection(Of ReportListingItem)()
                End If
                ' The same instance is returned on every later read, so items added to it are what
                ' gets serialized.
                Return Me.m_MVRReportListings
            End Get
        End Property
        ''' <summary>
        ''' Reading this getter does not allocate the other lists; each is created only when its own
        ''' property is read.
        ''' </summary>
        Public ReadOnly Property ClueAutoReportListings() As InsCollection(Of ReportListingItem)
            Get
                If ((Me.m_ClueAutoReportListings Is Nothing)) Then
                    Me.m_ClueAutoReportListings = New InsCollection(Of ReportListingItem)()
                End If
                Return Me.m_ClueAutoReportListings
            End Get
        End Property
        Public ReadOnly Property CluePropReportListings() As InsCollection(Of ReportListingItem)
            Get
                If ((Me.m_CluePropReportListings Is Nothing)) Then
                    Me.m_CluePropReportListings = New InsCollection(Of ReportListingItem)()
                End If
                Return Me.m_CluePropReportListings
            End Get
        End Property
        ''' <summary>
        ''' Reading all four getters before sending writes four empty elements rather than none,
        ''' which changes the message size but not what the receiver reads.
        ''' </summary>
        Public ReadOnly Property NCFReportListings() As InsCollection(Of ReportListingItem)
            Get
                If ((Me.m_NCFReportListings Is Nothing)) Then
                    Me.m_NCFReportListings = New InsCollection(Of ReportListingItem)()
                End If
                Return Me.m_NCFReportListings
            End Get
        End Property

        ''' <summary>
        ''' Setting False removes the element from the outgoing message entirely, rather than
        ''' sending an explicit False.
        ''' </summary>
        Public Property UserCanViewReport() As Boolean
            Get
                Return Me.m_UserCanViewReport
            End Get
            Set(value As Boolean)
                Me.m_UserCanViewReport = value
            End Set
        End Property
        Public Property UserCanOrderReport() As Boolean
            Get
                Return Me.m_UserCanOrderReport
            End Get
            Set(value As Boolean)
                Me.m_UserCanOrderReport = value
            End Set
        End Property
        Public Property UserCanOrderForcedReport() As Boolean
            Get
                Return Me.m_UserCanOrderForcedReport
            End Get
            Set(value As Boolean)
                Me.m_UserCanOrderForcedReport = value
            End Set
        End Property
        Public Property UserCanViewRawData() As Boolean
            Get
                Return Me.m_UserCanViewRawData
            End Get
            Set(value As Boolean)
                Me.m_UserCanViewRawData = value
            End Set
        End Property
        Public Property UserCanDeleteReport() As Boolean
            Get
                Return Me.m_UserCanDeleteReport
            End Get
            Set(value As Boolean)
                Me.m_UserCanDeleteReport = value
            End Set
        End Property

        ''' <summary>
        ''' Deserialization does not call this constructor, so nothing that must hold after a round
        ''' trip can rely on it.
        ''' </summary>
        Sub New()
            ' Runs only for objects built in code, after the base constructor, and sets no members
            ' here.
            MyBase.New
        End Sub

#Region " Object to Serialize List to or from string "
        ''' <summary>
        ''' The serializer calls the method marked OnSerializing before writing members, after any
        ''' getter reads by the sender have already allocated collections.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        ''' <summary>
        ''' OnDeserialized runs after every member has been read and before the object reaches the
        ''' caller. It is where state normally set by the skipped constructor could be restored.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the message body, so it must stay identical on
    ''' client and service.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReportListingForPolicyId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    ''' <summary>
    ''' Pairs ResponseData with the wrapper name that clients expect to unwrap for this operation.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReportListingForPolicyId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
