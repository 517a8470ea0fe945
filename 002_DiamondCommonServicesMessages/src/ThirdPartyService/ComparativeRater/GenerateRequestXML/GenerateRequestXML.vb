' Carries the data for one service call and its reply, and Request and Response wrap each in a
' message contract whose body wrapper element is GenerateRequestXML_Request or
' GenerateRequestXML_Response. Members are marked on private fields, so the data contract
' serializer reads and writes the fields and bypasses the property accessors. Callbacks around
' each write and read keep Originator and Result from being Nothing. Blank values are cleared just
' before writing, so EmitDefaultValue:=False leaves them out. They are then reset to empty strings
' after writing and after reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ComparativeRater.GenerateRequestXML
''' <summary>
'''  Request data.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region "Declarations"
    ''' <summary>
    ''' An image left as Nothing is omitted from the message and arrives as Nothing, because no
    ''' callback replaces it.
    ''' </summary>
    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
    Private m_PolicyImage As Diamond.Common.Objects.Policy.Image

    <DataMember(Name:="Originator", EmitDefaultValue:=False)> _
    Private m_Originator As String

    ''' <summary>
    ''' No callback touches Remarks. It can therefore arrive as Nothing when the sender left it
    ''' unset, and a whitespace-only value is sent unchanged.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("remarks")> _
    <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
    Private m_Remarks As String
#End Region

#Region "Properties"
    Public Property PolicyImage() As Common.Objects.Policy.Image
        Get
            Return m_PolicyImage
        End Get
        Set(value As Common.Objects.Policy.Image)
            m_PolicyImage = value
        End Set
    End Property

    Public Property Originator() As String
        Get
            Return m_Originator
        End Get
        Set(value As String)
            m_Originator = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(value As String)
            m_Remarks = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' Runs just before the write. Example: an Originator of three spaces becomes Nothing here, so
    ''' no Originator element is written.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Originator) Then
            m_Originator = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs after a completed write and turns Nothing back into an empty string, so in the example
    ''' Originator is now empty rather than three spaces. A write that throws skips this step and
    ''' leaves the field Nothing.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Originator Is Nothing Then
            m_Originator = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' An omitted Originator element leaves the field Nothing after reading, and it is set to an
    ''' empty string here.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Originator Is Nothing Then
            m_Originator = String.Empty
        End If
    End Sub
#End Region

End Class

''' <summary>
'''  Response data.
''' </summary>
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Declarations"
    <DataMember(Name:="Result", EmitDefaultValue:=False)> _
    Private m_Result As String

    <Diamond.Common.Attributes.DataField("remarks")> _
    <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
    Private m_Remarks As String
#End Region

#Region "Properties"
    Public Property Result() As String
        Get
            Return m_Result
        End Get
        Set(value As String)
            m_Result = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(value As String)
            m_Remarks = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' Applies the same cleanup as RequestData, but only to Result; Remarks goes out exactly as
    ''' set.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Result) Then
            m_Result = Nothing
        End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Result Is Nothing Then
            m_Result = String.Empty
        End If
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Result Is Nothing Then
            m_Result = String.Empty
        End If
    End Sub
#End Region
End Class

''' <summary>
'''  Request
''' </summary>
<MessageContract(WrapperName:="GenerateRequestXML_Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

''' <summary>
'''  Response
''' </summary>
<MessageContract(WrapperName:="GenerateRequestXML_Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
