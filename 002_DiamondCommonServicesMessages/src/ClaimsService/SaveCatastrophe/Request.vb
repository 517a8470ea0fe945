' Defines the request to save a catastrophe. It holds a SaveAttempt value, the Catastrophe itself,
' its state list and its type list, and Request wraps it through RequestBase under
' SaveCatastrophe.Request. Every getter returns its field directly, so the sender must set each
' part it wants sent. Unset parts are Nothing, and EmitDefaultValue off leaves them out of the
' message. The Catastrophe, CatastropheStates and CatastropheTypes members use the same wire names
' and types as those in the LoadCatastropheEdit reply.
Imports Diamond.Common.Enums.Claims
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.SaveCatastrophe

    ''' <summary>
    ''' KnownType registers CatastropheState with the serializer for this contract.
    ''' </summary>
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(CatastropheState))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Attempt is an enum. A field whose underlying value is 0 counts as the default, so it is
        ''' omitted and reads back as that same value.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Attempt", EmitDefaultValue:=False)>
        Private m_Attempt As SaveAttempt

        <System.Runtime.Serialization.DataMember(Name:="Catastrophe", EmitDefaultValue:=False)>
        Private m_Catastrophe As Catastrophe
        <System.Runtime.Serialization.DataMember(Name:="CatastropheStates", EmitDefaultValue:=False)>
        Private m_CatastropheStates As InsCollection(Of CatastropheState)
        <System.Runtime.Serialization.DataMember(Name:="CatastropheTypes", EmitDefaultValue:=False)>
        Private m_CatastropheTypes As InsCollection(Of CatastropheType)

        Public Property Attempt() As SaveAttempt
            Get
                Return Me.m_Attempt
            End Get
            Set(ByVal value As SaveAttempt)
                Me.m_Attempt = value
            End Set
        End Property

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


        Public Property CatastropheTypes() As InsCollection(Of CatastropheType)
            Get
                Return Me.m_CatastropheTypes
            End Get
            Set(ByVal value As InsCollection(Of CatastropheType))
                Me.m_CatastropheTypes = value
            End Set
        End Property


        ''' <summary>
        ''' These are empty callbacks that change no state.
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

    <System.ServiceModel.MessageContract(WrapperName:="SaveCatastrophe.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
