' Carries a raw incoming data string, a policy id and a policy image number in the ProcessFullNCF
' request, and returns a FullNCF ReportData object in the response. RequestData's callbacks keep
' the raw string out of the message when it is blank. They give the field String.Empty after
' serialization and after deserialization. Integer members of 0 and a Nothing report are omitted
' and arrive at their defaults.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessFullNCF
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The wire name is IncomingDataXml while the field and property are named IncomingDataRaw.
        ''' Other parties must use the wire name, and renaming the property does not change the
        ''' contract.
        ''' </summary>
        <DataMember(Name:="IncomingDataXml", EmitDefaultValue:=False)>
        Private m_IncomingDataRaw As String

        ''' <summary>
        ''' A PolicyId or PolicyImageNum of 0 is left out and deserializes as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

#End Region
#Region " Public Properties "

        ''' <summary>
        ''' The field has no initializer, so a newly constructed request returns Nothing here until
        ''' the value is set or the object passes through serialization.
        ''' </summary>
        Public Property IncomingDataRaw() As [String]
            Get
                Return m_IncomingDataRaw
            End Get
            Set(value As [String])
                m_IncomingDataRaw = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only payload counts as blank and is dropped from the message.
            If String.IsNullOrWhiteSpace(m_IncomingDataRaw) Then m_IncomingDataRaw = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Leaves String.Empty on the sender after writing, even if the field was Nothing
            ' before the pass.
            If IsNothing(m_IncomingDataRaw) Then m_IncomingDataRaw = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Receivers get String.Empty rather than Nothing when the element was absent.
            If IsNothing(m_IncomingDataRaw) Then m_IncomingDataRaw = String.Empty
        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="ReportData", EmitDefaultValue:=False)>
        Private m_ReportData As Diamond.Common.Objects.ThirdParty.ReportObjects.FullNCF.ReportData

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "

        ''' <summary>
        ''' Returns Nothing when no report was sent, because nothing is created on read.
        ''' </summary>
        Public Property ReportData() As Objects.ThirdParty.ReportObjects.FullNCF.ReportData
            Get
                Return m_ReportData
            End Get
            Set(value As Objects.ThirdParty.ReportObjects.FullNCF.ReportData)
                m_ReportData = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    <MessageContract(WrapperName:="ProcessFullNCF.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessFullNCF.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
