' Message contracts for saving one MedicalBillDetail. The response returns only a success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.SaveMedicalBillDetail
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The initializer is skipped on deserialization. A request sent with Nothing therefore
        ''' reaches the service with Nothing here, rather than an empty MedicalBillDetail.
        ''' </summary>
        <DataMember(Name:="MedicalBillDetail", EmitDefaultValue:=False)>
        Private m_MedicalBillDetail As New MedicalBillDetail()
        ''' <remarks>This item is Required</remarks>
        Public Property MedicalBillDetail As MedicalBillDetail
            Get
                Return m_MedicalBillDetail
            End Get
            Set(value As MedicalBillDetail)
                m_MedicalBillDetail = value
            End Set
        End Property
    End Class

    <DataContract>
    Public Class Responsedata
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never emitted, so a missing Success element reads as False, the same as an
        ''' explicit failure.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveMedicalBillDetail.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveMedicalBillDetail.Response")>
    Public Class Response
        Inherits ResponseBase(Of Responsedata)
    End Class
End Namespace
