' Declares the LoadPayeeList reply message, whose body carries a ResponseData of payee rows.
Namespace ClaimsService.LoadPayeeList
    <System.ServiceModel.MessageContract(WrapperName:="LoadPayeeList.Response")> _
         Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
