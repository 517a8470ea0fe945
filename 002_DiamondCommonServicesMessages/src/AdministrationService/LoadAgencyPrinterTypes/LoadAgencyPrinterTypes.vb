' Message contracts for loading agency printer types. The request adds nothing to RequestDataBase,
' and the response returns a collection of PrinterType under the wire name PrinterTypes.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAgencyPrinterTypes

    ''' <summary>
    ''' Adds no members of its own, so a request carries only what RequestDataBase serializes, yet
    ''' it still gives RequestBase a concrete DataContract type to wrap.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class


    <MessageContract(WrapperName:="LoadAgencyPrinterTypes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(PrinterType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Has no initializer, so the property returns Nothing until a collection is assigned or
        ''' read from a message, and a Nothing value is omitted from the output.
        ''' </summary>
        <DataMember(Name:="PrinterTypes", EmitDefaultValue:=False)>
        Private m_PrinterTypes As InsCollection(Of PrinterType)
        Public Property PrinterTypes() As InsCollection(Of PrinterType)
            Get
                Return m_PrinterTypes
            End Get
            Set(ByVal value As InsCollection(Of PrinterType))
                m_PrinterTypes = value
            End Set
        End Property

        <OnSerializing()> _
       Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgencyPrinterTypes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
