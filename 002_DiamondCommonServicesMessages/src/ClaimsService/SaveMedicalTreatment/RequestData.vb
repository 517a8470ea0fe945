' Carries one MedicalTreatment to save.
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.SaveMedicalTreatment

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The initializer gives a fresh object when the request is built in code. The serializer
        ''' skips initializers, so a request without this element arrives with MedicalTreatment as
        ''' Nothing.
        ''' </summary>
        <runtime.serialization.datamember(name:="MedicalTreatment", emitdefaultvalue:=false)> Private m_MedicalTreatment As New MedicalTreatment
        Public Property MedicalTreatment As MedicalTreatment
            Get
                Return m_MedicalTreatment
            End Get
            Set(value As MedicalTreatment)
                m_MedicalTreatment = value
            End Set
        End Property

    End Class
End Namespace
