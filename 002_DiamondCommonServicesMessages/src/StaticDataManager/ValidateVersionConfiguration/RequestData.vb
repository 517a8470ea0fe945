' Sends a list of StaticDataVersionConfig entries and a version id to be checked, with
' StaticDataVersionConfig declared as a known type. Both members use EmitDefaultValue False, so a
' Nothing list or a version id of 0 is not written and the receiver sees the default. The
' serialization hooks have empty bodies, leaving both members exactly as the caller set them.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.StaticDataManager.Config

Namespace StaticDataManager.ValidateVersionConfiguration

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    <KnownType(GetType(StaticDataVersionConfig))>
    Public Class RequestData
        Inherits RequestDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the Configs</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="Configs", EmitDefaultValue:=False)> Private m_Configs As InsCollection(Of StaticDataVersionConfig)


        ''' <summary>
        ''' The getter returns the stored collection, not a copy, so entries added after assignment
        ''' are part of the request. An empty collection is still written, unlike Nothing.
        ''' </summary>
        Public Property Configs() As InsCollection(Of StaticDataVersionConfig)
            Get
                Return m_Configs
            End Get
            Set(ByVal value As InsCollection(Of StaticDataVersionConfig))
                ' Nothing is accepted here and is not replaced with an empty collection by any
                ' hook.
                m_Configs = value
            End Set
        End Property

        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the VersionId</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Int32


        ''' <summary>
        ''' Example: a VersionId of 0 is dropped from the message, so a receiver reading 0 cannot
        ''' tell whether it was set; 3 is sent as 3.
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
