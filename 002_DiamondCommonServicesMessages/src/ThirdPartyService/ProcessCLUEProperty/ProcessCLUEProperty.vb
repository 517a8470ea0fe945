' Message types for processing a CLUE property report. RequestData carries a raw incoming data
' string with an IdValue policy id and an image number, and ResponseData returns a
' CLUEPersonalProperty ReportData. Request and Response wrap them under the ProcessCLUEProperty
' wrapper names. The raw string is the only member that uses the blank-to-Nothing serialization
' hooks.
Imports System.ServiceModel
Imports System.Runtime.Serialization

#Region " Process CLUE Property "

Namespace ThirdPartyService.ProcessCLUEProperty

    <DataContract()> _
        Partial Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Here the wire name is IncomingDataRaw, matching the property, whereas the
        ''' ProcessCLUEAuto and ProcessMVR requests name the same kind of field IncomingDataXml.
        ''' Code building requests for several of these operations cannot assume one element name.
        ''' </summary>
        <DataMember(Name:="IncomingDataRaw", EmitDefaultValue:=False)> Private m_IncomingDataRaw As String
        ''' <summary>
        ''' PolicyId is an IdValue object rather than an Integer. When it is Nothing, the element is
        ''' left out and reads back as Nothing, and no hook supplies a default for it.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Diamond.Common.Objects.IdValue
        ''' <summary>
        ''' PolicyImageNum follows the Integer rule: 0 is not written and comes back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer

        Public Property IncomingDataRaw() As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(ByVal value As String)
                m_IncomingDataRaw = value
            End Set
        End Property

        Public Property PolicyId() As Diamond.Common.Objects.IdValue
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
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
        ''' A payload of "" or spaces is omitted when written, and afterwards it holds String.Empty
        ''' both on the sender's object and on the received one.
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
        ''' ReportData is left as Nothing when its element is absent, and there is no hook for it.
        ''' </summary>
        <DataMember(Name:="ReportData", EmitDefaultValue:=False)> Private m_ReportData As Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalProperty.ReportData

        Public Property ReportData() As Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalProperty.ReportData
            Get
                Return m_ReportData
            End Get
            Set(ByVal value As Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalProperty.ReportData)
                m_ReportData = value
            End Set
        End Property



    End Class

    ''' <summary>
    ''' The wrapper names fix the element names used for this operation's messages.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessCLUEProperty.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessCLUEProperty.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
