' Returns two lists of DataItem, one under SelectedItems and one under UnselectedItems, each a
' private field behind a pass-through property. StaticDataVersionConfig is declared as a known
' type, so the serializer accepts instances of it wherever a member's declared type admits them.
' The three serialization hooks have empty bodies, so neither list is normalized. A list left as
' Nothing is omitted by EmitDefaultValue False and arrives as Nothing. An empty list is not a
' default value, so it is written and arrives empty. Receivers therefore need a null check on both
' lists.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.StaticDataManager.Config

Namespace StaticDataManager.LoadSelectedVersionConfig

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <KnownType(GetType(StaticDataVersionConfig))>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the SelectedItems</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="SelectedItems", EmitDefaultValue:=False)> Private m_SelectedItems As InsCollection(Of DataItem)


        ''' <summary>
        ''' The getter returns the collection itself, not a copy, so items added through it become
        ''' part of the reply.
        ''' </summary>
        Public Property SelectedItems() As InsCollection(Of DataItem)
            Get
                Return m_SelectedItems
            End Get
            Set(ByVal value As InsCollection(Of DataItem))
                ' Assigning Nothing is accepted; no hook replaces it with an empty collection
                ' before or after serialization.
                m_SelectedItems = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the UnselectedItems</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="UnselectedItems", EmitDefaultValue:=False)> Private m_UnselectedItems As InsCollection(Of DataItem)


        ''' <summary>
        ''' Filled independently of SelectedItems; nothing in this class checks that an item appears
        ''' in only one of the two lists.
        ''' </summary>
        Public Property UnselectedItems() As InsCollection(Of DataItem)
            Get
                Return m_UnselectedItems
            End Get
            Set(ByVal value As InsCollection(Of DataItem))
                m_UnselectedItems = value
            End Set
        End Property

#Region " Serialization / Deserialization Event Handling "

#Region " OnSerializing "

        ''' ------------------------------------------------------------------------
        ''' <summary>
        ''' Provides a way to implement custom serialization.
        ''' </summary>
        ''' ------------------------------------------------------------------------
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

#End Region

#Region " OnSerialized "

        ''' ------------------------------------------------------------------------
        ''' <summary>
        ''' Provides a way to implement custom serialization.
        ''' </summary>
        ''' ------------------------------------------------------------------------
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

#End Region

#Region " OnDeserialized "

        ''' ------------------------------------------------------------------------
        ''' <summary>
        ''' Provides a way to implement custom de-serialization.
        ''' </summary>
        ''' ------------------------------------------------------------------------
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region
#End Region

    End Class

End Namespace
