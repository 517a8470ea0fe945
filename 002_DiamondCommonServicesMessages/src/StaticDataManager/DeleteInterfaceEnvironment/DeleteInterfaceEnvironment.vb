' Defines the WCF message contracts for deleting an interface environment. The request body
' carries a single InterfaceEnvironment, and the response body adds nothing beyond
' ResponseDataBase. Request and Response wrap those bodies through RequestBase and ResponseBase
' under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace StaticDataManager.DeleteInterfaceEnvironment
    <DataContract()> _
    <KnownType(GetType(Objects.ThirdParty.InterfaceEnvironment))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "

        ''' <summary>
        ''' The serializer reads this field directly, so an environment that is never read or set
        ''' stays Nothing and EmitDefaultValue:=False leaves it out of the message.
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
        ''' Reading the property swaps a Nothing field for a new, empty InterfaceEnvironment and
        ''' keeps it, so callers never get Nothing. This also covers a received message without the
        ''' element, because the data contract serializer does not run the constructor.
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

    <MessageContract(WrapperName:="DeleteInterfaceEnvironment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="DeleteInterfaceEnvironment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
