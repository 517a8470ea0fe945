' Defines the message pair for a claims-service call that sends a claim control id, a package part
' number and a driver number, and returns one integer, the claim control aircraft number.
' RequestData and ResponseData hold these values as data contract members. Request and Response
' wrap them as message contracts through the generic bases.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Vehicle
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Feature
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimantAircraftNumber
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Each of the three keys is omitted when 0. With ClaimControlId 30, PackagePartNum 0 and
        ''' DriverNum 2, only the id and the driver number are sent.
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

        <System.Runtime.Serialization.DataMember(Name:="DriverNum", EmitDefaultValue:=False)> _
         Private m_DriverNum As Integer
        Public Property DriverNum() As Integer
            Get
                Return m_DriverNum
            End Get
            Set(ByVal value As Integer)
                m_DriverNum = value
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
        ''' A result of 0 is not written, so the client reads 0 both for a returned 0 and for a
        ''' value never set. This response has no Success member.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlAircraftNumber", EmitDefaultValue:=False)> _
        Private m_ClaimControlAircraftNumber As Integer
        Public Property ClaimControlAircraftNumber() As Integer
            Get
                Return m_ClaimControlAircraftNumber
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlAircraftNumber = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request and Response only bind the generic bases to this namespace's data classes; the
    ''' wrapper name sets the element around each message body.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimantAircraftNumber.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimantAircraftNumber.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
