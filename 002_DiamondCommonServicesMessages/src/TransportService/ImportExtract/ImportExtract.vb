' Defines the messages for importing an extract. The request sends one ExtractFile, the type
' CreateExtract returns in its Files collection, plus the transport Settings, and the response
' reports a Boolean Result.
Namespace TransportService.ImportExtract

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property ExtractFile As Common.Transport.Objects.ExtractFile

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Settings As Common.Transport.Objects.Settings


    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Result is left off the wire, so a reported failure and a reply missing the
        ''' element both read as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Result As Boolean
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ImportExtract.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ImportExtract.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
