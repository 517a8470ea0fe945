' Carries a request to add one or more manual policy forms to a policy image, and the response
' that reports success and a policy form number. RequestData names the image by PolicyId and
' PolicyImageNum and lists form version ids. It can also attach a PolicyFormRisk, additional info
' entries and a status code. Only fields marked DataMember travel, each under its attribute name,
' and any field left at its default value is omitted.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports PolicyForms = Diamond.Common.Objects.Policy.PolicyForms
Imports Diamond.Common.Objects

Namespace PolicyFormService.AddManualPolicyForm

    <DataContract()>
    <KnownType(GetType(PolicyForms.PolicyFormAdditionalInfo))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32

        ''' <summary>
        ''' Nothing is omitted, while an empty array is written as an empty list.
        ''' </summary>
        <DataMember(Name:="FormVersionIds", EmitDefaultValue:=False)>
        Private m_FormVersionIds As Int32()

        <DataMember(Name:="PolicyFormRisk", EmitDefaultValue:=False)>
        Private m_PolicyFormRisk As PolicyForms.PolicyFormRisk

        <DataMember(Name:="PolicyFormAdditionalInfo", EmitDefaultValue:=False)>
        Private m_PolicyFormAdditionalInfo As InsCollection(Of PolicyForms.PolicyFormAdditionalInfo)

        ''' <summary>
        ''' A status code of 0 is not sent and arrives as 0, so 0 cannot be told apart from unset.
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

        Public Property FormVersionIds() As Int32()
            Get
                Return Me.m_FormVersionIds
            End Get
            Set(value As Int32())
                Me.m_FormVersionIds = value
            End Set
        End Property

        Public Property PolicyFormRisk() As PolicyForms.PolicyFormRisk
            Get
                Return Me.m_PolicyFormRisk
            End Get
            Set(value As PolicyForms.PolicyFormRisk)
                Me.m_PolicyFormRisk = value
            End Set
        End Property

        ''' <summary>
        ''' Created on first read so callers can Add without a null check. Because the serializer
        ''' reads the field directly, a never-read collection is omitted, while one that was read
        ''' but is empty is written as an empty list.
        ''' </summary>
        Public Property PolicyFormAdditionalInfo() As InsCollection(Of PolicyForms.PolicyFormAdditionalInfo)
            Get
                If Me.m_PolicyFormAdditionalInfo Is Nothing Then
                    Me.m_PolicyFormAdditionalInfo = New InsCollection(Of PolicyForms.PolicyFormAdditionalInfo)()
                End If
                Return Me.m_PolicyFormAdditionalInfo
            End Get
            Set(value As InsCollection(Of PolicyForms.PolicyFormAdditionalInfo))
                Me.m_PolicyFormAdditionalInfo = value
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
        ''' A failed result is not written, and the receiver gets False from the missing element.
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

        ''' <summary>
        ''' 0 is omitted and reads back as 0, so a response without a number and one carrying 0 look
        ''' the same to the caller.
        ''' </summary>
        <DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)>
        Private m_PolicyFormNum As Int32

        Public Property PolicyFormNum() As Int32
            Get
                Return Me.m_PolicyFormNum
            End Get
            Set(value As Int32)
                Me.m_PolicyFormNum = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="AddManualPolicyForm.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddManualPolicyForm.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
