' Defines the CheckForNewSystem messages: a data contract holding the reply's SystemVersion and
' DevSystems, and Request and Response message contracts that wrap the companion RequestData and
' this ResponseData in generic base classes. Both reply members are left out of the message when
' Nothing, so a receiver must treat either one as possibly absent.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects

Namespace ComposerUpdateService.CheckForNewSystem

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        #Region "Declarations"

        <DataMember(Name:="SystemVersion", EmitDefaultValue:=False)> Private m_SystemVersion As SystemVersion

        ''' <summary>
        ''' There is no lazy creation here, so the getter returns Nothing when the field was never
        ''' set or the element was missing from the message.
        ''' </summary>
        <DataMember(Name:="DevSystems", EmitDefaultValue:=False)> Private m_DevSystems As InsCollection(Of SystemVersion)

        #End Region

        #Region "Properties"

        Public Property SystemVersion() As SystemVersion
            Get
                Return Me.m_SystemVersion
            End Get
            Set(value As SystemVersion)
                Me.m_SystemVersion = Value
            End Set
        End Property

        Public Property DevSystems() As InsCollection(Of SystemVersion)
            Get
                Return Me.m_DevSystems
            End Get
            Set(value As InsCollection(Of SystemVersion))
                Me.m_DevSystems = Value
            End Set
        End Property

        #End Region


        #Region "Methods"

        #End Region

        #Region "Implementation"

        ''' <summary>
        ''' The serializer calls these hooks before and after writing and after reading, and each
        ''' body is empty.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

        #End Region

    End Class


    <MessageContract(WrapperName:="CheckForNewSystem.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="CheckForNewSystem.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
