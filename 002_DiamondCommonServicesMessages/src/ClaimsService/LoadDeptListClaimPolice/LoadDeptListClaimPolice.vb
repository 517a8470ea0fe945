' Defines the WCF messages for listing police departments as ComboData2 entries, given a police
' department id in the request. As in the other police messages, the serializer works on the
' private fields. The response list starts out empty on instances built in code.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadDeptListClaimPolice
    <MessageContract(WrapperName:="LoadDeptListClaimPolice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadDeptListClaimPolice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Sent as "ClaimPoliceDept"; an id of 0 is left out and reads back as 0.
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
    <KnownType(GetType(ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Field initializers don't run on deserialized instances, so an omitted list arrives as
        ''' Nothing there, even though new instances start empty.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPoliceDeptList")>
        Private m_ClaimPoliceDeptList As New InsCollection(Of ComboData2)
        Public Property ClaimPoliceDeptList As InsCollection(Of ComboData2)
            Set(value As InsCollection(Of ComboData2))
                m_ClaimPoliceDeptList = value
            End Set
            Get
                Return m_ClaimPoliceDeptList
            End Get
        End Property

    End Class

End Namespace
