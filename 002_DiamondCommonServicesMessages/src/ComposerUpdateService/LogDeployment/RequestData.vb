' Carries the LogDeployment request: deployment id, patch number and deployment number, plus
' customer number, machine name and version description, on top of RequestDataBase. The three
' numbering fields are written even when they are 0, while the other three are dropped at their
' defaults.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Security.Principal
Imports Diamond.Common.Composer.Objects

Namespace ComposerUpdateService.LogDeployment

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        #Region "Declarations"

        <DataMember(Name:="DeploymentId", EmitDefaultValue:=True)> Private m_DeploymentId As Int32

        ''' <summary>
        ''' Int16 limits values to -32768 through 32767. With VB's default overflow checking,
        ''' converting an out-of-range Int32 into it throws OverflowException.
        ''' </summary>
        <DataMember(Name:="PatchNumber", EmitDefaultValue:=True)> Private m_PatchNumber As Int16

        <DataMember(Name:="DeploymentNum", EmitDefaultValue:=True)> Private m_DeploymentNum As Int32

        ''' <summary>
        ''' Dropped from the message at 0, so a receiver cannot tell 0 from an unset value.
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> Private m_CustomerId As Int32 = 0

        ''' <summary>
        ''' Unlike the CheckForUpdates request, MachineName here is omitted when Nothing rather than
        ''' sent as nil.
        ''' </summary>
        <DataMember(Name:="MachineName", EmitDefaultValue:=False)> Private m_MachineName As String

        ''' <summary>
        ''' Also omitted when Nothing, and with no initializer it stays Nothing unless set.
        ''' </summary>
        <DataMember(Name:="VersionDescription", EmitDefaultValue:=False)> Private m_VersionDescription As String

        #End Region

        #Region "Properties"


        Public Property DeploymentId() As Int32
            Get
                Return Me.m_DeploymentId
            End Get
            Set ( value As Int32)
                Me.m_DeploymentId = Value
            End Set
        End Property

        Public Property PatchNumber() As Int16
            Get
                Return Me.m_PatchNumber
            End Get
            Set(value As Int16)
                Me.m_PatchNumber = Value
            End Set
        End Property

        Public Property DeploymentNum() As Int32
            Get
                Return Me.m_DeploymentNum
            End Get
            Set(value As Int32)
                Me.m_DeploymentNum = Value
            End Set
        End Property

        ''' <summary>
        ''' The CustomerId is used to pass the Customer Number existing currently
        '''  in the databases.
        ''' </summary>
        Public Property CustomerId() As Int32
            Get
                Return Me.m_CustomerId
            End Get
            Set (value As Int32)
                Me.m_CustomerId = value
            End Set
        End Property

        Public Property MachineName() As String
            Get
                Return Me.m_MachineName
            End Get
            Set(value As String)
                Me.m_MachineName = value
            End Set
        End Property

        Public Property VersionDescription() As String
            Get
                Return Me.m_VersionDescription
            End Get
            Set( value As String)
                Me.m_VersionDescription = Value
            End Set
        End Property

        #End Region

        #Region "Methods"

        #End Region

    End Class

End Namespace
