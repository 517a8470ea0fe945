Imports System.Runtime.Serialization

Namespace StaticDataManager.LoadResolverConfig

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' DO NOT MODIFY.  This code is auto-generated.  If modifications/extensions
    ''' are required, add code to subclasses.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' ------------------------------------------------------------------------
        ''' <summary>Data member that contains the Config</summary>
        ''' ------------------------------------------------------------------------
        <DataMember(Name:="Config", EmitDefaultValue:=False)> Private m_Config As Diamond.Common.StaticDataManager.Resolver.Objects.ResolverConfig


        ''' <summary>
        ''' Nothing is omitted from the message and arrives as Nothing. The serializer writes
        ''' m_Config directly, so checks added to this setter never run for received messages.
        ''' </summary>
        Public Property Config() As Diamond.Common.StaticDataManager.Resolver.Objects.ResolverConfig
            Get
                Return m_Config
            End Get
            Set(ByVal value As Diamond.Common.StaticDataManager.Resolver.Objects.ResolverConfig)
                m_Config = value
            End Set
        End Property

    End Class

End Namespace
