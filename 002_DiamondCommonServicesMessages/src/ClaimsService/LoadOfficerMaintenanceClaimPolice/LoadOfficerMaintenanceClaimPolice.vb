' Defines the WCF messages for loading police officers for maintenance under a given police
' department id. The request carries that Int64 id, and the response returns full PoliceOfficer
' objects. Both classes serialize private backing fields, so the wire names come from the field
' attributes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadOfficerMaintenanceClaimPolice
    <MessageContract(WrapperName:="LoadOfficerMaintenanceClaimPolice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadOfficerMaintenanceClaimPolice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Unlike the police list and load requests, this id is written under "ClaimPoliceDeptId",
        ''' matching its property name. An id of 0 is omitted.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceDeptId")>
        Private m_ClaimPoliceDeptId As Int64
        Public Property ClaimPoliceDeptId As Int64
            Set(value As Int64)
                m_ClaimPoliceDeptId = value
            End Set
            Get
                Return m_ClaimPoliceDeptId
            End Get
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(PoliceFire.PoliceOfficer))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' No initializer: the collection is Nothing until assigned, and a Nothing value is left
        ''' out of the message, so readers should check for Nothing before iterating.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceOfficerList")>
        Private m_ClaimPoliceOfficers As Objects.InsCollection(Of PoliceFire.PoliceOfficer)
        Public Property ClaimPoliceOfficers As Objects.InsCollection(Of PoliceFire.PoliceOfficer)
            Set(value As Objects.InsCollection(Of PoliceFire.PoliceOfficer))
                m_ClaimPoliceOfficers = value
            End Set
            Get
                Return m_ClaimPoliceOfficers
            End Get
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

End Namespace
