' Defines the WCF messages for listing police officers as ComboData2 entries. The request carries
' two Int64 ids, a department id and an officer id, each serialized from its private field. The
' response returns the list, which starts empty on instances built in code.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadOfficerListClaimPolice
    <MessageContract(WrapperName:="LoadOfficerListClaimPolice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadOfficerListClaimPolice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Sent as "ClaimPoliceDept". With EmitDefaultValue off, an id of 0 is dropped, and the
        ''' receiver reads it back as 0 anyway.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceDept")>
        Private m_ClaimPoliceDeptId As Int64
        Public Property ClaimPoliceDeptId As Int64
            Set(value As Int64)
                m_ClaimPoliceDeptId = value
            End Set
            Get
                Return m_ClaimPoliceDeptId
            End Get
        End Property

        ''' <summary>
        ''' Serialized independently of the department id, so either one can be set alone; leaving
        ''' either at 0 simply omits it from the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceOfficerId")>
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
    <KnownType(GetType(ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The element name "ClaimPoliceOfficerList" is also used by the officer maintenance
        ''' response, which carries PoliceOfficer objects instead of ComboData2. A deserialized
        ''' response that omitted it holds Nothing, not an empty list.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceOfficerList")>
        Private m_ClaimPoliceOfficerList As New InsCollection(Of ComboData2)
        Public Property ClaimPoliceOfficerList As InsCollection(Of ComboData2)
            Set(value As InsCollection(Of ComboData2))
                m_ClaimPoliceOfficerList = value
            End Set
            Get
                Return m_ClaimPoliceOfficerList
            End Get
        End Property

    End Class

End Namespace
