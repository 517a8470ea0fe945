' Defines the CheckForUpdates messages: a reply listing module versions and deployments, and
' Request and Response message contracts that wrap the companion RequestData and this
' ResponseData. Deployments is created on first read, so callers can add to it without a null
' check. ModuleVersions is returned as stored and may be Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects

Namespace ComposerUpdateService.CheckForUpdates

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase


        #Region "Declarations"

        ''' <summary>
        ''' Left out of the message when Nothing, and unlike Deployments it has no lazy default.
        ''' </summary>
        <DataMember(Name:="ModuleVersions", EmitDefaultValue:=False)> Private m_ModuleVersions As InsCollection(Of DiamondModuleVersion)

        <DataMember(Name:="Deployments", EmitDefaultValue:=False)> Private m_Deployments As InsCollection(Of Deployment)


        #End Region

        #Region "Properties"

        Public Property ModuleVersions() As InsCollection(Of DiamondModuleVersion)
            Get
                Return Me.m_ModuleVersions
            End Get
            Set ( value As InsCollection(Of DiamondModuleVersion))
                Me.m_ModuleVersions = Value
            End Set
        End Property

        Public Property Deployments() As InsCollection(Of Deployment)
            Get
                ' Reading an unset or Nothing field stores and returns an empty collection, so
                ' after any read the serializer sends an empty list instead of omitting the
                ' member. Assigning Nothing resets the field until the next read.
                If Not Me.m_Deployments Is Nothing Then
                    Return Me.m_Deployments
                Else
                    Me.m_Deployments = New InsCollection(Of Deployment)
                    Return Me.m_Deployments
                End If
            End Get
            Set ( value As InsCollection(Of Deployment))
                Me.m_Deployments = value
            End Set
        End Property

        #End Region


        #Region "Methods"

        #End Region


        #Region "Implementation"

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


    <MessageContract(WrapperName:="CheckForUpdates.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="CheckForUpdates.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
