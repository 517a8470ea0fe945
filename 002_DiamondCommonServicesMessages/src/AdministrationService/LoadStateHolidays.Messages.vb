' Messages for loading state holidays. The request adds no members to RequestDataBase, and the
' response returns an InsCollection of StateHoliday. StateHoliday is registered as a known type,
' and serializer callbacks are declared on the response.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService
Namespace LoadStateHolidays

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(StateHoliday))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="StateHolidays", EmitDefaultValue:=False)>
        Private m_StateHolidays As InsCollection(Of StateHoliday)

        ''' <summary>
        ''' A plain pass-through where Nothing stays Nothing. A caller reading a response that had
        ''' no StateHolidays element gets Nothing, not an empty collection.
        ''' </summary>
        Public Property StateHolidays As InsCollection(Of StateHoliday)
            Get
                Return m_StateHolidays
            End Get
            Set(value As InsCollection(Of StateHoliday))
                m_StateHolidays = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer runs this attribute-bound callback before writing; the next two run after
        ''' writing and after reading. Each must keep its single StreamingContext parameter, as the
        ''' serializer requires of callback methods.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadStateHolidays.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadStateHolidays.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
End Namespace
