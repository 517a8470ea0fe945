' Defines the WCF message pair for the ProcessNCF operation: RequestData carries incoming data
' both as a raw string and as an XML string, together with a policy id and policy image number,
' and ResponseData returns an NCF RecordGroup in ReportData. The request's serialization callbacks
' keep both strings String.Empty in memory while leaving them out of the message when blank.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessNCF

#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' Both incoming strings are Nothing for objects built in code; they become String.Empty
        ''' only after a serialization or deserialization pass runs the callbacks below.
        ''' </summary>
        <DataMember(Name:="IncomingDataRaw", EmitDefaultValue:=False)> Private m_IncomingDataRaw As String
        <DataMember(Name:="IncomingDataXML", EmitDefaultValue:=False)> Private m_IncomingDataXML As String

        Public Property IncomingDataRaw As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(value As String)
                m_IncomingDataRaw = Value
            End Set
        End Property

        Public Property IncomingDataXML As String
            Get
                Return m_IncomingDataXML
            End Get
            Set(value As String)
                m_IncomingDataXML = Value
            End Set
        End Property

        ''' <summary>
        ''' PolicyId and PolicyImageNum at 0 are not written, and a receiver reads 0 for either one
        ''' when it is absent.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Each string is checked on its own: with IncomingDataRaw blank and IncomingDataXML
            ' set, only the XML element is written.
            If String.IsNullOrWhiteSpace(m_IncomingDataRaw) Then m_IncomingDataRaw = Nothing
            If String.IsNullOrWhiteSpace(m_IncomingDataXML) Then m_IncomingDataXML = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores String.Empty after writing, so a caller that held Nothing or whitespace now
            ' sees String.Empty in that field.
            If m_IncomingDataRaw Is Nothing Then m_IncomingDataRaw = String.Empty
            If m_IncomingDataXML Is Nothing Then m_IncomingDataXML = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Either element missing from the message leaves its field Nothing; this sets it to
            ' String.Empty.
            If m_IncomingDataRaw Is Nothing Then m_IncomingDataRaw = String.Empty
            If m_IncomingDataXML Is Nothing Then m_IncomingDataXML = String.Empty
        End Sub

    End Class

    <MessageContract(WrapperName:="ProcessNCF.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of ProcessNCF.RequestData)

    End Class

#End Region

#Region " Response "

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' ReportData has no lazy creation, so callers get Nothing when the service did not set it.
        ''' </summary>
        <DataMember(Name:="ReportData", EmitDefaultValue:=False)> Private m_ReportData As Objects.ThirdParty.ReportObjects.NCF.RecordGroup
        Public Property ReportData As Objects.ThirdParty.ReportObjects.NCF.RecordGroup
            Get
                Return m_ReportData
            End Get
            Set(value As Objects.ThirdParty.ReportObjects.NCF.RecordGroup)
                m_ReportData = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessNCF.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ProcessNCF.ResponseData)

    End Class

#End Region

End Namespace
