' Declares the response payload and message contracts for loading available agency
' company-state-LOB reimbursement records. ResponseData returns an InsCollection of
' AgencyCompanyStateLobReimbursement. The Request and Response message contracts add no fields of
' their own and only set the wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAvailableCompanyStateLobReimbursement

    <KnownType(GetType(AgencyCompanyStateLobReimbursement)), DataContract()> Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Omitted from the message when Nothing, in which case the receiver also gets Nothing. An
        ''' empty collection is still written and arrives empty.
        ''' </summary>
        <DataMember(Name:="AvailableCompanyStateLobReimbursement", EmitDefaultValue:=False)> Public Property AvailableCompanyStateLobReimbursement As InsCollection(Of AgencyCompanyStateLobReimbursement)

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAvailableCompanyStateLobReimbursement.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAvailableCompanyStateLobReimbursement.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
