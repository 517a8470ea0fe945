' Messages that load the workflow queues for a user. RequestData names the user and whether
' authority should be checked, and ResponseData returns the matching queues as an InsCollection of
' WorkflowQueue. The response class also declares serialization callbacks, which the data contract
' serializer invokes around writing and after reading. Their bodies are empty, so the XML depends
' only on the DataMember fields.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadWorkflowQueues

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' A UserId of 0 is omitted and arrives as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Private m_UserId As Integer
        Public Property UserId As Integer
            Get
                Return Me.m_UserId
            End Get
            Set(ByVal value As Integer)
                Me.m_UserId = value
            End Set
        End Property

        ''' <summary>
        ''' False is omitted, so leaving CheckAuthority unset and setting it to False look the same
        ''' to the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CheckAuthority", EmitDefaultValue:=False)>
        Private m_CheckAuthority As Boolean
        Public Property CheckAuthority As Boolean
            Get
                Return Me.m_CheckAuthority
            End Get
            Set(ByVal value As Boolean)
                Me.m_CheckAuthority = value
            End Set
        End Property

#End Region

    End Class


    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(WorkflowQueue))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Has no initializer. If the service returns Nothing, the member is left out and the
        ''' client reads Nothing, so callers need a null check before iterating.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkflowQueues", EmitDefaultValue:=False)>
        Private m_WorkflowQueues As InsCollection(Of WorkflowQueue)
        Public Property WorkflowQueues As InsCollection(Of WorkflowQueue)
            Get
                Return Me.m_WorkflowQueues
            End Get
            Set(ByVal value As InsCollection(Of WorkflowQueue))
                Me.m_WorkflowQueues = value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' The serializer calls this before the object is written, and OnSerializedMethod right
        ''' after. Neither alters any field.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class


    <System.ServiceModel.MessageContract(WrapperName:="LoadWorkflowQueues.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    <System.ServiceModel.MessageContract(WrapperName:="LoadWorkflowQueues.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class


End Namespace
