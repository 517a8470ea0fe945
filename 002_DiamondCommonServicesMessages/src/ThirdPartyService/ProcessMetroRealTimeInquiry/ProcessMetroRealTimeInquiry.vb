' Defines the data contracts for a real-time inquiry message. The request carries claim, company
' and requester ids plus an order inquiry object. The response returns an inquiry acknowledgement
' and three collections: transmissions, reports and report attachment links. Request and Response
' wrap the data classes as message contracts through the generic base classes. The response's
' collection properties create an empty collection on first read, so callers can add to or loop
' over them without a null check even when the message left them out.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessMetroRealTimeInquiry

    ''' <summary>
    ''' The data-specific class representing a request for the ProcessMetroRealTimeInquiry message 
    ''' that should be processed by the ThirdPartyService.
    ''' This is the class that client applications should use to populate the request properties.
    ''' Request-specific header info should be populated in the RequestDataBase class.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Class Members "
        ''' <summary>
        ''' Each Integer id is left out of the message when it is 0, its default, so a receiver
        ''' reads 0 whether the caller set 0 or never set it.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        <DataMember(Name:="RequesterUserId", EmitDefaultValue:=False)> Private m_RequesterUserId As Integer
        ''' <summary>
        ''' Sent under the element name MetroRequest, not the field or property name. Renaming the
        ''' property does not change the message, but changing Name does.
        ''' </summary>
        <DataMember(Name:="MetroRequest", EmitDefaultValue:=False)> Private m_MetroOrderInquiry As Objects.ThirdParty.Metro.MetroOrderInquiry
#End Region

#Region " Public Interface "
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set
                m_ClaimControlId = Value
            End Set
        End Property
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set
                m_CompanyId = Value
            End Set
        End Property
        Public Property RequesterUserId() As Integer
            Get
                Return m_RequesterUserId
            End Get
            Set
                m_RequesterUserId = Value
            End Set
        End Property
        Public Property MetroOrderInquiry() As Objects.ThirdParty.Metro.MetroOrderInquiry
            Get
                Return m_MetroOrderInquiry
            End Get
            Set
                m_MetroOrderInquiry = Value
            End Set
        End Property
#End Region

    End Class


    ''' <summary>
    ''' The data-specific class representing a response from the ProcessMetroRealTimeInquiry message 
    ''' that is processed by the ThirdPartyService.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Class Members "
        ''' <summary>
        ''' Written as MetroAck. A null acknowledgement is omitted and nothing here creates one, so
        ''' it can be Nothing after reading.
        ''' </summary>
        <DataMember(Name:="MetroAck", EmitDefaultValue:=False)> Private m_MetroInquiryAcknowledgement As Objects.ThirdParty.Metro.MetroInquiryAcknowledgement
        ''' <summary>
        ''' Omitted when Nothing, so a response with no transmissions can arrive without this
        ''' element, and the field stays Nothing after reading until the getter fills it.
        ''' </summary>
        <DataMember(Name:="MetroTransmissions", EmitDefaultValue:=False)> Private m_MetroTransmissions As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)
        <DataMember(Name:="MetroTransmissionReports", EmitDefaultValue:=False)> Private m_MetroTransmissionReports As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)
        <DataMember(Name:="MetroTransmissionReportAttachments", EmitDefaultValue:=False)> Private m_MetroTransmissionReportAttachments As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReportAttachmentLink)
#End Region

#Region " Public Interface "
        Public Property MetroInquiryAcknowledgement() As Objects.ThirdParty.Metro.MetroInquiryAcknowledgement
            Get
                Return m_MetroInquiryAcknowledgement
            End Get
            Set
                m_MetroInquiryAcknowledgement = Value
            End Set
        End Property
        Public Property MetroTransmissions() As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)
            Get
                ' Creates the empty collection on first read and stores it, so later reads return
                ' the same instance. Once created it is no longer Nothing, so it is no longer
                ' omitted on the next serialization.
                If m_MetroTransmissions Is Nothing Then m_MetroTransmissions = New Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)
                Return m_MetroTransmissions
            End Get
            Set
                m_MetroTransmissions = Value
            End Set
        End Property
        Public Property MetroTransmissionReports() As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)
            Get
                ' Same first-read creation as MetroTransmissions, for the report collection.
                If m_MetroTransmissionReports Is Nothing Then m_MetroTransmissionReports = New Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)
                Return m_MetroTransmissionReports
            End Get
            Set
                m_MetroTransmissionReports = Value
            End Set
        End Property
        Public Property MetroTransmissionReportAttachments() As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReportAttachmentLink)
            Get
                ' Same first-read creation for the attachment links. The setter can still store
                ' Nothing, which the next read replaces with a new empty collection.
                If m_MetroTransmissionReportAttachments Is Nothing Then m_MetroTransmissionReportAttachments = New Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReportAttachmentLink)
                Return m_MetroTransmissionReportAttachments
            End Get
            Set
                m_MetroTransmissionReportAttachments = Value
            End Set
        End Property
#End Region

#Region " Serialization "
        ''' <summary>
        ''' All three callbacks are empty, so collection defaults come only from the property
        ''' getters, not from deserialization.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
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
    ''' The service-specific class representing a request instance that should be processed by the ThirdPartyService.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessMetroRealTimeInquiry.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The service-specific class representing a response instance that is returned by the ThirdPartyService for the corresponding request.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessMetroRealTimeInquiry.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
