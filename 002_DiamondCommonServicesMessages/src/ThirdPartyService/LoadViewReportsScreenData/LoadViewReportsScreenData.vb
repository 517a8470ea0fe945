' Defines the WCF message pair that loads data for a reports screen: the request carries a policy
' image and a flag for including deleted reports, and the response returns a collection of
' ReportItem objects. The response collection is created lazily, so callers reading ReportItems do
' not get Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.LoadViewReportsScreenData

#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Objects.Policy.Image
        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = Value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted on the wire, so the receiver sees False both when it was sent and when
        ''' it was absent.
        ''' </summary>
        <DataMember(Name:="ViewDeletedReports", EmitDefaultValue:=False)> Private m_ViewDeletedReports As Boolean
        Public Property ViewDeletedReports As Boolean
            Get
                Return m_ViewDeletedReports
            End Get
            Set(value As Boolean)
                m_ViewDeletedReports = Value
            End Set
        End Property

    End Class

#End Region

#Region " Response "

    ''' <summary>
    ''' KnownType registers ReportItem with the serializer for this contract, so the item type held
    ''' in ReportItems can be resolved when reading and writing.
    ''' </summary>
    <DataContract(), KnownType(GetType(Services.Messages.ThirdPartyService.ReportsScreen.ReportItem))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        <DataMember(Name:="ReportItems", EmitDefaultValue:=False)> Private m_ReportItems As Objects.InsCollection(Of Services.Messages.ThirdPartyService.ReportsScreen.ReportItem)

        Public Property ReportItems As Objects.InsCollection(Of Services.Messages.ThirdPartyService.ReportsScreen.ReportItem)
            Get
                ' Lazy getter: the first read of an unset field creates an empty collection and
                ' stores it, so later reads return that same instance; reading it before
                ' serialization means an empty collection is sent instead of the element being
                ' omitted.
                If Not (m_ReportItems Is Nothing) Then Return m_ReportItems

                m_ReportItems = New Objects.InsCollection(Of Services.Messages.ThirdPartyService.ReportsScreen.ReportItem)()
                Return m_ReportItems
            End Get
            Set(value As Objects.InsCollection(Of Services.Messages.ThirdPartyService.ReportsScreen.ReportItem))
                ' Assigning Nothing is allowed; the next get replaces it with a new empty
                ' collection.
                m_ReportItems = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

#End Region

#Region " Request & Response "

    <MessageContract(WrapperName:="LoadViewReportsScreenData.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of LoadViewReportsScreenData.RequestData)

    End Class

    <MessageContract(WrapperName:="LoadViewReportsScreenData.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of LoadViewReportsScreenData.ResponseData)

    End Class

#End Region

End Namespace
