' Sends a save of chosen items for a version configuration. The request carries the configuration
' as a StaticDataVersionConfig, the chosen DataItem list and a version id, each a private field
' behind a pass-through property. All three use EmitDefaultValue False, so a Nothing config, a
' Nothing list or a version id of 0 is left out of the message. The receiver then sees the same
' default. DataItem is declared as a known type. The three serialization hooks have empty bodies,
' so no member is filled in or cleared around serialization, and what the caller sets is exactly
' what is written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.StaticDataManager.Config

Namespace StaticDataManager.SaveSelectedItemsForVersionConfig

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    <KnownType(GetType(DataItem))>
    Public Class RequestData
        Inherits RequestDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the SelectedConfig</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="SelectedConfig", EmitDefaultValue:=False)> Private m_SelectedConfig As StaticDataVersionConfig


        ''' <summary>
        ''' Nothing in this class ties this configuration to VersionId below. The two travel side by
        ''' side, and the caller must keep them consistent.
        ''' </summary>
        Public Property SelectedConfig() As StaticDataVersionConfig
            Get
                Return m_SelectedConfig
            End Get
            Set(ByVal value As StaticDataVersionConfig)
                ' Setting Nothing is allowed; the member is then omitted from the request.
                m_SelectedConfig = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the SelectedItems</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="SelectedItems", EmitDefaultValue:=False)> Private m_SelectedItems As InsCollection(Of DataItem)


        ''' <summary>
        ''' An empty collection is written and arrives empty, while Nothing is omitted and arrives
        ''' as Nothing, so the receiver can tell the two apart. The getter returns the live
        ''' collection, so items added after assignment are sent.
        ''' </summary>
        Public Property SelectedItems() As InsCollection(Of DataItem)
            Get
                Return m_SelectedItems
            End Get
            Set(ByVal value As InsCollection(Of DataItem))
                m_SelectedItems = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the VersionId</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Int32


        ''' <summary>
        ''' Example: a VersionId of 7 is written as 7, while 0 is not written at all and the
        ''' receiver reads 0 either way.
        ''' </summary>
        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Int32)
                m_VersionId = value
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
