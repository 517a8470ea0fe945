' Sends a whole PolicyDetailSettingsVersion object to the service for deletion and returns a
' Success flag. Because the request carries the object rather than an ID, the serializer must
' handle the full graph of that type. The KnownType attribute registers that type for this
' contract.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteDetailVersion
    <DataContract()> _
    <KnownType(GetType(PolicyDetailSettingsVersion))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' At class level, Dim declares a Private field. When the object is Nothing,
        ''' EmitDefaultValue False leaves the member out of the message and the receiver gets
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="DetailsSettings", EmitDefaultValue:=False)> _
        Dim m_DetailsSettings As PolicyDetailSettingsVersion
        Public Property DetailsSettings() As PolicyDetailSettingsVersion
            Get
                Return m_DetailsSettings
            End Get
            Set(ByVal value As PolicyDetailSettingsVersion)
                m_DetailsSettings = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteDetailVersion.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteDetailVersion.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)


        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
