' Carries a request for the airports on one claim control and the response that returns them. The
' caller sets ClaimControlId, and the service fills a ClaimControlAirport collection and a Success
' flag. Request and Response wrap the data classes as message contracts through the generic bases,
' and the callbacks on ResponseData run around serialization.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlAirports
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase
         ''' <summary>
         ''' An id of 0 is omitted and read back as 0.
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
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ClaimControlAirport))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' ClaimControlAirport is registered as a known type on the class. A Nothing collection is
        ''' dropped and arrives as Nothing rather than empty, so check it before iterating.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlAirports", EmitDefaultValue:=False)> _
        Private m_ClaimControlAirports As InsCollection(Of ClaimControlAirport)
        Public Property ClaimControlAirports() As InsCollection(Of ClaimControlAirport)
            Get
                Return m_ClaimControlAirports
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlAirport))
                m_ClaimControlAirports = value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted and read back as False, the Boolean default.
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
        ''' The serializer calls this method before writing and the next one after writing; the
        ''' method that runs after writing cannot change the message already produced.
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
        ''' <summary>
        ''' Runs after reading, once ClaimControlAirports and Success hold their received values.
        ''' </summary>
        < _
        OnDeserialized() _
        > _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlAirports.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlAirports.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
