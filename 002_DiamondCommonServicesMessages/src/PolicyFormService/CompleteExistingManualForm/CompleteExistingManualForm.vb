' Carries a request to complete an existing manual policy form and a response with a single
' success flag. The request identifies the form by policy id, policy image number and policy form
' number, and gives a status code to apply. Each data member at its default value is left out of
' the message and reads back as that default.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports PolicyForms = Diamond.Common.Objects.Policy.PolicyForms

Namespace PolicyFormService.CompleteExistingManualForm

    <DataContract()>
    <KnownType(GetType(PolicyForms.PolicyFormAdditionalInfo))>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32

        ''' <summary>
        ''' Together with PolicyId and PolicyImageNum this picks out the form; a 0 here is omitted
        ''' and arrives as 0.
        ''' </summary>
        <DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)>
        Private m_PolicyFormNum As Int32

        ''' <summary>
        ''' Sent only when non-zero.
        ''' </summary>
        <DataMember(Name:="PolicyFormStatusCodeId", EmitDefaultValue:=False)>
        Private m_PolicyFormStatusCodeId As Int32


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

        Public Property PolicyFormStatusCodeId() As Int32
            Get
                Return Me.m_PolicyFormStatusCodeId
            End Get
            Set(value As Int32)
                Me.m_PolicyFormStatusCodeId = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(PolicyForms.PolicyFormView))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Because False is not written, the receiver sees the same False whether the service
        ''' reported failure or sent no value.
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

    <MessageContract(WrapperName:="CompleteExistingManualForm.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CompleteExistingManualForm.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
