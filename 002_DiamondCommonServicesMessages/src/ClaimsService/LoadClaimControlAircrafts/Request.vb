' Carries a request for the aircraft records tied to one claim control and the response that
' returns them. The caller sets ClaimControlId in RequestData. The service fills ResponseData with
' a ClaimControlAircraft collection and a Success flag, and Request and Response wrap both as
' message contracts through the generic bases. Callbacks on ResponseData let code run around
' writing and after reading.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlAircrafts
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase
         ''' <summary>
         ''' An id of 0 is left out of the request, and the service reads it as 0.
         ''' </summary>
         <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
         Private m_ClaimControlId As Integer
         Public Property ClaimControlId() As Integer
             Get
                 Return m_ClaimControlId
             End Get
             Set(ByVal value As Integer)
                 m_ClaimControlId = value
             End Set
         End Property
     End Class

    '' -------------------------------------------------------------------------------------------------------
    '' Response
    '' -------------------------------------------------------------------------------------------------------
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ClaimControlAircraft))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' ClaimControlAircraft is registered as a known type on the class. A Nothing collection is
        ''' dropped from the message and arrives as Nothing, not as an empty collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlAircrafts", EmitDefaultValue:=False)> _
        Private m_ClaimControlAircrafts As InsCollection(Of ClaimControlAircraft)
        Public Property ClaimControlAircrafts() As InsCollection(Of ClaimControlAircraft)
            Get
                Return m_ClaimControlAircrafts
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlAircraft))
                m_ClaimControlAircrafts = value
            End Set
        End Property

        ''' <summary>
        ''' False is not written, so a failed call and a response whose Success was never set both
        ''' read as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
         Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer invokes these attribute-marked methods itself; each takes one
        ''' StreamingContext, and any code added runs on every write or read of the response.
        ''' </summary>
        < _
        OnSerializing() _
        > _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        < _
        OnSerialized() _
        > _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        < _
        OnDeserialized() _
        > _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' The wrapper names set the elements around each message body, so both ends must use these
    ''' exact strings.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlAircrafts.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlAircrafts.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
