' Carries a save of a policy's print distribution. RequestData holds the distribution, a
' TriggerForms flag and an image number, and ResponseData returns a result flag and whether any
' forms need signing. RequestData's fields are Protected rather than Private, so types derived
' from it can reach them directly.
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.SavePolicyPrintDistribution

    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' When left Nothing, this member is omitted from the message and the service receives
        ''' Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyPrintDistribution", EmitDefaultValue:=False)> _
        Protected m_PolicyPrintDistribution As PolicyPrintDistribution

        <Runtime.Serialization.DataMember(Name:="TriggerForms", EmitDefaultValue:=False)> _
        Protected m_TriggerForms As Boolean

        ''' <summary>
        ''' An image number of 0 is not emitted and arrives as 0, so 0 cannot be told apart from
        ''' unset.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer

        Public Property PolicyPrintDistribution As PolicyPrintDistribution
            Get
                Return m_PolicyPrintDistribution
            End Get
            Set(ByVal Value As PolicyPrintDistribution)
                ' The TriggerForms and PolicyImageNum setters assign their fields directly, but
                ' this setter goes through the inherited SetFieldValue helper, passing the
                ' property name and a False flag. Whatever that helper does on assignment
                ' therefore applies only to this property in this class.
                SetFieldValue(Of PolicyPrintDistribution)(m_PolicyPrintDistribution, Value, "PolicyPrintDistribution", False)
            End Set
        End Property

        Public Property TriggerForms As Boolean
            Get
                Return m_TriggerForms
            End Get
            Set(ByVal Value As Boolean)
                m_TriggerForms = Value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property

        ''' <summary>
        ''' These are empty serialization hooks. The serializer still calls them, but they leave
        ''' every field unchanged.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Result is Private while HasFormsToSign is Protected. Both are omitted when False, so a
        ''' False value and an absent element read the same on the client.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result As Boolean

        <Runtime.Serialization.DataMember(Name:="HasFormsToSign", EmitDefaultValue:=False)> _
        Protected m_HasFormsToSign As Boolean

        Public Property Result As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal value As Boolean)
                m_Result = value
            End Set
        End Property

        Public Property HasFormsToSign As Boolean
            Get
                Return m_HasFormsToSign
            End Get
            Set(ByVal value As Boolean)
                m_HasFormsToSign = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SavePolicyPrintDistribution.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SavePolicyPrintDistribution.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
