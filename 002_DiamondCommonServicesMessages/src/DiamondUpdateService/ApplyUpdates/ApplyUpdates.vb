' Defines the request and response pair for applying updates. The request bundles two DataSets of
' changes with deployment and user ids, a description and two numbers. The response reports a
' Success flag plus a collection of WebVersion objects. Most members omit default values, so a
' Nothing DataSet, a 0 id, a Nothing Description or a False Success is absent from the message and
' reads back as that default.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondUpdateService.ApplyUpdates
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Changes and StaticDataChanges are separate DataSets, so a request may carry either, both
        ''' or neither, and an unset one is left out.
        ''' </summary>
        <DataMember(Name:="Changes", EmitDefaultValue:=False)>
        Private m_Changes As DataSet

        <DataMember(Name:="StaticDataChanges", EmitDefaultValue:=False)>
        Private m_StaticDataChanges As DataSet

        <DataMember(Name:="DeploymentId", EmitDefaultValue:=False)>
        Private m_DeploymentId As Integer

        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer

        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String

        ''' <summary>
        ''' EmitDefaultValue:=True makes PatchNumber and DeploymentNum always present, so a 0 is
        ''' sent explicitly, unlike the ids above.
        ''' </summary>
        <DataMember(Name:="PatchNumber", EmitDefaultValue:=True)>
        Private m_PatchNumber As Int16

        <DataMember(Name:="DeploymentNum", EmitDefaultValue:=True)>
        Private m_DeploymentNum As Int32

        Public Property Changes As DataSet
            Get
                Return m_Changes
            End Get
            Set(value As DataSet)
                m_Changes = value
            End Set
        End Property

        Public Property StaticDataChanges As DataSet
            Get
                Return m_StaticDataChanges
            End Get
            Set(value As DataSet)
                m_StaticDataChanges = value
            End Set
        End Property

        Public Property DeploymentId As Integer
            Get
                Return m_DeploymentId
            End Get
            Set(value As Integer)
                m_DeploymentId = value
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                m_UsersId = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' PatchNumber is an Int16 and holds -32768 to 32767, while DeploymentNum is a full Int32.
        ''' </summary>
        Public Property PatchNumber As Int16
            Get
                Return m_PatchNumber
            End Get
            Set(value As Int16)
                m_PatchNumber = value
            End Set
        End Property

        Public Property DeploymentNum As Int32
            Get
                Return m_DeploymentNum
            End Get
            Set(value As Int32)
                m_DeploymentNum = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is not written, so a reply without Success reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        <DataMember(Name:="WebVersions", EmitDefaultValue:=False)>
        Private m_WebVersions As Objects.InsCollection(Of Objects.Web.WebVersion)

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' This property has no lazy creation: WebVersions is Nothing unless the service set it or
        ''' the reply included it.
        ''' </summary>
        Public Property WebVersions As Objects.InsCollection(Of Objects.Web.WebVersion)
            Get
                Return m_WebVersions
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Web.WebVersion))
                m_WebVersions = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names ApplyUpdates.Request and ApplyUpdates.Response name the message bodies,
    ''' and they must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="ApplyUpdates.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ApplyUpdates.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
