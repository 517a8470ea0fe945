' Defines the ModelISOLoadPrevRecords call, shaped the same as ModelISOLoadNextRecords: a request
' payload with a VIN and a response payload with a collection of ModelISOLookup objects, wrapped
' by message contracts. The request callbacks leave a blank VIN off the wire and keep Vin as a
' non-null string in memory.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects


Namespace VinService.ModelISOLoadPrevRecords
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Private m_Vin As String

        Public Property Vin() As String
            Get
                Return m_Vin
            End Get
            Set(ByVal value As String)
                m_Vin = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Turns an empty or whitespace Vin into Nothing just before writing, so the element is
            ' omitted.
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts "" back after writing; a VIN that was "  " before serialization is ""
            ' afterwards.
            If m_Vin Is Nothing Then m_Vin = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' When the message carried no Vin element, the field arrives as Nothing and is
            ' replaced with "".
            If m_Vin Is Nothing Then m_Vin = String.Empty
        End Sub

    End Class


    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup))>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="ModelISO", EmitDefaultValue:=False)>
        Private m_ModelISO As InsCollection(Of Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup)

        ''' <summary>
        ''' No lazy creation here: a response without a ModelISO element leaves this property
        ''' Nothing, so check it before looping.
        ''' </summary>
        Public Property ModelISO() As InsCollection(Of Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup)
            Get
                Return m_ModelISO
            End Get
            Set(ByVal value As InsCollection(Of Global.Diamond.Common.Objects.VehicleInfoLookup.ModelISOLookup))
                m_ModelISO = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <MessageContract(WrapperName:="ModelISOLoadPrevRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="ModelISOLoadPrevRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
