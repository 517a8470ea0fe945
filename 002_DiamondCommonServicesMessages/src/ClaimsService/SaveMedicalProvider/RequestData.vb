' Carries one MedicalProvider to save.
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.SaveMedicalProvider

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The initializer gives a fresh object when the request is built in code. The serializer
        ''' skips initializers, so a request without this element arrives with MedicalProvider as
        ''' Nothing.
        ''' </summary>
        <runtime.serialization.datamember(name:="MedicalProvider", emitdefaultvalue:=false)> Private m_MedicalProvider As New MedicalProvider
        Public Property MedicalProvider As MedicalProvider
            Get
                Return m_MedicalProvider
            End Get
            Set(value As MedicalProvider)
                m_MedicalProvider = value
            End Set
        End Property

    End Class
End Namespace
