' Asks for the report listings of one client, optionally narrowed by per-product filters, and
' returns the listings split by report kind along with the caller's report permissions.
' RequestData holds the client id plus two filter collections whose items, ReportFilter and
' RelationshipFilter, each pair a ProductType with a list of integer ids. ResponseData returns
' four listing collections (MVR, CLUE auto, CLUE property and NCF) and six Boolean permission
' flags. Every collection and list here is exposed read-only and created on first read, so callers
' fill them by adding items rather than assigning them.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.ThirdPartyService
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadReportListingForClientId
    ''' <summary>
    ''' The KnownType attributes let the serializer recognise ReportFilter and RelationshipFilter
    ''' items inside the two filter collections.
    ''' </summary>
    <DataContract(), KnownType(GetType(ReportFilter)), KnownType(GetType(RelationshipFilter))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A client id of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Private m_ClientId As Integer
        ''' <summary>
        ''' The serializer writes these fields directly; when an element is absent from the message,
        ''' the field stays Nothing until a getter first reads it.
        ''' </summary>
        <DataMember(Name:="ReportFilters", EmitDefaultValue:=False)>
        Private m_ReportFilters As InsCollection(Of ReportFilter)
        <DataMember(Name:="RelationshipFilters", EmitDefaultValue:=False)>
        Private m_RelationshipFilters As InsCollection(Of RelationshipFilter)

        Public Property ClientId() As Integer
            Get
                Return Me.m_ClientId
            End Get
            Set(value As Integer)
                Me.m_ClientId = value
            End Set
        End Property

        ''' <summary>
        ''' Never returns Nothing, because the first read creates an empty collection. A collection
        ''' that was never read is omitted from the message, while one that was read but left empty
        ''' is written as an empty element.
        ''' </summary>
        Public ReadOnly Property ReportFilters() As InsCollection(Of ReportFilter)
            Get
                If (Me.m_ReportFilters Is Nothing) Then Me.m_ReportFilters = New InsCollection(Of ReportFilter)()
                Return Me.m_ReportFilters
            End Get
        End Property
        ''' <summary>
        ''' Uses the same lazy creation as ReportFilters, so adding through RelationshipFilters
        ''' works on a new request without first creating the collection.
        ''' </summary>
        Public ReadOnly Property RelationshipFilters() As InsCollection(Of RelationshipFilter)
            Get
                If (Me.m_RelationshipFilters Is Nothing) Then Me.m_RelationshipFilters = New InsCollection(Of RelationshipFilter)()
                Return Me.m_RelationshipFilters
            End Get
        End Property

#Region " Object to Serialize List to or from string "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Pairs one ProductType with a list of LOB category ids for the request's ReportFilters
    ''' collection.
    ''' </summary>
    <DataContract()>
    Public Class ReportFilter
        Inherits InsObject

        <DataMember(Name:="ProductType", EmitDefaultValue:=False)>
        Private m_ProductType As Enums.ThirdParty.ChoicePoint.ProductType

        Public Property ProductType() As Enums.ThirdParty.ChoicePoint.ProductType
            Get
                Return Me.m_ProductType
            End Get
            Set(value As Enums.ThirdParty.ChoicePoint.ProductType)
                Me.m_ProductType = value
            End Set
        End Property

        ''' <summary>
        ''' Created empty on first read, so the ParamArray constructor and other callers can add ids
        ''' without a null check.
        ''' </summary>
        Public ReadOnly Property LOBCategoryIds() As System.Collections.Generic.List(Of Integer)
            Get
                If (Me.m_LOBCategoryIds Is Nothing) Then Me.m_LOBCategoryIds = New System.Collections.Generic.List(Of Integer)()
                Return Me.m_LOBCategoryIds
            End Get
        End Property

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Builds the filter in one call: New ReportFilter(3, 7) runs the parameterless
        ''' constructor, then adds 3 and 7 in that order, leaving ProductType at its default. A call
        ''' with no arguments binds to the parameterless overload. Passing Nothing as the array
        ''' makes AddRange throw ArgumentNullException.
        ''' </summary>
        Public Sub New(ParamArray lobCategories As Integer())
            Me.New()
            Me.LOBCategoryIds.AddRange(lobCategories)
        End Sub

        ''' <summary>
        ''' The field is declared after the members that use it, which VB allows; the DataMember
        ''' name LOBCategoryIds is what crosses the wire.
        ''' </summary>
        <DataMember(Name:="LOBCategoryIds", EmitDefaultValue:=False)>
        Private m_LOBCategoryIds As System.Collections.Generic.List(Of Integer)
    End Class
    ''' <summary>
    ''' Mirrors ReportFilter, pairing a ProductType with relationship type ids for the request's
    ''' RelationshipFilters collection.
    ''' </summary>
    <DataContract()>
    Public Class RelationshipFilter
        Inherits InsObject

        <DataMember(Name:="ProductType", EmitDefaultValue:=False)>
        Private m_ProductType As Enums.ThirdParty.ChoicePoint.ProductType

        Public Property ProductType() As Enums.ThirdParty.ChoicePoint.ProductType
            Get
                Return Me.m_ProductType
            End Get
            Set(value As Enums.ThirdParty.ChoicePoint.ProductType)
                Me.m_ProductType = value
            End Set
        End Property

        Public ReadOnly Property RelationshipTypeIds() As System.Collections.Generic.List(Of Integer)
            Get
                If (Me.m_RelationshipTypeIds Is Nothing) Then Me.m_RelationshipTypeIds = New System.Collections.Generic.List(Of Integer)()
                Return Me.m_RelationshipTypeIds
            End Get
        End Property

        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' New RelationshipFilter(1, 2) yields RelationshipTypeIds {1, 2} with ProductType at its
        ''' default, the same pattern as the ReportFilter constructor.
        ''' </summary>
        Public Sub New(ParamArray relationshipTypes As Integer())
            Me.New()
            Me.RelationshipTypeIds.AddRange(relationshipTypes)
        End Sub

        <DataMember(Name:="RelationshipTypeIds", EmitDefaultValue:=False)>
        Private m_RelationshipTypeIds As System.Collections.Generic.List(Of Integer)
    End Class

    ''' <summary>
    ''' KnownType lets ReportListingItem instances be read into the four listing collections.
    ''' </summary>
    <DataContract(), KnownType(GetType(ReportListingItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Each listing collection is a separate DataMember, so a report kind whose collection was
        ''' never read is simply absent from the response.
        ''' </summary>
        <DataMember(Name:="MVRReportListings", EmitDefaultValue:=False)>
        Private m_MVRReportListings As InsCollection(Of ReportListingItem)
        <DataMember(Name:="ClueAutoReportListings", EmitDefaultValue:=False)>
        Private m_ClueAutoReportListings As InsCollection(Of ReportListingItem)
        <DataMember(Name:="CluePropReportListings", EmitDefaultValue:=False)>
        Private m_CluePropReportListings As InsCollection(Of ReportListingItem)
        <DataMember(Name:="NCFReportListings", EmitDefaultValue:=False)>
        Private m_NCFReportListings As InsCollection(Of ReportListingItem)
        ''' <summary>
        ''' With EmitDefaultValue False, a False flag is not written at all. The receiver sees the
        ''' missing element as False, so only permissions set to True appear in the message.
        ''' </summary>
        <DataMember(Name:="UserCanViewReport", EmitDefaultValue:=False)>
        Private m_UserCanViewReport As Boolean
        <DataMember(Name:="UserCanOrderReport", EmitDefaultValue:=False)>
        Private m_UserCanOrderReport As Boolean
        <DataMember(Name:="UserCanOrderForcedReport", EmitDefaultValue:=False)>
        Private m_UserCanOrderForcedReport As Boolean
        <DataMember(Name:="UserCanViewRawData", EmitDefaultValue:=False)>
        Private m_UserCanViewRawData As Boolean
        <DataMember(Name:="UserCanDeleteReport", EmitDefaultValue:=False)>
        Private m_UserCanDeleteReport As Boolean
        <DataMember(Name:="UserCanPrintReport", EmitDefaultValue:=False)>
        Private m_UserCanPrintReport As Boolean

        ''' <summary>
        ''' Creates the collection on first read so it is never Nothing; the other three listing
        ''' properties below work the same way.
        ''' </summary>
        Public ReadOnly Property MVRReportListings() As InsCollection(Of ReportListingItem)
            Get
                If ((Me.m_MVRReportListings Is Nothing)) Then
                    Me.m_MVRReportListings = New InsCollection(Of ReportListingItem)()
                End If
                Return Me.m_MVRReportListings
            End Get
        End Property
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
        Public ReadOnly Property NCFReportListings() As InsCollection(Of ReportListingItem)
            Get
                If ((Me.m_NCFReportListings Is Nothing)) Then
                    Me.m_NCFReportListings = New InsCollection(Of ReportListingItem)()
                End If
                Return Me.m_NCFReportListings
            End Get
        End Property

        ''' <summary>
        ''' The permission flags are plain read-write pairs with no checks, so whatever the service
        ''' sets is what the client receives.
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
        Public Property UserCanPrintReport() As Boolean
            Get
                Return Me.m_UserCanPrintReport
            End Get
            Set(value As Boolean)
                Me.m_UserCanPrintReport = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer does not run this constructor when it reads a message, so the listing
        ''' fields can arrive as Nothing and rely on the lazy getters.
        ''' </summary>
        Sub New()
            MyBase.New
        End Sub

#Region " Object to Serialize List to or from string "
        ''' <summary>
        ''' These hooks run around each serialization and deserialization and leave the fields as
        ''' they are.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' The wrapper names fix the element names of the message bodies, so they must match on both
    ''' the service and the client.
    ''' </summary>
    <MessageContract(WrapperName:="LoadReportListingForClientId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="LoadReportListingForClientId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
