' Defines the messages for a life cycle update exchanged as XML. The request carries import XML, a
' TranID and a stock number, and the response returns export XML. Every string field is kept as ""
' in memory and left off the wire when blank. The constructors start the fields empty, and
' OnSerializing turns blank values into Nothing so EmitDefaultValue drops them. OnSerialized then
' puts "" back on the sender, and OnDeserialized fills in "" for any element the receiver did not
' get.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessIAALifeCycleUpdate
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        '***********************************************************************
        '* Constructor
        '***********************************************************************
        Public Sub New()
            ' These starting values apply only to New. Deserialized instances skip the constructor
            ' and get the same values from OnDeserializedMethod.
            m_ImportXML = String.Empty
            m_TranID = String.Empty
            m_StockNumber = String.Empty
        End Sub

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
        Private m_ImportXML As String

        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set(ByVal value As String)
                m_ImportXML = value
            End Set
        End Property

        <DataMember(Name:="TranID", EmitDefaultValue:=False)>
        Private m_TranID As String

        Public Property TranID() As String
            Get
                Return m_TranID
            End Get
            Set(ByVal value As String)
                m_TranID = value
            End Set
        End Property

        <DataMember(Name:="StockNumber", EmitDefaultValue:=False)>
        Private m_StockNumber As String

        Public Property StockNumber() As String
            Get
                Return m_StockNumber
            End Get
            Set(ByVal value As String)
                m_StockNumber = value
            End Set
        End Property

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each field is checked on its own, so only the non-blank ones are sent. For example,
            ' with ImportXML "", TranID " " and StockNumber "A1", only StockNumber is written.
            If String.IsNullOrWhiteSpace(m_ImportXML) Then
                m_ImportXML = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_TranID) Then
                m_TranID = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_StockNumber) Then
                m_StockNumber = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This restores each field after writing. Whitespace-only text is not brought back, so
            ' a TranID of " " is "" from here on.
            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_TranID Is Nothing Then
                m_TranID = String.Empty
            End If

            If m_StockNumber Is Nothing Then
                m_StockNumber = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' This covers elements the sender omitted as blank, so all three getters return ""
            ' rather than Nothing on the receiving side.
            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_TranID Is Nothing Then
                m_TranID = String.Empty
            End If

            If m_StockNumber Is Nothing Then
                m_StockNumber = String.Empty
            End If
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        '***********************************************************************
        '* Constructor
        '***********************************************************************
        Public Sub New()
            ' This applies only to New; a received response relies on OnDeserializedMethod to
            ' avoid Nothing.
            m_ExportXML = String.Empty
        End Sub

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
        Private m_ExportXML As String

        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set(ByVal value As String)
                m_ExportXML = value
            End Set
        End Property

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank export XML is not sent, so a reply with "" and one with "   " look the same on
            ' the wire.
            If String.IsNullOrWhiteSpace(m_ExportXML) Then
                m_ExportXML = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This returns the sender's object to "" after writing, so later reads do not see
            ' Nothing.
            If m_ExportXML Is Nothing Then
                m_ExportXML = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A reply without ExportXML arrives as Nothing and is set to "" here.
            If m_ExportXML Is Nothing Then
                m_ExportXML = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' This is the request wrapper for this operation, and RequestBase supplies the message body
    ''' around RequestData.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessIAALifeCycleUpdate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessIAALifeCycleUpdate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
