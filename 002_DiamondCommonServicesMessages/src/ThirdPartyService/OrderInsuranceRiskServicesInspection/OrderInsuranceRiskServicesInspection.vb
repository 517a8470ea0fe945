' Defines the WCF contracts for ordering an inspection. The request carries one
' carrier-information object, which is left out of the message when Nothing. The response adds no
' members beyond its base, and Request and Response wrap both bodies as message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.OrderInsuranceRiskServicesInspection
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase
        <DataMember(Name:="LC360CarrierInformation", EmitDefaultValue:=False)>
        Private m_LC360CarrierInformation As ThirdParty.IRSInspections.LC360CarrierInformation

        ''' <summary>
        ''' The brackets only escape the identifier; the property's name is LC360CarrierInformation,
        ''' the same as its type.
        ''' </summary>
        Public Property [LC360CarrierInformation] As ThirdParty.IRSInspections.LC360CarrierInformation
            Get
                Return m_LC360CarrierInformation
            End Get
            Set(value As ThirdParty.IRSInspections.LC360CarrierInformation)
                m_LC360CarrierInformation = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="OrderInsuranceRiskServicesInspection.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="OrderInsuranceRiskServicesInspection.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
