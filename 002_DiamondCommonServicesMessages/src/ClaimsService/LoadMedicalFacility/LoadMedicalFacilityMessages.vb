' Message contracts for loading a single medical facility by its Long id. The response carries the
' MedicalFacility.
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalFacility

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' An id of 0 is not written to the message and reads back as 0.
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
        ''' The field holds an empty MedicalFacility when the response is constructed, but the
        ''' serializer does not run this initializer when reading. If the sender set Nothing, the
        ''' receiver gets Nothing.
        ''' </summary>
        <DataMember(Name:="MedicalFacility", EmitDefaultValue:=False)>
        Private m_MedicalFacility As New MedicalFacility()
        Public Property MedicalFacility As MedicalFacility
            Get
                Return m_MedicalFacility
            End Get
            Set(value As MedicalFacility)
                m_MedicalFacility = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadMedicalFacility.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMedicalFacility.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
