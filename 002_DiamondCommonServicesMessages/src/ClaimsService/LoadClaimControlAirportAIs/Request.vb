' Carries a request for the ClaimControlAirportAI items of one airport on a claim control and the
' response that returns them. The caller sets ClaimControlId and ClaimControlAirportNum, and the
' service fills a collection and a Success flag. Request and Response wrap the data classes as
' message contracts through the generic bases. Callbacks on ResponseData run before and after the
' response is written and after it is read.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlAirportAIs
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase
         ''' <summary>
         ''' Both keys are omitted from the message when 0. A request with ClaimControlId 15 and
         ''' ClaimControlAirportNum 0 carries only the id, and the service reads the airport number
         ''' as 0.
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

         <System.Runtime.Serialization.DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)> _
         Private m_ClaimControlAirportNum As Integer
         Public Property ClaimControlAirportNum() As Integer
             Get
                 Return m_ClaimControlAirportNum
             End Get
             Set(ByVal value As Integer)
                 m_ClaimControlAirportNum = value
             End Set
         End Property

     End Class

    '' -------------------------------------------------------------------------------------------------------
    '' Response
    '' -------------------------------------------------------------------------------------------------------
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ClaimControlAirportAI))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' With the class-level KnownType, the serializer can read ClaimControlAirportAI items; a
        ''' Nothing collection is dropped and arrives as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlAirportAIs", EmitDefaultValue:=False)> _
        Private m_ClaimControlAirportAIs As InsCollection(Of ClaimControlAirportAI)
        Public Property ClaimControlAirportAIs() As InsCollection(Of ClaimControlAirportAI)
            Get
                Return m_ClaimControlAirportAIs
            End Get
            Set(ByVal value As InsCollection(Of ClaimControlAirportAI))
                m_ClaimControlAirportAIs = value
            End Set
        End Property

        ''' <summary>
        ''' A False flag is omitted and read back as False.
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
        ''' Runs before each write of the response; the method must take one StreamingContext for
        ''' the serializer to accept it.
        ''' </summary>
        < _
        OnSerializing() _
        > _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Runs after the write has finished, so nothing changed here alters that output.
        ''' </summary>
        < _
        OnSerialized() _
        > _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        ''' <summary>
        ''' Runs once all members have been read, so it sees the collection as received, including
        ''' Nothing.
        ''' </summary>
        < _
        OnDeserialized() _
        > _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlAirportAIs.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlAirportAIs.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
