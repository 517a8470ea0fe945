' Returns the items belonging to a check as a collection. Its getter never returns Nothing, and
' the serialization hooks change no state.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.LoadVoidCheckitems

    ''' <summary>
    ''' CheckItem is registered so collection items of that type deserialize.
    ''' </summary>
    <DataContract, KnownType(GetType(CheckItem))> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CheckItemArray", EmitDefaultValue:=False)> Private m_CheckItemArray As InsCollection(Of CheckItem)
        Public Sub New()

            MyBase.New()

        End Sub

        Public Property CheckItemArray() As InsCollection(Of CheckItem)
            Get
                ' Reading the property before sending replaces Nothing with an empty collection,
                ' which is then written as an empty element instead of being left out.
                If m_CheckItemArray Is Nothing Then m_CheckItemArray = New InsCollection(Of CheckItem)
                Return m_CheckItemArray
            End Get
            Set(ByVal Value As InsCollection(Of CheckItem))
                m_CheckItemArray = Value
            End Set
        End Property

#Region "      Declarations "


#End Region

#Region "      Methods "

        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
