' Defines the RollSystemDate reply: ResponseData carries a Success flag, a Message and the
' NewSystemDate, and Response sends it under the RollSystemDate.Response message contract. Each
' member is omitted when it holds its default, and the three callbacks keep Message from being
' sent blank while leaving it non-Nothing after each serialization step.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace EOPProcessService.RollSystemDate
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Instance Fields "
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        <DataMember(Name:="Message", EmitDefaultValue:=False)>
        Private m_Message As String
        ''' <summary>
        ''' Omitted when it equals the Date default, in which case the receiver also sees that
        ''' default.
        ''' </summary>
        <DataMember(Name:="NewSystemDate", EmitDefaultValue:=False)>
        Private m_NewSystemDate As Date
#End Region

#Region " Public Properties "
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(ByVal value As String)
                m_Message = value
            End Set
        End Property
        Public Property NewSystemDate() As Date
            Get
                Return m_NewSystemDate
            End Get
            Set(value As Date)
                m_NewSystemDate = value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Whitespace-only text becomes Nothing so EmitDefaultValue leaves Message out of the
        ''' output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Message) Then m_Message = Nothing
        End Sub
        ''' <summary>
        ''' After writing, Nothing is replaced by an empty string, so blank text such as a single
        ''' tab ends up as an empty string on the sender.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
        End Sub
        ''' <summary>
        ''' A Message absent from the input is turned into an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="RollSystemDate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
