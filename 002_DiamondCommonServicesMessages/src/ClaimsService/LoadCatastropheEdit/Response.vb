' Defines the reply for loading a catastrophe for editing. It holds the catastrophe, its state
' list, the catastrophe types and a DiamondValidation result, and Response wraps it through
' ResponseBase under LoadCatastropheEdit.Response. The getters for the first three create empty
' objects on first read, but DiamondValidation returns its field as it is and can be Nothing.
' EmitDefaultValue off drops only Nothing members, so a part already read through its getter is
' serialized even when empty, while an untouched part is left out.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadCatastropheEdit

    ''' <summary>
    ''' KnownType registers the class itself and CatastropheState with the serializer.
    ''' </summary>
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(ResponseData)), KnownType(GetType(CatastropheState))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <Runtime.Serialization.DataMember(Name:="Catastrophe", EmitDefaultValue:=False)>
        Private m_Catastrophe As Catastrophe
        <Runtime.Serialization.DataMember(Name:="CatastropheStates", EmitDefaultValue:=False)>
        Private m_CatastropheStates As InsCollection(Of CatastropheState)
        <Runtime.Serialization.DataMember(Name:="CatastropheTypes", EmitDefaultValue:=False)>
        Private m_CatastropheTypes As InsCollection(Of CatastropheType)
        <Runtime.Serialization.DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As DiamondValidation


        Public Property Catastrophe() As Catastrophe
            Get
                ' On a fresh or deserialized object where the member was absent, reading this
                ' gives a new empty Catastrophe. The object is stored, so later reads return the
                ' same instance.
                If (Me.m_Catastrophe Is Nothing) Then Me.m_Catastrophe = New Catastrophe
                Return Me.m_Catastrophe
            End Get
            Set(ByVal value As Catastrophe)
                Me.m_Catastrophe = value
            End Set
        End Property

        Public Property CatastropheStates() As InsCollection(Of CatastropheState)
            Get
                If (Me.m_CatastropheStates Is Nothing) Then Me.m_CatastropheStates = New InsCollection(Of CatastropheState)
                Return Me.m_CatastropheStates
            End Get
            Set(ByVal value As InsCollection(Of CatastropheState))
                Me.m_CatastropheStates = value
            End Set
        End Property


        Public Property CatastropheTypes() As InsCollection(Of CatastropheType)
            Get
                ' This follows the same pattern as CatastropheStates. When the incoming message
                ' left this list out, the field is Nothing after reading, and this getter then
                ' supplies an empty collection.
                If (Me.m_CatastropheTypes Is Nothing) Then Me.m_CatastropheTypes = New InsCollection(Of CatastropheType)
                Return Me.m_CatastropheTypes
            End Get
            Set(ByVal value As InsCollection(Of CatastropheType))
                Me.m_CatastropheTypes = value
            End Set
        End Property


        ''' <summary>
        ''' Unlike the other three getters, this one can return Nothing, so callers must check
        ''' before use.
        ''' </summary>
        Public Property DiamondValidation() As DiamondValidation
            Get
                Return Me.m_DiamondValidation
            End Get
            Set(ByVal value As DiamondValidation)
                Me.m_DiamondValidation = value
            End Set
        End Property


        ''' <summary>
        ''' These callbacks are empty and leave every field unchanged.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastropheEdit.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
