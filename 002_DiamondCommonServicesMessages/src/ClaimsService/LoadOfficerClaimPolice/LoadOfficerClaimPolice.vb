' Defines the WCF messages for loading one police officer by Int64 id and returning a
' PoliceOfficer object. Both data classes serialize their private backing fields, so the element
' names on the wire come from the field attributes, not the property names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadOfficerClaimPolice

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The officer id is sent under the element name "ClaimPoliceDept", so any peer must use
        ''' that name to set it. An id of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceDept")>
        Private m_ClaimPoliceOfficerId As Int64
        Public Property ClaimPoliceOfficerId As Int64
            Set(value As Int64)
                m_ClaimPoliceOfficerId = value
            End Set
            Get
                Return m_ClaimPoliceOfficerId
            End Get
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Written as "ClaimPoliceDeptId". The initializer gives new responses an empty officer,
        ''' but deserialization skips it, so a missing element leaves Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceDeptId")>
        Private m_ClaimPoliceOfficer As New Common.Objects.Claims.PoliceFire.PoliceOfficer
        Public Property ClaimPoliceOfficer As Common.Objects.Claims.PoliceFire.PoliceOfficer
            Set(value As Common.Objects.Claims.PoliceFire.PoliceOfficer)
                m_ClaimPoliceOfficer = value
            End Set
            Get
                Return m_ClaimPoliceOfficer
            End Get
        End Property

    End Class

    <MessageContract(WrapperName:="LoadOfficerClaimPolice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadOfficerClaimPolice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
