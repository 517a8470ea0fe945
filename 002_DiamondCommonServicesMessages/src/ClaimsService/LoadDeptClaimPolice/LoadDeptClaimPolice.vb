' Defines the WCF messages for loading one police department by its Int64 id and returning a
' PoliceDepartment. In both data classes the serializer reads and writes the private backing field
' rather than the public property, so the wire names come from the field attributes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services

Namespace ClaimsService.LoadDeptClaimPolice

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The id travels under the element name "ClaimPoliceDept", not the property name, so any
        ''' peer must use that name to set it. An id of 0 is omitted.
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

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Serialized under the element name "ClaimPoliceDeptId". A Nothing department is left out
        ''' of the message, and the receiver then reads Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceDeptId")>
        Private m_ClaimPoliceDept As Common.Objects.Claims.PoliceFire.PoliceDepartment
        Public Property ClaimPoliceDept As Common.Objects.Claims.PoliceFire.PoliceDepartment
            Set(value As Common.Objects.Claims.PoliceFire.PoliceDepartment)
                m_ClaimPoliceDept = value
            End Set
            Get
                Return m_ClaimPoliceDept
            End Get
        End Property

    End Class

    <MessageContract(WrapperName:="LoadDeptClaimPolice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadDeptClaimPolice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
