' Defines the reply for catastrophes on a date. It holds a single Catastrophe and a collection
' named CatastropheStates whose items are ComboData2 entries rather than CatastropheState objects.
' Both getters return their fields as they are. EmitDefaultValue off drops Nothing members, so an
' unset part is Nothing on both sides.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadCatastrophesForDate

    ''' <summary>
    ''' KnownType registers ComboData2, the item type of the state collection, along with the class
    ''' itself.
    ''' </summary>
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ResponseData)), KnownType(GetType(Diamond.Common.Objects.ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <System.Runtime.Serialization.DataMember(Name:="Catastrophe", EmitDefaultValue:=False)>
        Private m_Catastrophe As Catastrophe

        ''' <summary>
        ''' These items are ComboData2, unlike the CatastropheState lists in the LoadCatastrophe and
        ''' LoadCatastropheEdit replies, so code reading them must use the ComboData2 shape.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CatastropheStates", EmitDefaultValue:=False)>
        Private m_CatastropheStates As InsCollection(Of ComboData2)

        Public Property Catastrophe() As Catastrophe
            Get
                Return Me.m_Catastrophe
            End Get
            Set(ByVal value As Catastrophe)
                Me.m_Catastrophe = value
            End Set
        End Property

        Public Property CatastropheStates() As InsCollection(Of ComboData2)
            Get
                Return Me.m_CatastropheStates
            End Get
            Set(ByVal value As InsCollection(Of ComboData2))
                Me.m_CatastropheStates = value
            End Set
        End Property


        ''' <summary>
        ''' These are empty callbacks with no effect on the fields.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastrophesForDate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
