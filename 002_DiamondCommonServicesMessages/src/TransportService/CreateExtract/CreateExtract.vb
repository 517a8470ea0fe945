' Defines the messages for creating extracts. The request carries an ExportPayload and the
' transport Settings, and the response returns a collection of ExtractFile objects, each of which
' has the type ImportExtract takes. Properties declared without a Name serialize under their own
' names, so renaming one changes the wire contract.
Imports Diamond.Common.Transport.Objects

Namespace TransportService.CreateExtract

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Payload As ExportPayload

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Settings As Settings
    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Transport.Objects.ExtractFile))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Files As System.Collections.ObjectModel.Collection(Of Common.Transport.Objects.ExtractFile)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateExtract.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="CreateExtract.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
