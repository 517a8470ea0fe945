' Messages for fetching a limited view of agency details: the request passes an agency id with a
' policy id and image number, and the reply returns one agency together with a collection of its
' producers.
Imports Diamond.Common.Objects.Transactions

Namespace PolicyService.GetLimitedAgencyInfo
    <System.ServiceModel.MessageContract(WrapperName:="GetLimitedAgencyInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property AgencyId As Integer
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property PolicyId As Integer
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property ImageNumber As Integer
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetLimitedAgencyInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    ''' <summary>
    ''' KnownType registers Agency and AgencyProducer with the serializer so those types are
    ''' accepted where the reply's members hold them.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Agency))> _
    <System.Runtime.Serialization.KnownType(GetType(AgencyProducer))>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property Agency As Agency
        ''' <summary>
        ''' The initializer gives each newly constructed reply an empty collection, so the member
        ''' starts out non-Nothing on the sender and an empty list is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> Public Property AgencyProducers As New Diamond.Common.Objects.InsCollection(Of AgencyProducer)
    End Class

End Namespace
