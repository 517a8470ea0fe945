' Defines the TransferPaymentProfiles message pair. The request names the source and destination
' clients and customer profiles, a source policy, a default payment profile id and an array of
' payment profile ids, and the response returns one Boolean result.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace CreditCardService.TransferPaymentProfiles
	<DataContract> _
Public Class RequestData
        Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False)>
		Public Property DestinationClientId As Integer

		<DataMember(EmitDefaultValue:=False)>
		Public Property DestinationCustomerProfileId As String

		<DataMember(EmitDefaultValue:=False)>
		Public Property DefaultPaymentProfileId As String

        ''' <summary>
        ''' A Nothing array is omitted and arrives as Nothing, while an empty array is written and
        ''' arrives empty.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property PaymentProfileIdentifiers As String()
  
        <DataMember(EmitDefaultValue:=False)>
		Public Property SourceClientId As Integer

		<DataMember(EmitDefaultValue:=False)>
		Public Property SourceCustomerProfileId As String

		<DataMember(EmitDefaultValue:=False)>
		Public Property SourcePolicyId As Integer
    End Class
<DataContract> _
	Public Class ResponseData
        Inherits ResponseDataBase

		''' <summary>
		''' Result is only written when True; False and unset look the same to the reader.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean

    End Class

    <MessageContract(WrapperName:="TransferPaymentProfiles.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="TransferPaymentProfiles.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
