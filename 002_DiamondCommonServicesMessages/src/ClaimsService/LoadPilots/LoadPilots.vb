' Message contracts for loading the pilots of a claim control. The request carries only a claim
' control id. The response returns an InsCollection of Pilot that is created on first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadPilots

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A claim control id of 0 is not sent and arrives as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    <KnownType(GetType(Pilot))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Pilots", EmitDefaultValue:=False)> _
         Private m_Pilots As InsCollection(Of Pilot)

        ''' <summary>
        ''' Because the collection is created lazily, Pilots never returns Nothing. Once read, the
        ''' empty collection is written instead of being left out. This response has no Success
        ''' flag.
        ''' </summary>
        Public Property Pilots() As InsCollection(Of Pilot)
            Get
                If m_Pilots Is Nothing Then
                    m_Pilots = New InsCollection(Of Pilot)
                End If
                Return m_Pilots
            End Get
            Set(value As InsCollection(Of Pilot))
                m_Pilots = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadPilots.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadPilots.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
