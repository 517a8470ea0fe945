' Message contracts for loading one medical bill detail by its integer id. The response carries
' the loaded MedicalBillDetail.
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalBillDetail

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="MedicalBillDetailId", EmitDefaultValue:=False)>
        Private m_MedicalBillDetailId As Integer
        Public Property MedicalBillDetailId As Integer
            Get
                Return m_MedicalBillDetailId
            End Get
            Set(value As Integer)
                m_MedicalBillDetailId = value
            End Set
        End Property
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The initializer gives a newly constructed response an empty MedicalBillDetail. The
        ''' DataContractSerializer does not run field initializers when it deserializes, though. If
        ''' the sender set Nothing, the element is omitted and the property returns Nothing on the
        ''' receiving side.
        ''' </summary>
        <DataMember(Name:="MedicalBillDetail", EmitDefaultValue:=False)>
        Private m_MedicalBillDetail As New MedicalBillDetail()
        Public Property MedicalBillDetail As MedicalBillDetail
            Get
                Return m_MedicalBillDetail
            End Get
            Set(value As MedicalBillDetail)
                m_MedicalBillDetail = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadMedicalBillDetail.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMedicalBillDetail.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
