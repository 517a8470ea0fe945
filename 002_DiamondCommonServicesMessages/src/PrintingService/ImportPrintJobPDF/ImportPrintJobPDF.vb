' Uploads a print job's PDF bytes together with the policy, image, print event and recipient ids
' they belong to, and gets back a Success flag. The auto-implemented properties are themselves the
' data members. Request and Response rely on the compiler-supplied default constructors.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PrintingService.ImportPrintJobPDF

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property PDF As Byte()
        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyId As Integer
        <DataMember(EmitDefaultValue:=False)>
        Public Property PolicyImageNumber As Integer
        ''' <summary>
        ''' Nullable, so an unset date is Nothing and is left out of the message. With a plain Date,
        ''' the unset value would still be a real date value.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ProcessDate As DateTime?
        <DataMember(EmitDefaultValue:=False)>
        Public Property PrintEventId As Integer
        <DataMember(EmitDefaultValue:=False)>
        Public Property PrintRecipientId As Integer
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, and a reply without Success reads as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Success As Boolean
    End Class

    <MessageContract(WrapperName:="ImportPrintJobPDF.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ImportPrintJobPDF.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
