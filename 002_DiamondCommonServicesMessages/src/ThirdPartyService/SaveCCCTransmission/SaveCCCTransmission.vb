Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.SaveCCCTransmission

    ''' <summary>
    ''' The data-specific class representing a request for the SaveCCCTransmission message 
    ''' that should be processed by the ThirdPartyService.
    ''' This is the class that client applications should use to populate the request properties.
    ''' Request-specific header info should be populated in the RequestDataBase class.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Class Members "
        ''' <summary>
        ''' Both compress flags are written only when True. An omitted flag reads as False.
        ''' </summary>
        <DataMember(Name:="CompressImportXML", EmitDefaultValue:=False)> Private m_CompressImportXML As Boolean
        <DataMember(Name:="CompressExportXML", EmitDefaultValue:=False)> Private m_CompressExportXML As Boolean
        ''' <summary>
        ''' The transmission is omitted when Nothing. Nothing in this request type checks that it
        ''' was set.
        ''' </summary>
        <DataMember(Name:="CCCTransmission", EmitDefaultValue:=False)> Private m_CCCTransmission As Objects.ThirdParty.CCCTransmission
#End Region

#Region " Public Interface "
        Public Property CompressImportXML() As Boolean
            Get
                Return m_CompressImportXML
            End Get
            Set
                m_CompressImportXML = Value
            End Set
        End Property
        Public Property CompressExportXML() As Boolean
            Get
                Return m_CompressExportXML
            End Get
            Set
                m_CompressExportXML = Value
            End Set
        End Property
        Public Property CCCTransmission() As Objects.ThirdParty.CCCTransmission
            Get
                Return m_CCCTransmission
            End Get
            Set
                m_CCCTransmission = Value
            End Set
        End Property
#End Region

    End Class


    ''' <summary>
    ''' The data-specific class representing a response from the SaveCCCTransmission message 
    ''' that is processed by the ThirdPartyService.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


    End Class

    ''' <summary>
    ''' The service-specific class representing a request instance that should be processed by the ThirdPartyService.
    ''' </summary>
    <MessageContract(WrapperName:="SaveCCCTransmission.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The service-specific class representing a response instance that is returned by the ThirdPartyService for the corresponding request.
    ''' </summary>
    <MessageContract(WrapperName:="SaveCCCTransmission.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
