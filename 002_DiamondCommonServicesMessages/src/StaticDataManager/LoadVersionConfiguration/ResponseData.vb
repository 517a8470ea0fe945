Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.StaticDataManager.Config

Namespace StaticDataManager.LoadVersionConfiguration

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
        ''' <summary>Data member that contains the Configs</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="Configs", EmitDefaultValue:=False)> Private m_Configs As InsCollection(Of StaticDataVersionConfig)


        ''' <summary>
        ''' Serialized through the private field under the name Configs, so renaming the property or
        ''' field leaves the wire name unchanged. Nothing is omitted and arrives as Nothing, while
        ''' an empty collection is sent and arrives empty.
        ''' </summary>
        Public Property Configs() As InsCollection(Of StaticDataVersionConfig)
            Get
                Return m_Configs
            End Get
            Set(ByVal value As InsCollection(Of StaticDataVersionConfig))
                ' Incoming messages fill m_Configs directly and bypass this setter, so checks
                ' placed here are skipped on deserialization.
                m_Configs = value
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
