' Defines the WCF messages for loading holidays. RequestData adds no members of its own, and
' ResponseData returns a collection of Holiday objects. Request and Response wrap them through the
' generic base classes under the "LoadHolidays" wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace AdministrationService.LoadHolidays

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub


    End Class

    <DataContract()>
    <KnownType(GetType(Holiday))>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' This field has no initializer, so a new ResponseData returns Nothing until Holidays is
        ''' assigned. Because EmitDefaultValue is off, that Nothing is left out of the message, and
        ''' the receiver also reads Nothing rather than an empty collection.
        ''' </summary>
        <DataMember(Name:="Holidays", EmitDefaultValue:=False)>
        Private m_Holidays As InsCollection(Of Holiday)
        Public Property Holidays() As InsCollection(Of Holiday)
            Get
                Return m_Holidays
            End Get

            Set(ByVal value As InsCollection(Of Holiday))
                m_Holidays = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadHolidays.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadHolidays.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
