' Message contracts for asking how many medical providers belong to one medical facility. The
' request carries the facility id as a Long, and the response returns the count as a Long.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetMedicalFacilityProviderCount
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A facility id of 0 is not sent and reads back as 0.
        ''' </summary>
        <DataMember(Name:="MedicalFacilityId", EmitDefaultValue:=False)>
        Private m_MedicalFacilityId As Long
        Public Property MedicalFacilityId As Long
            Get
                Return m_MedicalFacilityId
            End Get
            Set(value As Long)
                m_MedicalFacilityId = value
            End Set
        End Property
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A count of 0 is not emitted. Because a Long defaults to 0, the receiver still reads 0,
        ''' so a facility with no providers comes through as 0.
        ''' </summary>
        <DataMember(Name:="MedicalProviderCount", EmitDefaultValue:=False)>
        Private m_MedicalProviderCount As Long
        Public Property MedicalProviderCount As Long
            Get
                Return m_MedicalProviderCount
            End Get
            Set(value As Long)
                m_MedicalProviderCount = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetMedicalFacilityProviderCount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetMedicalFacilityProviderCount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
