' Message contracts for the LoadMedicalFacilityMaintenance operation. The request holds a medical
' provider id as an Integer. The response returns a collection of full MedicalFacility objects,
' unlike the ComboData2 entries used by LoadMedicalFacilityList.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalFacilityMaintenance

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="MedicalProviderId", EmitDefaultValue:=False)>
        Private m_MedicalProviderId As Integer
        Public Property MedicalProviderId As Integer
            Get
                Return m_MedicalProviderId
            End Get
            Set(value As Integer)
                m_MedicalProviderId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Registering MedicalFacility as a known type lets the serializer read instances of it inside
    ''' the collection.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(MedicalFacility))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A new response starts with an empty collection. After deserialization, an omitted
        ''' element leaves the field Nothing, because the initializer is not run.
        ''' </summary>
        <DataMember(Name:="MedicalFacilities", EmitDefaultValue:=False)>
        Private m_MedicalFacilities As New InsCollection(Of MedicalFacility)()
        Public Property MedicalFacilities As InsCollection(Of MedicalFacility)
            Get
                Return m_MedicalFacilities
            End Get
            Set(value As InsCollection(Of MedicalFacility))
                m_MedicalFacilities = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadMedicalFacilityMaintenance.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMedicalFacilityMaintenance.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
