' Message contracts for creating the link between a medical provider and a medical facility. They
' have the same shape as the delete-link messages: two Integer ids in the request and a Success
' flag in the response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveMedicalProviderMedicalFacilityLink
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both ids follow EmitDefaultValue False, so an id of 0 is left out and the receiver reads
        ''' 0. For example, MedicalProviderId=12 with MedicalFacilityId=0 sends only the provider
        ''' id.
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


        <DataMember(Name:="MedicalFacilityId", EmitDefaultValue:=False)>
        Private m_MedicalFacilityId As Integer
        Public Property MedicalFacilityId As Integer
            Get
                Return m_MedicalFacilityId
            End Get
            Set(value As Integer)
                m_MedicalFacilityId = value
            End Set
        End Property
    End Class

    <DataContract>
    Public Class Responsedata
        Inherits ResponseDataBase
        ''' <summary>
        ''' Only True is written, and False arrives through the Boolean default.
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

    <MessageContract(WrapperName:="SaveMedicalProviderMedicalFacilityLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveMedicalProviderMedicalFacilityLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of Responsedata)
    End Class
End Namespace
