' Starts a valuation by sending a policy location, a name object and a version id, and receives a
' URL and a valuation id as strings. The response's callbacks drop a blank URL or ValuationID from
' the written message and put String.Empty back afterwards and after reading. The request has no
' callbacks, so its members are sent or omitted only through EmitDefaultValue:=False. The
' ValuationID returned here is a string, as is the ValuationID member of the ValuationReturn
' request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.Valuation.ValuationStart

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Location and Name are plain references with no lazy creation. When Nothing, they are
        ''' omitted and arrive as Nothing.
        ''' </summary>
        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Private m_Location As Objects.Policy.Location

        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Name As Objects.Name

        ''' <summary>
        ''' A VersionId of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

#End Region
#Region " Public Properties "

        ''' <summary>
        '''     The Location
        ''' </summary>
        Public Property Location() As Objects.Policy.Location
            Get
                Return m_Location
            End Get
            Set(value As Objects.Policy.Location)
                m_Location = value
            End Set
        End Property

        ''' <summary>
        '''     A Name object
        ''' </summary>
        Public Property Name() As Objects.Name
            Get
                Return m_Name
            End Get
            Set(value As Objects.Name)
                m_Name = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' Neither string has an initializer, so a newly built response holds Nothing until a value
        ''' is set or a serialization pass leaves String.Empty.
        ''' </summary>
        <DataMember(Name:="URL", EmitDefaultValue:=False)>
        Private m_URL As String

        <DataMember(Name:="ValuationID", EmitDefaultValue:=False)>
        Private m_ValuationID As String

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "

        Public Property URL() As String
            Get
                Return m_URL
            End Get
            Set(ByVal value As String)
                m_URL = value
            End Set
        End Property

        Public Property ValuationID() As String
            Get
                Return m_ValuationID
            End Get
            Set(ByVal value As String)
                m_ValuationID = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The two checks are independent. A response with a URL but a blank ValuationID is
            ' sent with only the URL element.
            If String.IsNullOrWhiteSpace(m_URL) Then m_URL = Nothing
            If String.IsNullOrWhiteSpace(m_ValuationID) Then m_ValuationID = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, the sender's fields are String.Empty rather than Nothing, even if
            ' they were Nothing before serialization.
            If IsNothing(m_URL) Then m_URL = String.Empty
            If IsNothing(m_ValuationID) Then m_ValuationID = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Gives the receiver String.Empty for any missing element, because the serializer runs
            ' no initializer or constructor.
            If IsNothing(m_URL) Then m_URL = String.Empty
            If IsNothing(m_ValuationID) Then m_ValuationID = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The wrapper element is named exactly Valuation.ValuationStartRequest, and the response uses
    ''' Valuation.ValuationStartResponse.
    ''' </summary>
    <MessageContract(WrapperName:="Valuation.ValuationStartRequest")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="Valuation.ValuationStartResponse")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
