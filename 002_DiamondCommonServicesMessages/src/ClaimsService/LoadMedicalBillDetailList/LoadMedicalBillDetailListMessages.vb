' Message contracts for listing the medical bill details of one claimant on a claim. The request
' identifies the claimant by claim control id and claimant number. The response returns the
' matching MedicalBillDetail items in a collection.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalBillDetailList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both keys use EmitDefaultValue False, so a 0 in either one is not sent and the service
        ''' sees 0 for it.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Registers MedicalProvider as a known type, so the serializer accepts it wherever the
    ''' contract declares a base type.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(MedicalProvider))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A new response starts with an empty collection. Deserialization skips this initializer,
        ''' so an omitted list arrives as Nothing rather than as an empty collection.
        ''' </summary>
        <DataMember(Name:="MedicalBillDetailList", EmitDefaultValue:=False)>
        Private m_MedicalBillDetailList As New InsCollection(Of MedicalBillDetail)()
        Public Property MedicalBillDetailList As InsCollection(Of MedicalBillDetail)
            Get
                Return m_MedicalBillDetailList
            End Get
            Set(value As InsCollection(Of MedicalBillDetail))
                m_MedicalBillDetailList = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadMedicalBillDetailList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMedicalBillDetailList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
