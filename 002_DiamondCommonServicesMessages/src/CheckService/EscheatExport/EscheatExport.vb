' Defines the escheat export messages: the request names a bank account id, and the response
' returns a Boolean `Result`.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CheckService.EscheatExport

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' `DataMember` is on an auto-property, so the member name on the wire is the property
        ''' name. An id of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property BankAccountId As Integer

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False `Result` is not written and deserializes as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean

    End Class

    <MessageContract(WrapperName:="EscheatExport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="EscheatExport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
