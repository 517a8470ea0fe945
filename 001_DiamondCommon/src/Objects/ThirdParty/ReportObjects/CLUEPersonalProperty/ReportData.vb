' Aggregates one report: a policy number, a general report, a search request, two collections of
' reported claim history, and additional-information and inquiry-history sections. Each child
' object or collection is created on the first read of its property, so the getters never return
' Nothing. A newly created single child object (not a collection) has ResetIsChanged called before
' it is returned. Children registers every child with a name, a getter and a setter over these
' same properties; it is built once and cached in a field that is not serialized. The
' serialization hooks cover PolicyNumber only.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalProperty

    ''' <summary>
    ''' Report Data
    ''' </summary>
    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class ReportData
        Inherits InsObject

        ''' <summary>
        ''' This is the only string field in the class, and the only one handled by the
        ''' serialization hooks at the end.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Private m_PolicyNumber As String = String.Empty

        ''' <summary>
        ''' General Report Information
        ''' </summary>
        <DataMember(Name:="GeneralReport", EmitDefaultValue:=False)> _
        Private m_GeneralReport As GeneralReport

        ''' <summary>
        ''' Like the other child fields, this stays Nothing until its property is read or set,
        ''' including after deserialization of a stream that omitted it.
        ''' </summary>
        <DataMember(Name:="SearchRequest", EmitDefaultValue:=False)> _
        Private m_SearchRequest As SearchRequest

        ''' <summary>
        ''' Additional Information
        ''' </summary>
        <DataMember(Name:="AdditionalInformation", EmitDefaultValue:=False)> _
        Private m_AdditionalInformation As AdditionalInformation

        ''' <summary>
        ''' Inquiry History
        ''' </summary>
        <DataMember(Name:="InquiryHistory", EmitDefaultValue:=False)> _
        Private m_InquiryHistory As InquiryHistory

        ''' <summary>
        ''' Has no DataMember and is marked NonSerialized, so neither serializer writes it; a
        ''' deserialized ReportData rebuilds it on the next Children read.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of ReportData)


        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                ' Passes True as the last argument, while the child-object and collection setters
                ' below pass False.
                SetFieldValue(Me.m_PolicyNumber, Value, NameOf(PolicyNumber), True)
            End Set
        End Property

        ''' <summary>
        ''' General Report Information
        ''' </summary>
        Public Property GeneralReport() As GeneralReport
            Get
                ' A child that was left out of the stream because it was Nothing comes back as
                ' Nothing and is created here on first read.
                If Me.m_GeneralReport Is Nothing Then
                    Me.m_GeneralReport = New GeneralReport()
                    Me.m_GeneralReport.ResetIsChanged() ' prevent pre-population from dirtying object
                End If
                Return Me.m_GeneralReport
            End Get
            Set(ByVal Value As GeneralReport)
                SetFieldValue(Me.m_GeneralReport, Value, NameOf(GeneralReport), False)
            End Set
        End Property

        Public Property SearchRequest() As SearchRequest
            Get
                ' Same lazy creation as GeneralReport, so SearchRequest string fields start as
                ' String.Empty from that class's initializers.
                If Me.m_SearchRequest Is Nothing Then
                    Me.m_SearchRequest = New SearchRequest()
                    Me.m_SearchRequest.ResetIsChanged() ' prevent pre-population from dirtying object
                End If
                Return Me.m_SearchRequest
            End Get
            Set(ByVal Value As SearchRequest)
                SetFieldValue(Me.m_SearchRequest, Value, NameOf(SearchRequest), False)
            End Set
        End Property


#Region " Units "

        ''' <summary>
        ''' Protected, unlike the other fields, so derived classes can reach the collection directly
        ''' without going through the lazy getter.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RCHForRisk", EmitDefaultValue:=False)>
        Protected m_RCHForRisk As InsCollection(Of ReportedClaimHistoryForRisk)
        ''' <summary>
        ''' Report Claim History For Risk
        ''' </summary>
        Public Property RCHForRisk() As InsCollection(Of ReportedClaimHistoryForRisk)
            Get
                ' Unlike the single child objects, a newly created collection gets no
                ' ResetIsChanged call.
                If m_RCHForRisk Is Nothing Then m_RCHForRisk = New InsCollection(Of ReportedClaimHistoryForRisk)
                Return m_RCHForRisk
            End Get
            Set(ByVal Value As InsCollection(Of ReportedClaimHistoryForRisk))
                SetFieldValue(Me.m_RCHForRisk, Value, NameOf(RCHForRisk), False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RCHForSubject", EmitDefaultValue:=False)>
        Protected m_RCHForSubject As InsCollection(Of ReportedClaimHistoryForSubject)
        ''' <summary>
        ''' Report Claim History For Subject
        ''' </summary>
        Public Property RCHForSubject() As InsCollection(Of ReportedClaimHistoryForSubject)
            Get
                ' An empty collection is created on first read; with EmitDefaultValue:=False, only
                ' a Nothing field is omitted, so once created an empty collection may still be
                ' written.
                If m_RCHForSubject Is Nothing Then m_RCHForSubject = New InsCollection(Of ReportedClaimHistoryForSubject)
                Return m_RCHForSubject
            End Get
            Set(ByVal Value As InsCollection(Of ReportedClaimHistoryForSubject))
                SetFieldValue(Me.m_RCHForSubject, Value, NameOf(RCHForSubject), False)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Additional Information
        ''' </summary>
        Public Property AdditionalInformation() As AdditionalInformation
            Get
                ' The new AdditionalInformation starts with DataLine as String.Empty from its own
                ' field initializer.
                If Me.m_AdditionalInformation Is Nothing Then
                    Me.m_AdditionalInformation = New AdditionalInformation()
                    Me.m_AdditionalInformation.ResetIsChanged() ' prevent pre-population from dirtying object
                End If
                Return Me.m_AdditionalInformation
            End Get
            Set(ByVal Value As AdditionalInformation)
                SetFieldValue(Me.m_AdditionalInformation, Value, NameOf(AdditionalInformation), False)
            End Set
        End Property

        ''' <summary>
        ''' Inquiry History
        ''' </summary>
        Public Property InquiryHistory() As InquiryHistory
            Get
                ' Lazily created in the same way as AdditionalInformation, so a report read from a
                ' stream without this section still returns an object.
                If Me.m_InquiryHistory Is Nothing Then
                    Me.m_InquiryHistory = New InquiryHistory()
                    Me.m_InquiryHistory.ResetIsChanged() ' prevent pre-population from dirtying object
                End If
                Return Me.m_InquiryHistory
            End Get
            Set(ByVal Value As InquiryHistory)
                SetFieldValue(Me.m_InquiryHistory, Value, NameOf(InquiryHistory), False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get
                ' The registry is created only once; later reads return the cached instance, so
                ' the registrations below run a single time per object.
                If m_Children Is Nothing Then
                    ' Seeds the registry with MyBase.Children, then registers this class's six
                    ' children, each with a name, a getter lambda and a setter lambda.
                    m_Children = New Children(Of ReportData)(MyBase.Children)

                    ' Getters go through the properties, so reading a child through the registry
                    ' creates it if it is Nothing, the same as a direct property read.
                    Me.m_Children.Add(Of GeneralReport)(NameOf(GeneralReport), Function(x) x.GeneralReport, Sub(x, y) x.GeneralReport = y)

                    Me.m_Children.Add(Of SearchRequest)(NameOf(SearchRequest), Function(x) x.SearchRequest, Sub(x, y) x.SearchRequest = y)

                    ' Claim History For Risk
                    Me.m_Children.Add(Of InsCollection(Of [ReportedClaimHistoryForRisk]))(NameOf(RCHForRisk), Function(x) x.RCHForRisk, Sub(x, y) x.RCHForRisk = y)

                    ' Claim History For Subject
                    Me.m_Children.Add(Of InsCollection(Of [ReportedClaimHistoryForSubject]))(NameOf(RCHForSubject), Function(x) x.RCHForSubject, Sub(x, y) x.RCHForSubject = y)

                    Me.m_Children.Add(Of AdditionalInformation)(NameOf(AdditionalInformation), Function(x) x.AdditionalInformation, Sub(x, y) x.AdditionalInformation = y)

                    ' Every name comes from NameOf, so each registered name matches its property,
                    ' including the short names RCHForRisk and RCHForSubject.
                    Me.m_Children.Add(Of InquiryHistory)(NameOf(InquiryHistory), Function(x) x.InquiryHistory, Sub(x, y) x.InquiryHistory = y)

                End If
                Return m_Children
            End Get
        End Property


        ''' <summary>
        ''' A PolicyNumber of "" or "  " becomes Nothing so the member is omitted; child objects and
        ''' collections are not touched here.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so the live object keeps a non-Nothing
        ''' PolicyNumber.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Covers a stream without PolicyNumber, where the field would otherwise remain Nothing
            ' because initializers do not run on deserialization.
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
        End Sub

    End Class

End Namespace
