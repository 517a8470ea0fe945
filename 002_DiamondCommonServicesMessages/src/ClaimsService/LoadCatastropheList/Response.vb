' Defines the reply for the catastrophe list. It holds a collection of Catastrophe objects and a
' collection of years as ComboData2 items, and Response wraps it through ResponseBase under
' LoadCatastropheList.Response. Both getters create an empty collection on first read and keep it.
' Code that fills the reply can therefore add items at once, and a receiver whose message left out
' a list still reads an empty one.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadCatastropheList

    ''' <summary>
    ''' KnownType registers the class, Catastrophe and ComboData2 as types the serializer accepts
    ''' for this contract.
    ''' </summary>
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ResponseData)), KnownType(GetType(Catastrophe)), KnownType(GetType(ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Name fixes the wire name Catastrophes, and it has to match the name the other side
        ''' reads.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Catastrophes", EmitDefaultValue:=False)>
        Private m_Catastrophes As InsCollection(Of Catastrophe)

        <System.Runtime.Serialization.DataMember(Name:="CatastropheYears", EmitDefaultValue:=False)>
        Private m_CatastropheYears As InsCollection(Of ComboData2)


        Public Property Catastrophes() As InsCollection(Of Catastrophe)
            Get
                If (Me.m_Catastrophes Is Nothing) Then Me.m_Catastrophes = New InsCollection(Of Catastrophe)
                Return Me.m_Catastrophes
            End Get
            Set(ByVal value As InsCollection(Of Catastrophe))
                Me.m_Catastrophes = value
            End Set
        End Property

        ''' <summary>
        ''' The years are ComboData2 entries, not typed year objects. The LoadCatastropheYears
        ''' reply, by contrast, uses CatastropheYear.
        ''' </summary>
        Public Property CatastropheYears() As InsCollection(Of ComboData2)
            Get
                If (Me.m_CatastropheYears Is Nothing) Then Me.m_CatastropheYears = New InsCollection(Of ComboData2)
                Return Me.m_CatastropheYears
            End Get
            Set(ByVal value As InsCollection(Of ComboData2))
                Me.m_CatastropheYears = value
            End Set
        End Property


        ''' <summary>
        ''' These are empty callbacks; they run around serialization but change nothing.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastropheList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
