' Defines the WCF messages for loading police departments for maintenance. The request adds no
' fields of its own, so its input comes only from what RequestDataBase declares. The response
' returns full PoliceDepartment objects in a collection that is serialized from its private field.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadDeptMaintenanceClaimPolice
    <MessageContract(WrapperName:="LoadDeptMaintenanceClaimPolice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadDeptMaintenanceClaimPolice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    <KnownType(GetType(PoliceFire.PoliceDepartment))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Travels as "ClaimPoliceDeptList", the same element name the ComboData2 list response
        ''' uses. It has no initializer, so it is Nothing until assigned, and a Nothing value is
        ''' left out of the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceDeptList")>
        Private m_ClaimPoliceDepts As Objects.InsCollection(Of PoliceFire.PoliceDepartment)
        Public Property ClaimPoliceDepts As Objects.InsCollection(Of PoliceFire.PoliceDepartment)
            Set(value As Objects.InsCollection(Of PoliceFire.PoliceDepartment))
                m_ClaimPoliceDepts = value
            End Set
            Get
                Return m_ClaimPoliceDepts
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
