Imports System.Drawing
Imports System.Runtime.Serialization

Namespace PolicyService.GetPolicyMessage

    ''' <summary>
    ''' Response for a policy message display. Blank Message and Status are sent as absent and read
    ''' back as empty strings, so callers never see Nothing after a round trip.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Message", EmitDefaultValue:=False)>
        Private m_Message As String

        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Private m_Status As String

        ''' <summary>
        ''' A default (empty) Color is left off the wire because EmitDefaultValue is False.
        ''' </summary>
        <DataMember(Name:="Color", EmitDefaultValue:=False)>
        Private m_Color As Color

        ''' <summary>
        ''' Always written, even when zero. DataContractSerializer does not run the initializer of 1
        ''' when it builds the object, so a reply lacking this element reads as 0, not 1.
        ''' </summary>
        <DataMember(Name:="MessagePriorityTypeId", EmitDefaultValue:=True)>
        Private m_MessagePriorityTypeId As Integer = 1

        ''' <summary>
        ''' Get or Set the Message to be Displayed. Null or Empty means no message should be displayed/cleared.
        ''' </summary>
        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                m_Message = value
            End Set
        End Property

        ''' <summary>
        ''' Get or Set the Status. Used to display short text next to the message. Null or Empty means no status.
        ''' </summary>
        Public Property Status() As String
            Get
                Return m_Status
            End Get
            Set(value As String)
                m_Status = value
            End Set
        End Property

        ''' <summary>
        ''' Get or Set the Color. Used to display the status or message in an appropriate color.
        ''' </summary>
        Public Property Color() As Color
            Get
                Return m_Color
            End Get
            Set(value As Color)
                m_Color = value
            End Set
        End Property

        ''' <summary>
        ''' The UPL will change the styling of the message based on priority.
        ''' </summary>
        Public Property MessagePriorityTypeId As Integer
            Get
                Return m_MessagePriorityTypeId
            End Get
            Set(value As Integer)
                m_MessagePriorityTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Whitespace-only text becomes Nothing so it is omitted. Afterwards it is restored as
        ''' String.Empty, not as the original whitespace.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Message) Then m_Message = Nothing
            If String.IsNullOrWhiteSpace(m_Status) Then m_Status = Nothing
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
            If m_Status Is Nothing Then m_Status = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' WrapperName fixes the message element name that clients match on. Renaming the class does
    ''' not change it.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="GetPolicyMessage.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetPolicyMessage.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
