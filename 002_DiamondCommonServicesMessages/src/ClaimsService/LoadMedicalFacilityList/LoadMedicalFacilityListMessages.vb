' Message contracts for listing the facilities tied to one medical provider. The request carries
' the provider id, and the response returns the facilities as ComboData2 entries rather than full
' MedicalFacility objects.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadMedicalFacilityList
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A provider id of 0 is omitted and read back as 0.
        ''' </summary>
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

    <DataContract>
    <KnownType(GetType(MedicalFacility))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The wire name is MedicalFacility, not the property name MedicalFacilityList. The
        ''' serializer matches on this name, so changing it on only one side leaves the list unread
        ''' on the other.
        ''' </summary>
        <DataMember(Name:="MedicalFacility", EmitDefaultValue:=False)>
        Private m_MedicalFacilityList As New InsCollection(Of ComboData2)()
        Public Property MedicalFacilityList As InsCollection(Of ComboData2)
            Get
                Return m_MedicalFacilityList
            End Get
            Set(value As InsCollection(Of ComboData2))
                m_MedicalFacilityList = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadMedicalFacilityList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMedicalFacilityList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
