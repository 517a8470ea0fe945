' Identifies a valuation to return by its string id and version, along with a policy id and image
' number, and gets a ValuationReturnObject in the response. RequestData's callbacks leave a blank
' ValuationID out of the message and restore String.Empty on the sender afterwards. They also
' restore it on the receiver after reading. As with ValuationStart, the wrapper names append
' Request and Response directly to the operation name.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.Valuation.ValuationReturn
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The field has no initializer, so a new request holds Nothing here until ValuationID is
        ''' set or a serialization pass ends.
        ''' </summary>
        <DataMember(Name:="ValuationID", EmitDefaultValue:=False)>
        Private m_ValuationID As String

        ''' <summary>
        ''' Integer members equal to 0 (ValuationVersion, PolicyID and PolicyImageNum) are omitted
        ''' and deserialize as 0.
        ''' </summary>
        <DataMember(Name:="ValuationVersion", EmitDefaultValue:=False)>
        Private m_ValuationVersion As Integer

        <DataMember(Name:="PolicyID", EmitDefaultValue:=False)>
        Private m_PolicyID As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

#End Region
#Region " Public Properties "

        Public Property ValuationID() As [String]
            Get
                Return m_ValuationID
            End Get
            Set(value As [String])
                m_ValuationID = value
            End Set
        End Property

        Public Property ValuationVersion() As Integer
            Get
                Return m_ValuationVersion
            End Get
            Set(value As Integer)
                m_ValuationVersion = value
            End Set
        End Property
        Public Property PolicyID() As Integer
            Get
                Return m_PolicyID
            End Get
            Set(value As Integer)
                m_PolicyID = value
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
            ' Example: a ValuationID of "" or "  " is sent with no ValuationID element, and
            ' afterwards the sender's field holds String.Empty.
            If String.IsNullOrWhiteSpace(m_ValuationID) Then m_ValuationID = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and also replaces a ValuationID that was Nothing before the pass,
            ' not only one cleared by OnSerializingMethod.
            If IsNothing(m_ValuationID) Then m_ValuationID = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization skips initializers, so this step gives a receiver String.Empty when
            ' the id was absent.
            If IsNothing(m_ValuationID) Then m_ValuationID = String.Empty
        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="ValuationReturnObject", EmitDefaultValue:=False)>
        Private m_ValuationReturnObject As Objects.ReplacementCost.ValuationReturnObject

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "

        ''' <summary>
        ''' Returns Nothing when no return object was sent, because nothing is created on read.
        ''' </summary>
        Public Property ValuationReturnObject() As Objects.ReplacementCost.ValuationReturnObject
            Get
                Return m_ValuationReturnObject
            End Get
            Set(value As Objects.ReplacementCost.ValuationReturnObject)
                m_ValuationReturnObject = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    ''' <summary>
    ''' The wrapper element is named exactly Valuation.ValuationReturnRequest, with no dot before
    ''' Request. The response uses Valuation.ValuationReturnResponse.
    ''' </summary>
    <MessageContract(WrapperName:="Valuation.ValuationReturnRequest")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="Valuation.ValuationReturnResponse")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
