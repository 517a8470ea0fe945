' Carries a request to delete a manual policy form from a policy image, and a response with a
' success flag. The request identifies the form by policy id, policy image number and policy form
' number, together with a print XML id. Both data classes are wrapped as message contracts whose
' wrapper names must match the service's.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports PolicyForms = Diamond.Common.Objects.Policy.PolicyForms
Imports Diamond.Common.Objects.Policy.PolicyForms
Imports Diamond.Common.Objects

Namespace PolicyFormService.DeleteManualPolicyForm

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32

        <DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)>
        Private m_PolicyFormNum As Int32

        ''' <summary>
        ''' Like the other ids, 0 is not sent, so a caller that leaves it unset and one that sets 0
        ''' produce the same message.
        ''' </summary>
        <DataMember(Name:="PrintXMLId", EmitDefaultValue:=False)>
        Private m_PrintXMLId As Int32

        Public Property PolicyId() As Int32
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Int32)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Int32
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Int32)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        Public Property PolicyFormNum() As Int32
            Get
                Return Me.m_PolicyFormNum
            End Get
            Set(value As Int32)
                Me.m_PolicyFormNum = value
            End Set
        End Property

        Public Property PrintXMLId() As Int32
            Get
                Return Me.m_PrintXMLId
            End Get
            Set(value As Int32)
                Me.m_PrintXMLId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted and read back as False.
        ''' </summary>
        <DataMember(Name:="Successful", EmitDefaultValue:=False)>
        Private m_Successful As Boolean

        Public Property Successful() As Boolean
            Get
                Return Me.m_Successful
            End Get
            Set(value As Boolean)
                Me.m_Successful = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name is the body element name for this operation, so changing it breaks callers
    ''' built against the current name.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteManualPolicyForm.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteManualPolicyForm.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
