' Defines the reply for catastrophes in a year as a collection of Catastrophe objects. Response
' wraps ResponseData through ResponseBase under LoadCatastrophesForYear.Response.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadCatastrophesForYear

    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ResponseData)), KnownType(GetType(Catastrophe))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <System.Runtime.Serialization.DataMember(Name:="Catastrophes", EmitDefaultValue:=False)>
        Private m_Catastrophes As InsCollection(Of Catastrophe)

        ''' <summary>
        ''' The getter returns the field directly, so an unset or omitted list reads as Nothing.
        ''' Callers need a null check here, unlike the list reply, whose getter creates an empty
        ''' collection.
        ''' </summary>
        Public Property Catastrophes() As InsCollection(Of Catastrophe)
            Get
                Return Me.m_Catastrophes
            End Get
            Set(ByVal value As InsCollection(Of Catastrophe))
                Me.m_Catastrophes = value
            End Set
        End Property


        ''' <summary>
        ''' These callbacks are empty and change no state.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastrophesForYear.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
