' Carries an insurance verification exchange over WCF. RequestData and ResponseData are data
' contracts, and Request and Response wrap them as message contracts through the generic base
' classes. Both data classes keep their string members as empty strings in memory but send blank
' ones as absent elements. Each class pairs three serialization callbacks to do this. Before
' writing, blank strings become Nothing, so EmitDefaultValue:=False drops them. Right after
' writing, they are reset to empty, and after reading, any member the message lacked is set to
' empty.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.InsuranceVerification


    ''' <summary>
    ''' Request payload. Seven string members take part in the blank-to-absent handling below.
    ''' VerificationDate does not, so it is left out only when it holds the default Date value.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' This field has no initializer, so TrackingNum returns Nothing on a new instance. That
        ''' lasts until the field is set or the object passes through a serialization callback,
        ''' after which it holds at least an empty string.
        ''' </summary>
        <DataMember(Name:="TrackingNum", EmitDefaultValue:=False)>
        Private m_TrackingNum As String

        ''' <summary>
        ''' Protected, unlike the private members, so derived classes can read and set it directly
        ''' without the property.
        ''' </summary>
        <DataMember(Name:="NAIC", EmitDefaultValue:=False)>
        Protected m_NAIC As String = String.Empty

        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Protected m_Vin As String = String.Empty

        <DataMember(Name:="PolicyKey", EmitDefaultValue:=False)>
        Protected m_PolicyKey As String = String.Empty

        ''' <summary>
        ''' Date is a value type and is never Nothing. EmitDefaultValue:=False omits it only at the
        ''' default Date value, and a message without it deserializes to that same default.
        ''' </summary>
        <DataMember(Name:="VerificationDate", EmitDefaultValue:=False)>
        Protected m_VerificationDate As Date

        ''' <summary>
        ''' Like m_TrackingNum and m_RequestorName, this starts as Nothing rather than as an empty
        ''' string.
        ''' </summary>
        <DataMember(Name:="PolicyState", EmitDefaultValue:=False)>
        Private m_PolicyState As String

        <DataMember(Name:="RequestorName", EmitDefaultValue:=False)>
        Private m_RequestorName As String

        ''' <summary>
        ''' The whole XML text travels as one string member. Blank or whitespace-only text is sent
        ''' as absent, per OnSerializingMethod.
        ''' </summary>
        <DataMember(Name:="OutsideRequestXML", EmitDefaultValue:=False)>
        Private m_OutsideRequestXML As String = String.Empty

        Public Property TrackingNum() As String
            Get
                Return m_TrackingNum
            End Get
            Set(ByVal Value As String)
                m_TrackingNum = Value
            End Set
        End Property

        Public Property NAIC() As String
            Get
                Return m_NAIC
            End Get
            Set(ByVal Value As String)
                m_NAIC = Value
            End Set
        End Property

        Public Property Vin() As String
            Get
                Return m_Vin
            End Get
            Set(ByVal Value As String)
                m_Vin = Value
            End Set
        End Property

        Public Property PolicyKey() As String
            Get
                Return m_PolicyKey
            End Get
            Set(ByVal Value As String)
                m_PolicyKey = Value
            End Set
        End Property

        Public Property VerificationDate() As Date
            Get
                Return m_VerificationDate
            End Get
            Set(ByVal Value As Date)
                m_VerificationDate = Value
            End Set
        End Property

        Public Property PolicyState() As String
            Get
                Return m_PolicyState
            End Get
            Set(ByVal Value As String)
                m_PolicyState = Value
            End Set
        End Property

        Public Property RequestorName() As String
            Get
                Return m_RequestorName
            End Get
            Set(ByVal Value As String)
                m_RequestorName = Value
            End Set
        End Property

        Public Property OutsideRequestXML() As String
            Get
                Return m_OutsideRequestXML
            End Get
            Set(ByVal Value As String)
                m_OutsideRequestXML = Value
            End Set
        End Property
        ''' <summary>
        ''' Called just before serialization to NULL out empty strings.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace also catches whitespace-only values. A value of "   " is set to
            ' Nothing and not sent, and OnSerializedMethod then turns it into String.Empty, so the
            ' caller's object ends up holding "" rather than the spaces it had.
            If String.IsNullOrWhiteSpace(m_TrackingNum) Then
                m_TrackingNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NAIC) Then
                m_NAIC = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Vin) Then
                m_Vin = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyKey) Then
                m_PolicyKey = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyState) Then
                m_PolicyState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_RequestorName) Then
                m_RequestorName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_OutsideRequestXML) Then
                m_OutsideRequestXML = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Called immediately after serialiization to return those NULL values back to empty strings.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes OnSerializingMethod so the object is still usable after being sent; without
            ' this, properties that were blank would now return Nothing. It also gives the three
            ' uninitialized members an empty string even if they were never set.
            If m_TrackingNum Is Nothing Then
                m_TrackingNum = String.Empty
            End If
            If m_NAIC Is Nothing Then
                m_NAIC = String.Empty
            End If
            If m_Vin Is Nothing Then
                m_Vin = String.Empty
            End If
            If m_PolicyKey Is Nothing Then
                m_PolicyKey = String.Empty
            End If
            If m_PolicyState Is Nothing Then
                m_PolicyState = String.Empty
            End If
            If m_RequestorName Is Nothing Then
                m_RequestorName = String.Empty
            End If
            If m_OutsideRequestXML Is Nothing Then
                m_OutsideRequestXML = String.Empty
        End If
        End Sub

        ''' <summary>
        ''' Called immediately after deserialization to return those NULL values back to empty strings.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' DataContractSerializer does not run constructors or field initializers. Members
            ' missing from the message therefore arrive as Nothing even where the declaration says
            ' String.Empty, and this restores the empty-string rule for received objects.
            If m_TrackingNum Is Nothing Then
                m_TrackingNum = String.Empty
            End If
            If m_NAIC Is Nothing Then
                m_NAIC = String.Empty
            End If
            If m_Vin Is Nothing Then
                m_Vin = String.Empty
            End If
            If m_PolicyKey Is Nothing Then
                m_PolicyKey = String.Empty
            End If
            If m_PolicyState Is Nothing Then
                m_PolicyState = String.Empty
            End If
            If m_RequestorName Is Nothing Then
                m_RequestorName = String.Empty
            End If
            If m_OutsideRequestXML Is Nothing Then
                m_OutsideRequestXML = String.Empty
        End If
        End Sub

    End Class

    ''' <summary>
    ''' Response payload with the same blank-to-absent string handling as RequestData, applied to
    ''' its four string members.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="TrackingNum", EmitDefaultValue:=False)>
        Private m_TrackingNum As String

        <DataMember(Name:="ResponseCode", EmitDefaultValue:=False)>
        Private m_ResponseCode As String

        <DataMember(Name:="UnconfirmedReasonCode", EmitDefaultValue:=False)>
        Private m_UnconfirmedReasonCode As String

        ''' <summary>
        ''' The only member here with an initializer; the other three start as Nothing until they
        ''' are set or pass through a serialization callback.
        ''' </summary>
        <DataMember(Name:="PolicyKey", EmitDefaultValue:=False)>
        Protected m_PolicyKey As String = String.Empty

#Region "Property Access Methods"

        Public Property TrackingNum() As String
            Get
                Return m_TrackingNum
            End Get
            Set(ByVal Value As String)
                m_TrackingNum = Value
            End Set
        End Property

        Public Property ResponseCode() As String
            Get
                Return m_ResponseCode
            End Get
            Set(ByVal Value As String)
                m_ResponseCode = Value
            End Set
        End Property

        Public Property UnconfirmedReasonCode() As String
            Get
                Return m_UnconfirmedReasonCode
            End Get
            Set(ByVal Value As String)
                m_UnconfirmedReasonCode = Value
            End Set
        End Property

        Public Property PolicyKey() As String
            Get
                Return m_PolicyKey
            End Get
            Set(ByVal Value As String)
                m_PolicyKey = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Called just before serialization to NULL out empty strings.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Same rule as in RequestData: whitespace-only codes are dropped from the message and
            ' come back as empty strings.
            If String.IsNullOrWhiteSpace(m_TrackingNum) Then
                m_TrackingNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ResponseCode) Then
                m_ResponseCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_UnconfirmedReasonCode) Then
                m_UnconfirmedReasonCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PolicyKey) Then
                m_PolicyKey = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Called immediately after serialiization to return those NULL values back to empty strings.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_TrackingNum Is Nothing Then
                m_TrackingNum = String.Empty
            End If
            If m_ResponseCode Is Nothing Then
                m_ResponseCode = String.Empty
            End If
            If m_UnconfirmedReasonCode Is Nothing Then
                m_UnconfirmedReasonCode = String.Empty
            End If
            If m_PolicyKey Is Nothing Then
                m_PolicyKey = String.Empty
        End If
        End Sub

        ''' <summary>
        ''' Called immediately after deserialization to return those NULL values back to empty strings.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A response that lacks ResponseCode, for example, would otherwise leave ResponseCode
            ' returning Nothing after it is read.
            If m_TrackingNum Is Nothing Then
                m_TrackingNum = String.Empty
            End If
            If m_ResponseCode Is Nothing Then
                m_ResponseCode = String.Empty
            End If
            If m_UnconfirmedReasonCode Is Nothing Then
                m_UnconfirmedReasonCode = String.Empty
            End If
            If m_PolicyKey Is Nothing Then
                m_PolicyKey = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Only the wrapper element name is set here; the RequestData body is bound through the generic
    ''' base class.
    ''' </summary>
    <MessageContract(WrapperName:="InsuranceVerification.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The wrapper name pairs with the request's, and ResponseData is bound through ResponseBase.
    ''' </summary>
    <MessageContract(WrapperName:="InsuranceVerification.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
