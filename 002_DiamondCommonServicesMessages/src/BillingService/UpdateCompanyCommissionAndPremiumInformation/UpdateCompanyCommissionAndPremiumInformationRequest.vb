' Message types for updating company commission and premium information. RequestData carries one
' policy Image, and ResponseData returns a success flag. Request and Response pair these data
' classes with WCF message contracts by wrapper name.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel
Imports Diamond.Common.Services

Namespace BillingService.UpdateCompanyCommissionAndPremiumInformation

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' There is no lazy creation, so Image is Nothing until assigned, and a Nothing image is
        ''' left out of the serialized request.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Private m_Image As Common.Objects.Policy.Image
        Public Property [Image] As Common.Objects.Policy.Image
            Get
                Return Me.m_Image
            End Get
            Set(ByVal value As Common.Objects.Policy.Image)
                Me.m_Image = value
            End Set
        End Property
    End Class
End Namespace

Namespace BillingService.UpdateCompanyCommissionAndPremiumInformation

    <DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

        ''' <summary>
        ''' False isn't written, so a failed update and an unset flag read the same.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
		Public Property [Success] As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property


    End Class
End Namespace

Namespace BillingService.UpdateCompanyCommissionAndPremiumInformation

    <MessageContract(WrapperName:="UpdateCompanyCommissionAndPremiumInformation.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class
End Namespace

Namespace BillingService.UpdateCompanyCommissionAndPremiumInformation

    <MessageContract(WrapperName:="UpdateCompanyCommissionAndPremiumInformation.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
