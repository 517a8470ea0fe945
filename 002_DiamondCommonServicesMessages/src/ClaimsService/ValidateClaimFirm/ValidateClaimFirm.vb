' Defines the request and response messages for validating a claimant firm. The request carries
' one Firm object and the response returns a single Valid flag, each wrapped by a generic base
' message under a named wrapper.
#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

#End Region

Namespace ClaimsService.ValidateClaimFirm

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Request "

        <DataMember(Name:="ClaimFirm", EmitDefaultValue:=False)> _
        Private m_firm As Common.Objects.Claims.Claimant.Firm


#End Region
        Public Property Firm() As Common.Objects.Claims.Claimant.Firm
            Get
                Return m_firm
            End Get
            Set(ByVal value As Common.Objects.Claims.Claimant.Firm)
                m_firm = value
            End Set
        End Property
    End Class

    <DataContractAttribute()> _
    Public Class Responsedata
        Inherits ResponseDataBase


#Region " Response "

        ''' <summary>
        ''' A False result is left out of the message because of EmitDefaultValue False, and the
        ''' receiver reads the absent member as False.
        ''' </summary>
        <DataMember(Name:="Valid", EmitDefaultValue:=False)> _
        Private m_Valid As Boolean

#End Region

        Public Property Valid() As Boolean
            Get
                Return m_Valid
            End Get
            Set(ByVal value As Boolean)
                m_Valid = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name sets the element that encloses the message body, so it has to match what
    ''' the other side expects.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="ValidateClaimFirm.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="ValidateClaimFirm.Response")> _
    Public Class Response
        Inherits ResponseBase(Of Responsedata)

    End Class


End Namespace
