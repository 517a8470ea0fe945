' Defines the reply listing the counties of a hurricane blackout. ResponseData holds an
' InsCollection of HurricaneBlackoutCounties under the same wire name, registers that type as
' known and declares serialization callbacks. Response wraps it as
' LoadHurricaneBlackoutCounties.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadHurricaneBlackoutCounties
    <DataContract(), KnownType(GetType(HurricaneBlackoutCounties))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The field has no initializer, so the collection is Nothing until it is set, and while
        ''' Nothing it is left out of the message.
        ''' </summary>
        <DataMember(Name:="HurricaneBlackoutCounties", EmitDefaultValue:=False)> _
        Private m_HurricaneBlackoutCounties As InsCollection(Of HurricaneBlackoutCounties)

        Public Property HurricaneBlackoutCounties() As InsCollection(Of HurricaneBlackoutCounties)
            Get
                Return Me.m_HurricaneBlackoutCounties
            End Get
            Set(ByVal value As InsCollection(Of HurricaneBlackoutCounties))
                Me.m_HurricaneBlackoutCounties = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these methods before writing, after writing and after reading.
        ''' Their bodies are empty, so they leave the collection as it is.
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

    <MessageContract(WrapperName:="LoadHurricaneBlackoutCounties.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
