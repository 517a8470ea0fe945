' Defines the messages for listing extract tables. The request carries only the transport
' Settings, and the response returns a collection of ExportPayloadTable entries.
Namespace TransportService.GetExtractTables

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Settings As Common.Transport.Objects.Settings

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Transport.Objects.ExportPayloadTable))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The initializer creates Items empty for replies built in code. A deserialized reply that
        ''' carried no Items element keeps Nothing, because the serializer skips constructors and
        ''' initializers.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Items As New System.Collections.ObjectModel.Collection(Of Common.Transport.Objects.ExportPayloadTable)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetExtractTables.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetExtractTables.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
