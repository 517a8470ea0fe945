' Contracts for updating one medical treatment summary and returning a Boolean result, using
' auto-implemented properties instead of explicit backing fields.
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.UpdateMedicalTreatmentSummary

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Without a Name, the element is called Summary after the property, so renaming the property
    ''' changes the wire format.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)>
    Public Property Summary() As MedicalTreatmentSummary

	End Class

	<DataContract()>
	Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(EmitDefaultValue:=False)>
    Public Property Result() As Boolean

  End Class

  <MessageContract(WrapperName:="UpdateMedicalTreatmentSummary.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="UpdateMedicalTreatmentSummary.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
