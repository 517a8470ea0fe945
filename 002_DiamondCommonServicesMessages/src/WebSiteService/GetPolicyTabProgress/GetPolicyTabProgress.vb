' Defines the message contracts for looking up tab progress on a policy. RequestData sends in a
' policy number. ResponseData returns the current and highest tab-strip indexes, a workflow id and
' two visited-node names. Request and Response wrap these data classes through the generic
' RequestBase and ResponseBase types, under fixed wrapper element names. Both data classes use
' serialization callbacks, so blank strings are left out of the payload and any string member
' missing after reading becomes an empty string rather than Nothing.
Namespace WebSiteService.GetPolicyTabProgress
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because EmitDefaultValue is False, a Nothing value is left out of the serialized data.
        ''' OnSerializingMethod turns blank values into Nothing so that they are left out too.
        ''' </summary>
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
        ''' Runs before the serializer writes the object. An empty or whitespace-only value is set
        ''' to Nothing, so the member is omitted rather than sent as blank text. For example, "  "
        ''' becomes Nothing here and String.Empty after OnSerializedMethod, so the whitespace is not
        ''' kept on the sending object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then
                Me.m_PolicyNumber = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Runs after writing and puts String.Empty back wherever the field is Nothing. Code still
        ''' holding the object therefore sees a non-null PolicyNumber.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Runs after reading. When the sender omitted PolicyNumber, the field is still Nothing,
        ''' and this converts it to String.Empty so the receiver never reads Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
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
        ''' With EmitDefaultValue False, an index of 0 is not written. A receiver cannot tell a real
        ''' 0 from an absent value, because both read back as 0.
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
        ''' Sets blank node names to Nothing just before writing so they are left out of the
        ''' payload. The integer members need no step here, because 0 is their default and is
        ''' already omitted.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_LastVisitedNode) Then
                Me.m_LastVisitedNode = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_HighestVisitedNode) Then
                Me.m_HighestVisitedNode = Nothing
            End If
        End Sub
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_LastVisitedNode Is Nothing Then
                Me.m_LastVisitedNode = String.Empty
            End If
            If Me.m_HighestVisitedNode Is Nothing Then
                Me.m_HighestVisitedNode = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' After reading, a node name the sender left out is Nothing and is set to String.Empty.
        ''' Integer members missing from the payload simply stay 0.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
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

    ''' <summary>
    ''' The wrapper element is named GetPolicyTabProgress.Request, and client and service must agree
    ''' on this name.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="GetPolicyTabProgress.Request")> _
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
    <System.ServiceModel.MessageContract(WrapperName:="GetPolicyTabProgress.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
