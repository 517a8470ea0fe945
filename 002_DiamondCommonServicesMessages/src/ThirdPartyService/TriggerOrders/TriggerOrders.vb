' Defines the WCF request and response messages for third-party trigger orders. RequestData
' carries a policy image, a policy id and image number, a trigger order type, a SystemGenerated
' flag and a collection of ReportRequestItem entries. Each ReportRequestItem holds one product
' type together with its search flags, id filters, age bounds and an IP address. ResponseData
' returns a collection of ReportResponseItem with reload flags, plus an optional policy image.
' Request and Response bind the data classes through RequestBase and ResponseBase under the
' wrapper names TriggerOrders.Request and TriggerOrders.Response. Every data member uses
' EmitDefaultValue:=False, so 0, False and Nothing are left off the wire, and the lazy collection
' getters and the IPAddress callbacks turn missing values back into empty ones.
Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Collections.Generic
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums.Web

Namespace ThirdPartyService.TriggerOrders

    ''' -----------------------------------------------------------------------------
    ''' 
    ''' Class	: RequestData
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <exclude />
    ''' 
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        '---------------------------------------------------------------------------
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Diamond.Common.Objects.Policy.Image

        ''' <summary>
        ''' A PolicyId of 0 is the Integer default, so EmitDefaultValue:=False leaves it out of the
        ''' message and the receiver reads 0 again; an unset id and an id of 0 cannot be told apart.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

        ''' <summary>
        ''' Same rule as PolicyId: a PolicyImageNum of 0 is not written and arrives as 0.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer

        '---------------------------------------------------------------------------
        <DataMember(Name:="ThirdPartyTriggerOrderType", EmitDefaultValue:=False)> Private m_ThirdPartyTriggerOrderType As Integer = 0

        '---------------------------------------------------------------------------
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean = True

        '---------------------------------------------------------------------------
        <DataMember(Name:="ReportRequests", EmitDefaultValue:=False)> Private m_ReportRequests As InsCollection(Of ReportRequestItem)

        '---------------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                ' Unlike ReportRequests, this getter creates nothing, so PolicyImage is Nothing
                ' whenever the sender did not set one and callers must check before use.
                Return m_PolicyImage
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property ThirdPartyTriggerOrderType() As Int32
            Get
                ' The property is typed Int32 and the field Integer, which are the same type in
                ' VB. Each ReportRequestItem also carries its own ThirdPartyTriggerOrderType, and
                ' nothing in these classes copies one value into the other.
                Return m_ThirdPartyTriggerOrderType
            End Get
            Set(ByVal value As Int32)
                m_ThirdPartyTriggerOrderType = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property SystemGenerated() As Boolean
            Get
                ' The field starts as True, so True is sent and False is the omitted default. For
                ' example, a sender sets False and EmitDefaultValue:=False drops it. On the
                ' receiving side the data contract serializer does not run field initializers, so
                ' the field stays at the Boolean default False and the value survives the trip.
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property ReportRequests() As InsCollection(Of ReportRequestItem)
            Get
                ' After deserialization, a request sent with no items leaves the field Nothing,
                ' and so does a Nothing passed to the setter; this check replaces it with an empty
                ' collection so callers can iterate or add without a null test.
                If (m_ReportRequests Is Nothing) Then
                    m_ReportRequests = New InsCollection(Of ReportRequestItem)
                End If
                ' The created collection is kept in the field, so a later serialization of this
                ' object sends an empty collection instead of omitting the member.
                Return m_ReportRequests
            End Get
            Set(ByVal value As InsCollection(Of ReportRequestItem))
                ' Nothing is accepted here; the next Get then creates a new empty collection, not
                ' the one held before.
                m_ReportRequests = value
            End Set
        End Property

    End Class
  

    ''' -----------------------------------------------------------------------------
    ''' 
    ''' Class	: ReportRequestItem
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <exclude />
    ''' 
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <DataContract()> _
    <KnownType(GetType(RouteType))> _
    Public Class ReportRequestItem
        Inherits InsObject

        '---------------------------------------------------------------------------
        <DataMember(Name:="ProductType", EmitDefaultValue:=False)> Private m_ProductType As Integer = 0

        '---------------------------------------------------------------------------
        <DataMember(Name:="AdditionalDriverDiscoverySearch", EmitDefaultValue:=False)> Private m_AdditionalDriverDiscoverySearch As Boolean
        ''' <summary>
        ''' ADDOnlySearch is stored and sent on its own, and no code in this class links it to
        ''' AdditionalDriverDiscoverySearch. Either flag is omitted from the message when it is
        ''' False.
        ''' </summary>
        <DataMember(Name:="ADDOnlySearch", EmitDefaultValue:=False)> Private m_ADDOnlySearch As Boolean

        '---------------------------------------------------------------------------
        <DataMember(Name:="IncludeCurrentCarrier", EmitDefaultValue:=False)> Private m_IncludeCurrentCarrier As Boolean

        '---------------------------------------------------------------------------
        <DataMember(Name:="BatchOrder", EmitDefaultValue:=False)> Private m_BatchOrder As Boolean

        '---------------------------------------------------------------------------
        <DataMember(Name:="MinDays", EmitDefaultValue:=False)> Private m_MinDays As Int32 = 0

        '---------------------------------------------------------------------------
        <DataMember(Name:="RelationshipTypeIds", EmitDefaultValue:=False)> Private m_RelationshipTypeIds As New List(Of Int32)

        '---------------------------------------------------------------------------
        <DataMember(Name:="DriverExcludeTypeIds", EmitDefaultValue:=False)> Private m_DriverExcludeTypeIds As New List(Of Int32)

        '---------------------------------------------------------------------------
        <DataMember(Name:="OperatorExcludeTypeIds", EmitDefaultValue:=False)> Private m_OperatorExcludeTypeIds As New List(Of Int32)

        '---------------------------------------------------------------------------
        <DataMember(Name:="MinSubjectAge", EmitDefaultValue:=False)> Private m_MinSubjectAge As Int32 = 0

        '---------------------------------------------------------------------------
        <DataMember(Name:="MaxSubjectAge", EmitDefaultValue:=False)> Private m_MaxSubjectAge As Int32 = 0

        '---------------------------------------------------------------------------
        <DataMember(Name:="LicenseStatusIds", EmitDefaultValue:=False)> Private m_LicenseStatusIds As New List(Of Int32)

        '---------------------------------------------------------------------------
        <DataMember(Name:="IncludeCarFax", EmitDefaultValue:=False)> Private m_IncludeCarFax As Boolean

        '---------------------------------------------------------------------------
        <DataMember(Name:="NameAddressSourceTypeId", EmitDefaultValue:=False)> Private m_NameAddressSourceIds As New List(Of Int32)

        '---------------------------------------------------------------------------
        <DataMember(Name:="SambaSafetyViolationHistoryPeriodType", EmitDefaultValue:=False)> Private m_SambaSafetyViolationHistoryPeriodType As Int32 = 0

        '---------------------------------------------------------------------------
        <DataMember(Name:="ThirdPartyTriggerOrderType", EmitDefaultValue:=False)> Private m_ThirdPartyTriggerOrderType As Int32 = 0
        '---------------------------------------------------------------------------
        <DataMember(Name:="RouteType", EmitDefaultValue:=False)> Private m_RouteType As RouteType

        ''' <summary>
        ''' These auto-properties carry DataMember without a Name, so the property name is the wire
        ''' name and renaming one changes the message contract.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property ReturnMessages() As Boolean
        ''' <summary>
        ''' Arrays get no lazy getter, unlike the List members, so SpecificDriverNumbers is Nothing
        ''' when it is not sent; an empty array is still a non-null value and is written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property SpecificDriverNumbers() As Int32()
        ''' <summary>
        ''' SpecificVehicleNumbers follows the same rules as SpecificDriverNumbers.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property SpecificVehicleNumbers() As Int32()

        '---------------------------------------------------------------------------
        <DataMember(Name:="IPAddress", EmitDefaultValue:=False)> Private m_IPAddress As String = String.Empty

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Before writing, an empty or whitespace-only address is turned into Nothing so
            ' EmitDefaultValue:=False leaves the member out. For example, "  " is not sent at all,
            ' while any non-blank string is sent as it is.
            If String.IsNullOrWhiteSpace(m_IPAddress) Then
                m_IPAddress = Nothing
            End If
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Once writing is done, a Nothing left by OnSerializingMethod is set back to
            ' String.Empty on the sending object. The original blank text is not restored, so an
            ' IPAddress of "  " reads as "" after this object has been serialized.
            If m_IPAddress Is Nothing Then
                m_IPAddress = String.Empty
            End If
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A message without this member leaves the field Nothing, because the serializer skips
            ' the String.Empty initializer; this restores String.Empty, so receivers see the same
            ' value that a newly constructed item has.
            If m_IPAddress Is Nothing Then
                m_IPAddress = String.Empty
            End If
        End Sub

        '-----------------------------------------------------------------------
        Public Property ProductType() As Integer
            Get
                Return m_ProductType
            End Get
            Set(ByVal value As Integer)
                m_ProductType = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property AdditionalDriverDiscoverySearch() As Boolean
            Get
                Return m_AdditionalDriverDiscoverySearch
            End Get
            Set(ByVal value As Boolean)
                m_AdditionalDriverDiscoverySearch = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property ADDOnlySearch() As Boolean
            Get
                Return m_ADDOnlySearch
            End Get
            Set(ByVal value As Boolean)
                m_ADDOnlySearch = value
            End Set
        End Property

        '-------------------------------------------------------------------
        Public Property IncludeCurrentCarrier() As Boolean
            Get
                Return m_IncludeCurrentCarrier
            End Get
            Set(ByVal value As Boolean)
                m_IncludeCurrentCarrier = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property BatchOrder() As Boolean
            Get
                Return m_BatchOrder
            End Get
            Set(ByVal value As Boolean)
                m_BatchOrder = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property MinDays() As Int32
            Get
                ' A MinDays of 0 is both the field's start value and the omitted default, so the
                ' receiver cannot tell 0 from a value that was never sent.
                Return m_MinDays
            End Get
            Set(ByVal value As Int32)
                m_MinDays = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property RelationshipTypeIds() As List(Of Int32)
            Get
                ' The field initializer gives each new item an empty list, but deserialization
                ' skips initializers, so an item sent without this member arrives with Nothing.
                ' This check, repeated in the other List getters, restores an empty list on first
                ' read.
                If m_RelationshipTypeIds Is Nothing Then
                    m_RelationshipTypeIds = New List(Of Int32)
                End If
                ' Returns the stored list itself, so callers add and remove ids in place rather
                ' than on a copy.
                Return m_RelationshipTypeIds
            End Get
            Set(ByVal value As List(Of Int32))
                m_RelationshipTypeIds = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property DriverExcludeTypeIds() As List(Of Int32)
            Get
                ' Same lazy creation as RelationshipTypeIds, which also covers a Nothing set
                ' through the property.
                If m_DriverExcludeTypeIds Is Nothing Then
                    m_DriverExcludeTypeIds = New List(Of Int32)
                End If
                Return m_DriverExcludeTypeIds
            End Get
            Set(ByVal value As List(Of Int32))
                m_DriverExcludeTypeIds = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property OperatorExcludeTypeIds() As List(Of Int32)
            Get
                ' Same lazy creation as RelationshipTypeIds.
                If m_OperatorExcludeTypeIds Is Nothing Then
                    m_OperatorExcludeTypeIds = New List(Of Int32)
                End If
                Return m_OperatorExcludeTypeIds
            End Get
            Set(ByVal value As List(Of Int32))
                m_OperatorExcludeTypeIds = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property MinSubjectAge() As Int32
            Get
                ' The age bounds are plain Int32 values stored as given; 0 is their default and is
                ' not written, so an unset bound and a bound of 0 arrive the same.
                Return m_MinSubjectAge
            End Get
            Set(ByVal value As Int32)
                m_MinSubjectAge = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property MaxSubjectAge() As Int32
            Get
                Return m_MaxSubjectAge
            End Get
            Set(ByVal value As Int32)
                m_MaxSubjectAge = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property LicenseStatusIds() As List(Of Int32)
            Get
                ' Same lazy creation as RelationshipTypeIds.
                If m_LicenseStatusIds Is Nothing Then
                    m_LicenseStatusIds = New List(Of Int32)
                End If
                Return m_LicenseStatusIds
            End Get
            Set(ByVal value As List(Of Int32))
                m_LicenseStatusIds = value
            End Set
        End Property

        '-------------------------------------------------------------------
        Public Property IncludeCarFax() As Boolean
            Get
                Return m_IncludeCarFax
            End Get
            Set(ByVal value As Boolean)
                m_IncludeCarFax = value
            End Set
        End Property

        '-----------------------------------------------------------------------	
        Public Property NameAddressSourceIds() As List(Of Int32)
            Get
                ' The backing field is written under the element name NameAddressSourceTypeId, not
                ' NameAddressSourceIds. Renaming the property leaves the message unchanged, but
                ' changing that Name string changes the contract for every peer.
                If m_NameAddressSourceIds Is Nothing Then
                    m_NameAddressSourceIds = New List(Of Int32)
                End If
                Return m_NameAddressSourceIds
            End Get
            Set(ByVal value As List(Of Int32))
                m_NameAddressSourceIds = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property SambaSafetyViolationHistoryPeriodType() As Int32
            Get
                Return m_SambaSafetyViolationHistoryPeriodType
            End Get
            Set(ByVal value As Int32)
                m_SambaSafetyViolationHistoryPeriodType = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property ThirdPartyTriggerOrderType() As Int32
            Get
                ' This per-item value is separate from RequestData.ThirdPartyTriggerOrderType,
                ' even though both use the same wire name within their own types.
                Return m_ThirdPartyTriggerOrderType
            End Get
            Set(ByVal value As Int32)
                m_ThirdPartyTriggerOrderType = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property RouteType() As RouteType
            Get
                ' RouteType is also registered through KnownType on the class, which lets the
                ' serializer resolve the type of this member.
                Return m_RouteType
            End Get
            Set(ByVal value As RouteType)
                m_RouteType = value
            End Set
        End Property

        '---------------------------------------------------------------------------
        Public Property IPAddress() As String
            Get
                ' After construction, and after any serialization callback, the field holds
                ' String.Empty rather than Nothing. A Nothing stored through the setter is
                ' returned as it is until the next callback runs.
                Return m_IPAddress
            End Get
            Set(ByVal value As String)
                m_IPAddress = value
            End Set
        End Property

    End Class

    ''' -----------------------------------------------------------------------------
    ''' 
    ''' Class	: ResponseData
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <exclude />
    ''' 
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        '---------------------------------------------------------------------------
        <DataMember(Name:="ReportResponse", EmitDefaultValue:=False)> Private m_ReportResponse As InsCollection(Of ReportResponseItem)
        ''' <summary>
        ''' As in the request, PolicyImage has no lazy getter and is Nothing when it is not sent.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Diamond.Common.Objects.Policy.Image

        '---------------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

        '-----------------------------------------------------------------------
        Public Property ReportResponse() As InsCollection(Of ReportResponseItem)
            Get
                ' Same lazy creation as RequestData.ReportRequests: a response with no items, or a
                ' Nothing set here, yields an empty collection. That collection is then kept and
                ' written on any later serialization.
                If m_ReportResponse Is Nothing Then
                    m_ReportResponse = New InsCollection(Of ReportResponseItem)()
                End If
                Return m_ReportResponse
            End Get
            Set(ByVal value As InsCollection(Of ReportResponseItem))
                m_ReportResponse = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

    End Class

    ''' -----------------------------------------------------------------------------
    ''' 
    ''' Class	: ReportResponseItem
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <exclude />
    ''' 
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <DataContract()> _
    Public Class ReportResponseItem
        Inherits InsObject

        '---------------------------------------------------------------------------
        <DataMember(Name:="ProductType", EmitDefaultValue:=False)> Private m_ProductType As Integer = 0

        '---------------------------------------------------------------------------
        <DataMember(Name:="ReLoadData", EmitDefaultValue:=False)> Private m_ReLoadData As Boolean = False

        '---------------------------------------------------------------------------
        <DataMember(Name:="ReLoadPolicyLevelLossHistory", EmitDefaultValue:=False)> Private m_ReLoadPolicyLevelLossHistory As Boolean = False

        '---------------------------------------------------------------------------
        <DataMember(Name:="ReLoadRiskLevelLossHistory", EmitDefaultValue:=False)> Private m_ReLoadRiskLevelLossHistory As Boolean = False

        '-----------------------------------------------------------------------
        Public Property ProductType() As Integer
            Get
                Return m_ProductType
            End Get
            Set(ByVal value As Integer)
                m_ProductType = value
            End Set
        End Property


        '-----------------------------------------------------------------------
        Public Property ReLoadData() As Boolean
            Get
                ' All three ReLoad flags start as False, which is also the value omitted from the
                ' message, so only True flags appear on the wire and a missing flag reads as
                ' False.
                Return m_ReLoadData
            End Get
            Set(ByVal value As Boolean)
                m_ReLoadData = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property ReLoadPolicyLevelLossHistory() As Boolean
            Get
                Return m_ReLoadPolicyLevelLossHistory
            End Get
            Set(ByVal value As Boolean)
                m_ReLoadPolicyLevelLossHistory = value
            End Set
        End Property

        '-----------------------------------------------------------------------
        Public Property ReLoadRiskLevelLossHistory() As Boolean
            Get
                Return m_ReLoadRiskLevelLossHistory
            End Get
            Set(ByVal value As Boolean)
                m_ReLoadRiskLevelLossHistory = value
            End Set
        End Property

    End Class


    ''' -----------------------------------------------------------------------------
    ''' 
    ''' Class	: Request
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="TriggerOrders.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        '-----------------------------------------------------------------------
        Public Sub New()
            ' RequestData reaches this message through the RequestBase type argument; the class
            ' itself adds only the wrapper name TriggerOrders.Request.
            MyBase.New()
        End Sub

    End Class

    ''' -----------------------------------------------------------------------------
    ''' 
    ''' Class	: Response
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <MessageContract(WrapperName:="TriggerOrders.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        '-----------------------------------------------------------------------
        Public Sub New()
            ' Likewise, ResponseData comes through the ResponseBase type argument, under the
            ' wrapper name TriggerOrders.Response.
            MyBase.New()
        End Sub

    End Class

End Namespace
