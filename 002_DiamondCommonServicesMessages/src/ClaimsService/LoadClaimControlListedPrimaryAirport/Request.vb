' Carries a request for one airport on a policy and the response that returns it as a single
' ClaimControlAirport. RequestData selects the policy by id, image number and package part number.
' ResponseData returns the airport with a Success flag. Request and Response wrap these as message
' contracts through the generic bases.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimControlListedPrimaryAirport
    <System.Runtime.Serialization.DataContract()> _
     Public Class RequestData
         Inherits RequestDataBase

         ''' <summary>
         ''' Each key is omitted from the message when 0 and read as 0 by the service.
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

         ''' <summary>
         ''' With PolicyId 5, PolicyImageNum 2 and PackagePartNum 0, the request carries only the
         ''' first two keys.
         ''' </summary>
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
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' This is a single object, not a collection. No KnownType is declared, so only the
        ''' declared ClaimControlAirport type is accepted here. When it is Nothing, the element is
        ''' dropped and the client gets Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlAirport", EmitDefaultValue:=False)> _
        Private m_ClaimControlAirport As ClaimControlAirport
        Public Property ClaimControlAirport() As ClaimControlAirport
            Get
                Return m_ClaimControlAirport
            End Get
            Set(ByVal value As ClaimControlAirport)
                m_ClaimControlAirport = value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted and read back as False, so a missing element and an explicit False look
        ''' the same to the client.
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
    End Class

    ''' <summary>
    ''' The wrapper names given here are the element names on the wire for this message pair;
    ''' clients must use these exact strings.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlListedPrimaryProperty.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimControlListedPrimaryProperty.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
