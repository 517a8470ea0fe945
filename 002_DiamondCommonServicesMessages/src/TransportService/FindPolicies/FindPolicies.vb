' Defines the messages for finding policies. The request gives a selection type id, a Value
' string, a flag for including rewrite policies and the transport Settings, and the response
' returns a collection of ExportPayloadItem entries.
Namespace TransportService.FindPolicies

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A False IncludeRewritePolicies or a 0 PolicySelectionTypeId is not written, so the
        ''' receiver gets the same values it would from missing elements.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property IncludeRewritePolicies As Boolean
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property PolicySelectionTypeId As Int32
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Settings As Diamond.Common.Transport.Objects.Settings
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Value As String

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Transport.Objects.ExportPayloadItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Items starts as an empty collection, so a reply built here and never filled still sends
        ''' an empty Items element. The data contract serializer does not run this initializer, so a
        ''' received reply with no Items element holds Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Property Items As New System.Collections.ObjectModel.Collection(Of Common.Transport.Objects.ExportPayloadItem)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="FindPolicies.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="FindPolicies.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
