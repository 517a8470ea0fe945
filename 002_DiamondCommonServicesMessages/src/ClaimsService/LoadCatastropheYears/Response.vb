' Defines the reply listing catastrophe years as CatastropheYear items. Response wraps
' ResponseData through ResponseBase under the wrapper name LoadCatastropheYears.Response.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadCatastropheYears

    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ResponseData)), KnownType(GetType(CatastropheYear))>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' This member is sent under the name Catastrophes, not CatastropheYears, so the receiver
        ''' must match on Catastrophes. Renaming the field or property changes nothing on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Catastrophes", EmitDefaultValue:=False)>
        Private m_CatastropheYears As InsCollection(Of CatastropheYear)

        ''' <summary>
        ''' The getter returns the field as it is, so the value is Nothing when the sender left it
        ''' unset and it was omitted.
        ''' </summary>
        Public Property CatastropheYears() As InsCollection(Of CatastropheYear)
            Get
                Return Me.m_CatastropheYears
            End Get
            Set(ByVal value As InsCollection(Of CatastropheYear))
                Me.m_CatastropheYears = value
            End Set
        End Property


        ''' <summary>
        ''' These are empty serialization callbacks that change no state.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        ' Occurs after the object has been serialized.
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ' Occurs after the object has been de-serialized.
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastropheYears.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
