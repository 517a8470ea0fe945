Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessMetroReports

    ''' <summary>
    ''' The data-specific class representing a request for the ProcessMetroReport message 
    ''' that should be processed by the ThirdPartyService.
    ''' This is the class that client applications should use to populate the request properties.
    ''' Request-specific header info should be populated in the RequestDataBase class.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Class Members "
        ''' <summary>
        ''' An Integer id of 0 is omitted and reads back as 0, so 0 and unset look the same to the
        ''' service.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        <DataMember(Name:="RequesterUserId", EmitDefaultValue:=False)> Private m_RequesterUserId As Integer
        ''' <summary>
        ''' This uses the same wire name, "MetroRequest", as the inquiry message, but the type here
        ''' is MetroRequestMain. The name only has to match within this RequestData contract.
        ''' </summary>
        <DataMember(Name:="MetroRequest", EmitDefaultValue:=False)> Private m_MetroRequest As Objects.ThirdParty.Metro.MetroRequestMain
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
        Public Property MetroRequest() As Objects.ThirdParty.Metro.MetroRequestMain
            Get
                Return m_MetroRequest
            End Get
            Set
                m_MetroRequest = Value
            End Set
        End Property
#End Region

    End Class


    ''' <summary>
    ''' The data-specific class representing a response from the ProcessMetroReports message 
    ''' that is processed by the ThirdPartyService.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region " Private Class Members "
        ''' <summary>
        ''' Here "MetroAck" carries a MetroRequestAcknowledgement, exposed as OrderAcknowledgement.
        ''' The wire name must stay as it is for existing callers.
        ''' </summary>
        <DataMember(Name:="MetroAck", EmitDefaultValue:=False)> Private m_OrderAcknowledgement As Objects.ThirdParty.Metro.MetroRequestAcknowledgement
        <DataMember(Name:="MetroTransmissions", EmitDefaultValue:=False)> Private m_MetroTransmissions As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)
        <DataMember(Name:="MetroTransmissionReports", EmitDefaultValue:=False)> Private m_MetroTransmissionReports As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)
#End Region

#Region " Public Interface "
        Public Property OrderAcknowledgement() As Objects.ThirdParty.Metro.MetroRequestAcknowledgement
            Get
                Return m_OrderAcknowledgement
            End Get
            Set
                m_OrderAcknowledgement = Value
            End Set
        End Property
        ''' <summary>
        ''' The getter fills in an empty collection on first read and never returns Nothing. Whether
        ''' an empty collection is written depends on whether this getter ran before serialization,
        ''' since the serializer reads the field.
        ''' </summary>
        Public Property MetroTransmissions() As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)
            Get
                If m_MetroTransmissions Is Nothing Then m_MetroTransmissions = New Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmission)
                Return m_MetroTransmissions
            End Get
            Set
                m_MetroTransmissions = Value
            End Set
        End Property
        Public Property MetroTransmissionReports() As Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)
            Get
                If m_MetroTransmissionReports Is Nothing Then m_MetroTransmissionReports = New Objects.InsCollection(Of Objects.ThirdParty.Metro.MetroTransmissionReport)
                Return m_MetroTransmissionReports
            End Get
            Set
                m_MetroTransmissionReports = Value
            End Set
        End Property
#End Region

#Region " Serialization "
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
    <MessageContract(WrapperName:="ProcessMetroReports.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The service-specific class representing a response instance that is returned by the ThirdPartyService for the corresponding request.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessMetroReports.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
