' Message types for processing a CLUE auto report. RequestData carries a raw incoming data string
' together with the policy id and image number it belongs to, and ResponseData returns the result
' as a ClueAutoReportData object. Request and Response wrap them under the ProcessCLUEAuto wrapper
' names. Only the raw data string uses the blank-to-Nothing serialization hooks.
Imports System.Runtime.Serialization
Imports System.ServiceModel
#Region " Process CLUE Auto "

Namespace ThirdPartyService.ProcessCLUEAuto

    <DataContract()> _
    Partial Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' The data member is named IncomingDataXml, while the field and property say Raw. The
        ''' element on the wire follows the DataMember Name, so both ends must use IncomingDataXml,
        ''' and renaming the property alone leaves the contract unchanged.
        ''' </summary>
        <DataMember(Name:="IncomingDataXml", EmitDefaultValue:=False)> Private m_IncomingDataRaw As String
        ''' <summary>
        ''' PolicyId and PolicyImageNum are Integers. A value of 0 is not written and reads back as
        ''' 0, so 0 and an absent element look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer

        Public Property IncomingDataRaw() As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(ByVal value As String)
                m_IncomingDataRaw = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' A payload of "" or spaces is sent as no element. After the write, and after any read,
        ''' IncomingDataRaw holds String.Empty rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on serializing
            If String.IsNullOrWhiteSpace(m_IncomingDataRaw) Then
                ' Serialize empty strings as null for reduced xml size
                m_IncomingDataRaw = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Reset values to allow for future serialization
            If m_IncomingDataRaw Is Nothing Then
                m_IncomingDataRaw = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on deserializing
            If m_IncomingDataRaw Is Nothing Then
                m_IncomingDataRaw = String.Empty
            End If
        End Sub
    End Class

    <DataContract()> _
    Partial Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' ReportData has no serialization hooks. When it is Nothing, no element is written and it
        ''' reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="ReportData", EmitDefaultValue:=False)> Private m_ReportData As Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalAuto.ClueAutoReportData

        Public Property ReportData() As Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalAuto.ClueAutoReportData
            Get
                Return m_ReportData
            End Get
            Set(ByVal value As Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalAuto.ClueAutoReportData)
                m_ReportData = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names fix the element names used for this operation's request and response
    ''' messages.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessCLUEAuto.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessCLUEAuto.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
