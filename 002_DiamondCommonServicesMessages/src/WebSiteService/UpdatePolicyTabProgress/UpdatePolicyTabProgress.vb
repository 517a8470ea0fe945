' Defines the message contracts for saving tab progress on a policy. RequestData carries the
' policy number, the current and highest tab-strip indexes, a workflow id, a status code id, and
' the last and highest visited node names. ResponseData returns a single success flag. Request and
' Response wrap these classes under the UpdatePolicyTabProgress wrapper names. The three string
' members pass through serialization callbacks that omit blank values when writing and replace
' missing ones with empty strings after reading.
Namespace WebSiteService.UpdatePolicyTabProgress
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=false)> _
        Private m_PolicyNumber As String

        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(value As String)
                Me.m_PolicyNumber = value
            End Set
        End Property

        ''' <summary>
        ''' The integer members here are omitted from the payload when they are 0. A receiver sees 0
        ''' whether the sender set 0 or set nothing, so 0 cannot be told apart from unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TabStripCurrentIndex", EmitDefaultValue:=false)> _
        Private m_TabStripCurrentIndex As Integer
        Public Property TabStripCurrentIndex() As Integer
            Get
                Return Me.m_TabStripCurrentIndex
            End Get
            Set(value As Integer)
                Me.m_TabStripCurrentIndex = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="TabStripHighestIndex", EmitDefaultValue:=false)> _
        Private m_TabStripHighestIndex As Integer
        Public Property TabStripHighestIndex() As Integer
            Get
                Return Me.m_TabStripHighestIndex
            End Get
            Set(value As Integer)
                Me.m_TabStripHighestIndex = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="WebWorkFlowId", EmitDefaultValue:=false)> _
        Private m_WebWorkFlowId As Integer
        Public Property WebWorkFlowId() As Integer
            Get
                Return Me.m_WebWorkFlowId
            End Get
            Set(value As Integer)
                Me.m_WebWorkFlowId = value
            End Set
        End Property

        ''' <summary>
        ''' StatusCodeId follows the same rule: a value of 0 is not written and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="StatusCodeId", EmitDefaultValue:=false)> _
        Private m_StatusCodeId As Integer
        Public Property StatusCodeId() As Integer
            Get
                Return Me.m_StatusCodeId
            End Get
            Set(value As Integer)
                Me.m_StatusCodeId = value
            End Set
        End Property

        ''' <summary>
        ''' Apart from PolicyNumber, the two node names are the only members that get the
        ''' blank-to-Nothing handling.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LastVisitedNode", EmitDefaultValue:=false)> _
        Private m_LastVisitedNode As String
        Public Property LastVisitedNode() As String
            Get
                Return Me.m_LastVisitedNode
            End Get
            Set(value As String)
                Me.m_LastVisitedNode = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="HighestVisitedNode", EmitDefaultValue:=false)> _
        Private m_HighestVisitedNode As String
        Public Property HighestVisitedNode() As String
            Get
                Return Me.m_HighestVisitedNode
            End Get
            Set(value As String)
                Me.m_HighestVisitedNode = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing. Each of the three strings that is empty or whitespace becomes
        ''' Nothing, so EmitDefaultValue:=False leaves it out. For example, PolicyNumber "  " with
        ''' LastVisitedNode "X" and HighestVisitedNode "" sends only LastVisitedNode.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then
                Me.m_PolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_LastVisitedNode) Then
                Me.m_LastVisitedNode = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_HighestVisitedNode) Then
                Me.m_HighestVisitedNode = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Runs after writing and sets each of the three strings still at Nothing to String.Empty.
        ''' The sending object keeps non-null values, but a whitespace-only value is not restored.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
            If Me.m_LastVisitedNode Is Nothing Then
                Me.m_LastVisitedNode = String.Empty
            End If
            If Me.m_HighestVisitedNode Is Nothing Then
                Me.m_HighestVisitedNode = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Runs after reading. Any of the three strings the sender omitted is Nothing here and
        ''' becomes String.Empty, so service code can read them without null checks.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
            If Me.m_LastVisitedNode Is Nothing Then
                Me.m_LastVisitedNode = String.Empty
            End If
            If Me.m_HighestVisitedNode Is Nothing Then
                Me.m_HighestVisitedNode = String.Empty
            End If
        End Sub

        Public Sub New()
            MyBase.New()
        End Sub
    End Class


    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False SuccessFlag is not written. A response without the element reads as False, the
        ''' same as an explicit failure.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SuccessFlag", EmitDefaultValue:=false)> _
        Private m_SuccessFlag As Boolean
        Public Property SuccessFlag() As Boolean
            Get
                Return Me.m_SuccessFlag
            End Get
            Set(value As Boolean)
                Me.m_SuccessFlag = value
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>
    ''' The wrapper name UpdatePolicyTabProgress.Request names the element that holds the request
    ''' body, and it must match what clients send.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="UpdatePolicyTabProgress.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <remarks>Do NOT send ResponseData in the response message, but ResponseDataResult instead.
    ''' This gives the service client user the ability to evaluate the response data at different levels.
    ''' For example, the service client user can:
    ''' 1) check if the response <c>HasErrors</c>, log <c>Response.Error.Text</c>, and throw an optionally localized <c>ServiceClientException</c>.
    ''' 2) check if the response <c>HasWarning</c>, log <c>Response.Warning.Text</c>.
    ''' 3) Check the properties of the ResponseData that are specific to the operation
    ''' For examples, see GetDateTime message and example unit tests for GetDateTime service.
    ''' </remarks>
    <System.ServiceModel.MessageContract(WrapperName:="UpdatePolicyTabProgress.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
