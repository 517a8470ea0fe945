' Defines the reply carrying hurricane blackout records as an InsCollection of the Administration
' HurricaneBlackout type, with serialization callback hooks, wrapped as
' LoadHurricaneBlackoutDates.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.LoadHurricaneBlackoutDates
    ''' <summary>
    ''' The type is named by its full Global path because this file does not import the
    ''' Administration namespace.
    ''' </summary>
    <DataContract(), KnownType(GetType(Global.Diamond.Common.Objects.Administration.HurricaneBlackout))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' While Nothing, the collection is omitted; an empty collection is still written.
        ''' </summary>
        <DataMember(Name:="HurricaneBlackoutDates", EmitDefaultValue:=False)> _
        Private m_HurricaneBlackoutDates As InsCollection(Of Global.Diamond.Common.Objects.Administration.HurricaneBlackout)

        Public Property HurricaneBlackoutDates() As InsCollection(Of Global.Diamond.Common.Objects.Administration.HurricaneBlackout)
            Get
                Return Me.m_HurricaneBlackoutDates
            End Get
            Set(ByVal value As InsCollection(Of Global.Diamond.Common.Objects.Administration.HurricaneBlackout))
                Me.m_HurricaneBlackoutDates = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these methods around writing and after reading. Their empty bodies
        ''' change nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnSerializedAttribute()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnDeserializedAttribute()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadHurricaneBlackoutDates.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
