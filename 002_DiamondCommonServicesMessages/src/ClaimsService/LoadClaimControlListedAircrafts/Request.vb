' Carries a request for aircraft listed on a policy and the response that returns them as
' ClaimControlAircraft items. RequestData selects the policy by id, image number and package part
' number. ResponseData returns the collection and a Success flag. Request and Response wrap the
' data classes as message contracts through the generic bases, and ResponseData declares callbacks
' the serializer runs around writing and after reading.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlListedAircrafts
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase

         ''' <summary>
         ''' Each of the three keys is omitted when 0. With PolicyId 7, PolicyImageNum 1 and
         ''' PackagePartNum 0, only the first two are sent, and the service reads the part number as
         ''' 0.
         ''' </summary>
         <System.Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
         Private m_PolicyId As Integer
         Public Property PolicyId() As Integer
             Get
                 Return m_PolicyId
             End Get
             Set(ByVal value As Integer)
                 m_PolicyId = value
             End Set
         End Property

         <System.Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
         Private m_PolicyImageNum As Integer
         Public Property PolicyImageNum() As Integer
             Get
                 Return m_PolicyImageNum
             End Get
             Set(ByVal value As Integer)
                 m_PolicyImageNum = value
             End Set
         End Property

         <System.Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
         Private m_PackagePartNum As Integer
         Public Property PackagePartNum() As Integer
             Get
                 Return m_PackagePartNum
             End Get
             Set(ByVal value As Integer)
                 m_PackagePartNum = value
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
        ''' ClaimControlAircraft is registered as a known type on the class; a Nothing collection is
        ''' dropped from the message and arrives as Nothing.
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
        ''' False is omitted, so the client reads False whether the call failed or the flag was
        ''' never set.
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
        ''' The serializer finds this method through its attribute; it must keep a single
        ''' StreamingContext parameter, and code added here runs before each write.
        ''' </summary>
        < _
        OnSerializing() _
        > _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Runs after the response is written, so changes made here do not reach that message.
        ''' </summary>
        < _
        OnSerialized() _
        > _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        ''' <summary>
        ''' Runs after all members have been read from the message.
        ''' </summary>
        < _
        OnDeserialized() _
        > _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' Request and Response only bind the generic bases to this namespace's data classes; each
    ''' wrapper name is the element on the wire.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlListedAircrafts.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlListedAircrafts.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
