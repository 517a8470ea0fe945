' Defines the reply for loading one catastrophe. ResponseData carries the Catastrophe and its
' collection of CatastropheState entries, and Response wraps it through ResponseBase. Both getters
' return their fields as they are. EmitDefaultValue off drops Nothing members, so a part the
' sender leaves unset is absent from the message and reads back as Nothing.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadCatastrophe

    ''' <summary>
    ''' KnownType lists the class itself and CatastropheState as types the data contract serializer
    ''' accepts when it works with this contract.
    ''' </summary>
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ResponseData)), KnownType(GetType(CatastropheState))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <System.Runtime.Serialization.DataMember(Name:="Catastrophe", EmitDefaultValue:=False)>
        Private m_Catastrophe As Catastrophe

        <System.Runtime.Serialization.DataMember(Name:="CatastropheStates", EmitDefaultValue:=False)>
        Private m_CatastropheStates As InsCollection(Of CatastropheState)


        Public Property Catastrophe() As Catastrophe
            Get
                Return Me.m_Catastrophe
            End Get
            Set(ByVal value As Catastrophe)
                Me.m_Catastrophe = value
            End Set
        End Property

        Public Property CatastropheStates() As InsCollection(Of CatastropheState)
            Get
                Return Me.m_CatastropheStates
            End Get
            Set(ByVal value As InsCollection(Of CatastropheState))
                Me.m_CatastropheStates = value
            End Set
        End Property

        ''' <summary>
        ''' These callbacks run before serializing, after serializing and after deserializing. Their
        ''' bodies are empty, so they change nothing.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastrophe.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
