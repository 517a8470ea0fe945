' Defines the request and response messages for an operation that sends a customer id plus
' collections of agencies, agency producers and users, and reports whether the save succeeded.
' Request and Response bind RequestData and ResponseData to the generic message base classes, and
' the wrapper names set the outer element names on the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace ComposerUpdateService.SyncDiamondToComposer

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Every member here emits its default value, so a zero customer id and Nothing collections
        ''' are still written out, as explicit nil elements, rather than left out of the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=True)>
        Public Property CustomerId As Integer
        <DataMember(EmitDefaultValue:=True)>
        Public Property Agencies As InsCollection(Of Agency)
        <DataMember(EmitDefaultValue:=True)>
        Public Property AgencyProducers As InsCollection(Of AgencyProducer)
        <DataMember(EmitDefaultValue:=True)>
        Public Property Users As InsCollection(Of Objects.Administration.Users)


    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is the default and is left out, and the receiver reads False either way.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property SaveSuccessful As Boolean

    End Class

    <MessageContract(WrapperName:="SyncDiamondToComposer.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <MessageContract(WrapperName:="SyncDiamondToComposer.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

'-- Eof
