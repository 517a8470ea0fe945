' Defines the reply that carries catastrophe entries as ComboData2 items for a combo list.
' Response wraps ResponseData through ResponseBase under the wrapper name
' LoadCatastropheCombo.Response.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.ServiceContracts

Namespace ClaimsService.LoadCatastropheCombo

    <DataContract(), KnownType(GetType(ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(Name:="Catastrophes", EmitDefaultValue:=False)>
        Private m_Catastrophes As InsCollection(Of ComboData2)


        Public Property Catastrophes() As InsCollection(Of ComboData2)
            Get
                ' On first read the getter creates and keeps an empty collection, so code can add
                ' items without a null check. A list that has been read but is still empty is
                ' written as an empty collection, not omitted.
                If (Me.m_Catastrophes Is Nothing) Then Me.m_Catastrophes = New InsCollection(Of ComboData2)
                Return Me.m_Catastrophes
            End Get
            Set(ByVal value As InsCollection(Of ComboData2))
                Me.m_Catastrophes = value
            End Set
        End Property


        ''' <summary>
        ''' These are empty hooks that run around serialization and change no state.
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

    <System.ServiceModel.MessageContract(WrapperName:="LoadCatastropheCombo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
