' Defines the messages for saving one interface environment. The request body holds a single
' InterfaceEnvironment, and the reply body adds nothing beyond ResponseDataBase. Request and
' Response place those bodies inside wrappers with fixed names through RequestBase and
' ResponseBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace StaticDataManager.SaveInterfaceEnvironment
    <DataContract()> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceEnvironment))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "

        ''' <summary>
        ''' The private field is the data member, under the name Environment; while it is Nothing
        ''' the element is not written.
        ''' </summary>
        <DataMember(Name:="Environment", EmitDefaultValue:=False)> _
        Private m_Environment As Objects.ThirdParty.InterfaceEnvironment

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Properties "
        ''' <summary>
        ''' The getter replaces Nothing with a new, empty InterfaceEnvironment and keeps it, so
        ''' reading before assigning means that blank environment is what gets sent.
        ''' </summary>
        Public Property Environment() As Objects.ThirdParty.InterfaceEnvironment
            Get
                If m_Environment Is Nothing Then
                    m_Environment = New Objects.ThirdParty.InterfaceEnvironment()
                End If
                Return m_Environment
            End Get
            Set(ByVal value As Objects.ThirdParty.InterfaceEnvironment)
                m_Environment = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="SaveInterfaceEnvironment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="SaveInterfaceEnvironment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
