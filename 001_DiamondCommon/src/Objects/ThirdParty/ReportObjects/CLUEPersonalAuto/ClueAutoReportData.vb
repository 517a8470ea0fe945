' Holds one report as a tree of section objects and collections, built on InsObject. Every setter
' goes through the inherited SetFieldValue with the property's name. The getters for Recap,
' SearchRequest, PreparedBySection and the six collections create an empty value on first read, so
' they never return Nothing. GeneralReportInfo and AdditionalInformation return Nothing until they
' are assigned. Children registers all eleven members by name, each with a getter and a setter
' delegate, on top of the base class's children. Three serialization callbacks keep PolicyNumber
' as String.Empty in memory, while a blank value can be left out when written.
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Newtonsoft.Json

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

    <Serializable()> _
    Public Class ClueAutoReportData
        Inherits InsObject
#Region " Properties "
        ''' <summary>
        ''' Starts as String.Empty rather than Nothing, and the serialization callbacks below
        ''' restore that state after every write and read.
        ''' </summary>
        <DataMember(Name:="PolicyNumber",EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                ' This is the only setter in the class that passes True as the last argument;
                ' every other setter here passes False.
                SetFieldValue(Of String)(m_PolicyNumber, value, NameOf(PolicyNumber), True)
            End Set
        End Property

        ''' <summary>
        ''' The attribute asks for a zero id to be omitted when written, so an id of 0 and an absent
        ''' id look the same in the output.
        ''' </summary>
        <DataMember(Name:="ThirdPartyReportOrderTypeId", EmitDefaultValue:= False)> Private m_ThirdPartyReportOrderTypeId As Int32
        Public Property ThirdPartyReportOrderTypeId() As Int32
            Get
                Return m_ThirdPartyReportOrderTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ThirdPartyReportOrderTypeId, value, NameOf(ThirdPartyReportOrderTypeId), False)
            End Set
        End Property

        ''' <summary>
        ''' Not created lazily: the getter returns Nothing until a value is assigned, so callers
        ''' must check before using it.
        ''' </summary>
        <DataMember(Name:="GeneralReportInfo", EmitDefaultValue:=False)> Private m_GeneralReportInfo As GeneralReportInfo
        Public Property GeneralReportInfo() As GeneralReportInfo
            Get
                Return m_GeneralReportInfo
            End Get
            Set(ByVal value As GeneralReportInfo)
                SetFieldValue(Of GeneralReportInfo)(m_GeneralReportInfo, value, NameOf(GeneralReportInfo), False)
            End Set
        End Property

        <DataMember(Name:= "Recap", EmitDefaultValue:= False)> Private m_Recap As RecapDataItem
        Public Property Recap() As RecapDataItem
            Get
                ' The first read builds an empty section directly, not through SetFieldValue, and
                ' calls ResetIsChanged on it before returning it; later reads return that same
                ' instance.
                If m_Recap Is Nothing Then
                    m_Recap = New RecapDataItem()
                    m_Recap.ResetIsChanged()
                End If
                Return m_Recap
            End Get
            Set

                ' Uses VB's implicit value parameter but otherwise works the same as the other
                ' setters.
                SetFieldValue(Of RecapDataItem)(m_Recap, value, NameOf(Recap), False)
            End Set
        End Property

        <DataMember(Name:="SearchRequest", EmitDefaultValue:=False)> Private m_SearchRequest As SearchRequestDataItem
        Public Property SearchRequest() As SearchRequestDataItem
            Get
                ' Same lazy pattern as Recap: one empty item is created on first read, with
                ' ResetIsChanged called on it.
                If m_SearchRequest Is Nothing Then
                    m_SearchRequest = New SearchRequestDataItem()
                    m_SearchRequest.ResetIsChanged()
                End If
                Return m_SearchRequest
            End Get
            Set(ByVal value As SearchRequestDataItem)

                SetFieldValue(Of SearchRequestDataItem)(m_SearchRequest, value, NameOf(SearchRequest), False)
            End Set
        End Property

        <DataMember(Name:="ReportedClaimHistories", EmitDefaultValue:=False)> Private m_ReportedClaimHistories As InsCollection(Of ReportedClaimHistory)
        Public Property ReportedClaimHistories() As InsCollection(Of ReportedClaimHistory)
            Get
                ' Collections are also created on first read, but unlike the single-item sections,
                ' no ResetIsChanged call follows.
                If m_ReportedClaimHistories Is Nothing Then m_ReportedClaimHistories = New InsCollection(Of ReportedClaimHistory)
                Return m_ReportedClaimHistories
            End Get
            Set(ByVal value As InsCollection(Of ReportedClaimHistory))
                SetFieldValue(Of InsCollection(Of ReportedClaimHistory))(m_ReportedClaimHistories, value, NameOf(ReportedClaimHistories), False)
            End Set
        End Property

        <DataMember(Name:="VehicleSearchResults", EmitDefaultValue:=False)> Private m_VehicleSearchResults As InsCollection(Of VehicleSearchResult)
        Public Property VehicleSearchResults() As InsCollection(Of VehicleSearchResult)
            Get
                If m_VehicleSearchResults Is Nothing Then m_VehicleSearchResults = New InsCollection(Of VehicleSearchResult)
                Return m_VehicleSearchResults
            End Get
            Set(ByVal value As InsCollection(Of VehicleSearchResult))
                SetFieldValue(Of InsCollection(Of VehicleSearchResult))(m_VehicleSearchResults, value, NameOf(VehicleSearchResults), False)
            End Set
        End Property

        <DataMember(Name:="PossibleRelatedClaims", EmitDefaultValue:=False)> Private m_PossibleRelatedClaims As InsCollection(Of PossibleRelatedClaim)
        Public Property PossibleRelatedClaims() As InsCollection(Of PossibleRelatedClaim)
            Get
                If m_PossibleRelatedClaims Is Nothing Then m_PossibleRelatedClaims = New InsCollection(Of PossibleRelatedClaim)
                Return m_PossibleRelatedClaims
            End Get
            Set(ByVal value As InsCollection(Of PossibleRelatedClaim))
                SetFieldValue(Of InsCollection(Of PossibleRelatedClaim))(m_PossibleRelatedClaims, value, NameOf(PossibleRelatedClaims), False)
            End Set
        End Property

        <DataMember(Name:="PreparedBySection", EmitDefaultValue:=False)> Private m_PreparedBySection As PreparedBySection
        Public Property PreparedBySection() As PreparedBySection
            Get
                ' Same lazy creation and ResetIsChanged step as Recap and SearchRequest.
                If m_PreparedBySection Is Nothing Then
                    m_PreparedBySection = New PreparedBySection()
                    m_PreparedBySection.ResetIsChanged()
                End If
                Return m_PreparedBySection
            End Get
            Set(ByVal value As PreparedBySection)
                SetFieldValue(Of PreparedBySection)(m_PreparedBySection, value, NameOf(PreparedBySection), False)
            End Set
        End Property

        <DataMember(Name:="PossibleAdditionalDrivers", EmitDefaultValue:=False)> Private m_PossibleAdditionalDrivers As InsCollection(Of AdditionalDriver)
        Public Property PossibleAdditionalDrivers() As InsCollection(Of AdditionalDriver)
            Get
                If m_PossibleAdditionalDrivers Is Nothing Then m_PossibleAdditionalDrivers = New InsCollection(Of AdditionalDriver)
                Return m_PossibleAdditionalDrivers
            End Get
            Set(ByVal value As InsCollection(Of AdditionalDriver))
                SetFieldValue(Of InsCollection(Of AdditionalDriver))(m_PossibleAdditionalDrivers, value, NameOf(PossibleAdditionalDrivers), False)
            End Set
        End Property

        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)> Private m_Vehicles As InsCollection(Of Vehicle)
        Public Property Vehicles() As InsCollection(Of Vehicle)
            Get
                If m_Vehicles Is Nothing Then m_Vehicles = New InsCollection(Of Vehicle)
                Return m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of Vehicle))
                SetFieldValue(Of InsCollection(Of Vehicle))(m_Vehicles, value, NameOf(Vehicles), False)
            End Set
        End Property

        <DataMember(Name:="Messages", EmitDefaultValue:=False)> Private m_Messages As InsCollection(Of Messages)
        Public Property Messages() As InsCollection(Of Messages)
            Get
                If m_Messages Is Nothing Then m_Messages = New InsCollection(Of Messages)
                Return m_Messages
            End Get
            Set(ByVal value As InsCollection(Of Messages))
                SetFieldValue(Of InsCollection(Of Messages))(m_Messages, value, NameOf(Messages), False)
            End Set
        End Property

        <DataMember(Name:="AdditionalInformation", EmitDefaultValue:=False)> Private m_AdditionalInformation As AdditionalInformation
        Public Property AdditionalInformation() As AdditionalInformation
            Get
                ' Like GeneralReportInfo, this can return Nothing, because the getter never
                ' creates a default.
                Return m_AdditionalInformation
            End Get
            Set(ByVal value As AdditionalInformation)
                SetFieldValue(Of AdditionalInformation)(m_AdditionalInformation, value, NameOf(AdditionalInformation), False)
            End Set
        End Property

        ''' <summary>
        ''' The registry is built once and cached. Because it is marked NonSerialized, it is not
        ''' written, and after a load it starts as Nothing and is rebuilt on the next access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of ClueAutoReportData)
        Public Overloads Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Wraps MyBase.Children so the base entries are kept. Each Add pairs a member
                    ' name with lambdas that go through the public properties, so a read triggers
                    ' the lazy creation above and a write runs SetFieldValue.
                    m_Children = New Children(Of ClueAutoReportData)(MyBase.Children)
                    m_Children.Add(Of GeneralReportInfo)(NameOf(GeneralReportInfo), Function(x) x.GeneralReportInfo, Sub(x, y) x.GeneralReportInfo = y)
                    m_Children.Add(Of RecapDataItem)(NameOf(Recap), Function(x) x.Recap, Sub(x, y) x.Recap = y)
                    m_Children.Add(Of SearchRequestDataItem)(NameOf(SearchRequest), Function(x) x.SearchRequest, Sub(x, y) x.SearchRequest = y)
                    m_Children.Add(Of InsCollection(Of ReportedClaimHistory))(NameOf(ReportedClaimHistories), Function(x) x.ReportedClaimHistories, Sub(x, y) x.ReportedClaimHistories = y)
                    m_Children.Add(Of InsCollection(Of VehicleSearchResult))(NameOf(VehicleSearchResults), Function(x) x.VehicleSearchResults, Sub(x, y) x.VehicleSearchResults = y)
                    m_Children.Add(Of InsCollection(Of PossibleRelatedClaim))(NameOf(PossibleRelatedClaims), Function(x) x.PossibleRelatedClaims, Sub(x, y) x.PossibleRelatedClaims = y)
                    m_Children.Add(Of PreparedBySection)(NameOf(PreparedBySection), Function(x) x.PreparedBySection, Sub(x, y) x.PreparedBySection = y)
                    m_Children.Add(Of InsCollection(Of AdditionalDriver))(NameOf(PossibleAdditionalDrivers), Function(x) x.PossibleAdditionalDrivers, Sub(x, y) x.PossibleAdditionalDrivers = y)
                    m_Children.Add(Of InsCollection(Of Vehicle))(NameOf(Vehicles), Function(x) x.Vehicles, Sub(x, y) x.Vehicles = y)
                    m_Children.Add(Of InsCollection(Of Messages))(NameOf(Messages), Function(x) x.Messages, Sub(x, y) x.Messages = y)
                    m_Children.Add(Of AdditionalInformation)(NameOf(AdditionalInformation), Function(x) x.AdditionalInformation, Sub(x, y) x.AdditionalInformation = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Framework "

        ''' <summary>
        ''' Runs just before writing: an empty or whitespace-only PolicyNumber is turned into
        ''' Nothing so it counts as a default value that can be left out.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Runs after writing and puts Nothing back to String.Empty. A PolicyNumber of three
            ' spaces therefore becomes Nothing during the write and String.Empty here, so the
            ' spaces are gone from this object.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' If the field comes back as Nothing, as it can when the member was missing from the
            ' input, it is reset to String.Empty so the getter keeps returning a non-null string.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty

        End Sub


#End Region

    End Class

End Namespace
