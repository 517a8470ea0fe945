' Requests one carrier adjuster by id and returns it as a CarrierAdjuster object. The data classes
' ride inside named request and response message contracts.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadAdjuster
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The element name on the wire is CarrierAdjuster, not the field or property name, so
        ''' renaming the property is harmless but changing this Name breaks callers.
        ''' </summary>
        <DataMember(Name:="CarrierAdjuster", EmitDefaultValue:=False)>
        Private m_CarrierAdjusterId As Long

        Public Property CarrierAdjusterId() As Long
            Get
                Return m_CarrierAdjusterId
            End Get
            Set(ByVal Value As Long)
                Me.m_CarrierAdjusterId = Value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ClaimCarrierAdjuster", EmitDefaultValue:=False)>
        Private m_CarrierAdjuster As CarrierAdjuster

        ''' <summary>
        ''' Gives local code an empty adjuster instead of Nothing. The data contract serializer does
        ''' not run constructors when it reads a message, so an adjuster that was omitted still
        ''' arrives as Nothing.
        ''' </summary>
        Public Sub New()
            m_CarrierAdjuster = New CarrierAdjuster
        End Sub
        Public Property CarrierAdjuster() As CarrierAdjuster
            Get
                Return m_CarrierAdjuster
            End Get
            Set(ByVal Value As CarrierAdjuster)
                m_CarrierAdjuster = Value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadAdjuster.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAdjuster.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
