' Message contracts for loading one medical treatment. The request locates it with three integers:
' the claim control id, the claimant number and the treatment number. The response carries the
' MedicalTreatment found.
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalTreatment

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each of the three keys is omitted from the message when it is 0 and read back as 0. A
        ''' request for treatment 0 therefore looks the same as one that never set the number.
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

        <DataMember(Name:="MedicalTreatmentNum", EmitDefaultValue:=False)>
        Private m_MedicalTreatmentNum As Integer
        Public Property MedicalTreatmentNum As Integer
            Get
                Return m_MedicalTreatmentNum
            End Get
            Set(value As Integer)
                m_MedicalTreatmentNum = value
            End Set
        End Property
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A new response holds an empty MedicalTreatment. Deserialization bypasses field
        ''' initializers, so a Nothing sent by the service arrives as Nothing, not as an empty
        ''' treatment.
        ''' </summary>
        <DataMember(Name:="MedicalTreatment", EmitDefaultValue:=False)>
        Private m_MedicalTreatment As New MedicalTreatment()
        Public Property MedicalTreatment As MedicalTreatment
            Get
                Return m_MedicalTreatment
            End Get
            Set(value As MedicalTreatment)
                m_MedicalTreatment = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadMedicalTreatment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMedicalTreatment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
