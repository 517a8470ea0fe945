' Declares the request body for loading a selected static data version configuration. It holds a
' StaticDataVersionConfig and a version id, each serialized from its private field.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace StaticDataManager.LoadSelectedVersionConfig

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        Public Sub New()
            MyBase.New()
        End Sub

#Region " Data Elements "
        <DataMember(Name:="Config", EmitDefaultValue:=False)> _
        Private m_Config As Objects.StaticDataManager.Config.StaticDataVersionConfig

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Integer

#End Region

#Region " Properties "
        ''' <summary>
        ''' Unlike the lazy properties elsewhere, Config returns the field as it is, so it is
        ''' Nothing until set or received. A VersionId of 0 is left out of the message.
        ''' </summary>
        Public Property Config() As Objects.StaticDataManager.Config.StaticDataVersionConfig
            Get
                Return m_Config
            End Get
            Set(ByVal value As Objects.StaticDataManager.Config.StaticDataVersionConfig)
                m_Config = value
            End Set
        End Property


        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

#End Region
    End Class

End Namespace
