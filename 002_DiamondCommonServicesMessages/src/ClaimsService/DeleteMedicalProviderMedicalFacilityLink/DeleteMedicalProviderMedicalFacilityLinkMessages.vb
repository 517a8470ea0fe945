' Message contracts for the operation that removes the link between a medical provider and a
' medical facility. The caller fills RequestData with the two ids, and Request carries it under
' the DeleteMedicalProviderMedicalFacilityLink.Request wrapper. The reply's Responsedata reports
' the outcome in a single flag, wrapped by Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.DeleteMedicalProviderMedicalFacilityLink
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False leaves this element out when the id is 0. The receiver then reads
        ''' the Integer default, which is also 0, so an unset id travels as 0.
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
        ''' False is never written to the wire, so a missing Success element and an explicit failure
        ''' both arrive as False.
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

    <MessageContract(WrapperName:="DeleteMedicalProviderMedicalFacilityLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteMedicalProviderMedicalFacilityLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of Responsedata)
    End Class
End Namespace
