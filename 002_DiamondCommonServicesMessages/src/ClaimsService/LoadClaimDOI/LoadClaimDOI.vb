' Defines the request and response contracts for loading the ClaimDOI records of one claim
' control. The caller puts a ClaimControlId in RequestData, which travels inside Request. The
' service answers with a collection of ClaimDOI in ResponseData, which travels inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadClaimDOI
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue is off, so an id of 0 is left out of the message and the receiver reads
        ''' it back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Public Property ClaimControlId As Integer

    End Class

    <DataContract()> _
    <KnownType(GetType(ClaimDOI))> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' The serializer reads this field rather than the property, so a collection that was never
        ''' touched stays Nothing and is omitted rather than sent empty.
        ''' </summary>
        <DataMember(Name:="ClaimDOI", EmitDefaultValue:=False)> _
        Private m_ClaimDOI As InsCollection(Of ClaimDOI)

        Public Property ClaimDOI As InsCollection(Of ClaimDOI)
            Get
                ' The collection is created on first read, so callers never get Nothing, even from
                ' a response that carried no ClaimDOI element.
                If m_ClaimDOI Is Nothing Then m_ClaimDOI = New InsCollection(Of ClaimDOI)()
                Return m_ClaimDOI
            End Get
            Set(value As InsCollection(Of ClaimDOI))
                m_ClaimDOI = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadClaimDOI.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimDOI.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
