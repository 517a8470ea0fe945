' Carries a request to add policy forms by specific form version and print them, plus a response
' with a print identifier and the numbers of the forms created. RequestData identifies the policy
' image, form level and workflow queue. It holds two collections: PrintItems, one entry per form
' version with its parent number and transaction info, and PolicyFormAdditionalInfo. Both request
' collections are created on first read. The response's hooks drop a blank printGUID from the wire
' and restore it to an empty string afterward.
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports PolicyForms = Diamond.Common.Objects.Policy.PolicyForms

Namespace PolicyFormService.AddFormsAndPrintByFormVersion

    ''' <summary>
    ''' One form version to add and print; the request sends a collection of these.
    ''' </summary>
    <DataContract()>
    Public Class PrintItems
        Inherits InsObject

#Region "Private Data Elements"

        ''' <summary>
        ''' The wire name is "FormVersionID" with a capital "ID", while the field and property use
        ''' "Id". Member names are matched by exact case, so the attribute string is what the other
        ''' end must use.
        ''' </summary>
        <DataMember(Name:="FormVersionID", EmitDefaultValue:=False)>
        Private m_FormVersionId As Int32

        <DataMember(Name:="ParentNum", EmitDefaultValue:=False)>
        Private m_ParentNum As Int32

        <DataMember(Name:="TransactionInfo", EmitDefaultValue:=False)>
        Private m_TransactionInfo As PolicyFormTransactionInfo

#End Region

        Public Property FormVersionId() As Int32
            Get
                Return Me.m_FormVersionId
            End Get
            Set(value As Int32)
                Me.m_FormVersionId = value
            End Set
        End Property

        Public Property ParentNum() As Int32
            Get
                Return Me.m_ParentNum
            End Get
            Set(value As Int32)
                Me.m_ParentNum = value
            End Set
        End Property

        Public Property TransactionInfo() As PolicyFormTransactionInfo
            Get
                Return Me.m_TransactionInfo
            End Get
            Set(value As PolicyFormTransactionInfo)
                ' Unlike the plain fields in these messages, this setter goes through the
                ' InsObject helper SetFieldValue with the property name and True. Whatever that
                ' helper does on assignment therefore applies to TransactionInfo but not to
                ' FormVersionId or ParentNum.
                Me.SetFieldValue(Of PolicyFormTransactionInfo)(Me.m_TransactionInfo, value, "TransactionInfo", True)
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(PrintItems))>
    <KnownType(GetType(PolicyForms.PolicyFormAdditionalInfo))>
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32

        ''' <summary>
        ''' A level whose underlying value is 0 is omitted and arrives as that same value.
        ''' </summary>
        <DataMember(Name:="level", EmitDefaultValue:=False)>
        Private m_level As Common.Enums.Forms.FormLevel

        <DataMember(Name:="policyImage", EmitDefaultValue:=False)>
        Private m_policyImage As Image

        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
        Private m_WorkflowQueueId As Int32

        <DataMember(Name:="PrintItems", EmitDefaultValue:=False)>
        Private m_PrintItems As InsCollection(Of PrintItems)

        <DataMember(Name:="PolicyFormAdditionalInfo", EmitDefaultValue:=False)>
        Private m_PolicyFormAdditionalInfo As InsCollection(Of PolicyForms.PolicyFormAdditionalInfo)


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

        Public Property level() As Common.Enums.Forms.FormLevel
            Get
                Return Me.m_level
            End Get
            Set(value As Common.Enums.Forms.FormLevel)
                Me.m_level = value
            End Set
        End Property

        Public Property policyImage() As Image
            Get
                Return Me.m_policyImage
            End Get
            Set(value As Image)
                Me.m_policyImage = value
            End Set
        End Property

        Public Property WorkflowQueueId() As Int32
            Get
                Return Me.m_WorkflowQueueId
            End Get
            Set(value As Int32)
                Me.m_WorkflowQueueId = value
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an empty collection when the field is Nothing, so callers can Add
        ''' items straight away. Because the serializer reads the field, a request whose getter was
        ''' never called sends no PrintItems element, while one that was read sends an empty list.
        ''' After deserialization, an absent element leaves the field Nothing until the first read.
        ''' </summary>
        Public Property PrintItems() As InsCollection(Of PrintItems)
            Get
                If Me.m_PrintItems Is Nothing Then
                    Me.m_PrintItems = New InsCollection(Of PrintItems)()
                End If
                Return Me.m_PrintItems
            End Get
            Set(value As InsCollection(Of PrintItems))
                ' Assigning Nothing is allowed, and the next read replaces it with a new empty
                ' collection.
                Me.m_PrintItems = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same on-demand creation as PrintItems, with the same effect on whether the
        ''' element is written.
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

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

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

        <DataMember(Name:="printGUID", EmitDefaultValue:=False)>
        Private m_printGUID As String

        Public Property printGUID() As String
            Get
                Return Me.m_printGUID
            End Get
            Set(value As String)
                Me.m_printGUID = value
            End Set
        End Property


        ''' <summary>
        ''' This list is not created on demand, so an absent or unset list reaches callers as
        ''' Nothing and must be checked before use.
        ''' </summary>
        <DataMember(Name:="NewPolicyFormNumbers", EmitDefaultValue:=False)>
        Private m_NewPolicyFormNumbers As List(Of Integer)

        Public Property NewPolicyFormNumbers As List(Of Integer)
            Get
                Return Me.m_NewPolicyFormNumbers
            End Get
            Set(value As List(Of Integer))
                Me.m_NewPolicyFormNumbers = value
            End Set
        End Property

#Region "Serialization"

        ''' <summary>
        ''' Runs before writing. A Nothing, empty or whitespace-only printGUID becomes Nothing so
        ''' that EmitDefaultValue False leaves it out; for example, "  " is not sent.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(Me.m_printGUID) Then
                Me.m_printGUID = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores the value dropped above to String.Empty once writing ends. The sender's object
        ''' therefore does not keep Nothing, but a whitespace-only value is lost.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If Me.m_printGUID Is Nothing Then
                Me.m_printGUID = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' A response received without printGUID gets String.Empty instead of Nothing.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If Me.m_printGUID Is Nothing Then
                Me.m_printGUID = String.Empty
            End If

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="AddFormsAndPrintByFormVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddFormsAndPrintByFormVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
