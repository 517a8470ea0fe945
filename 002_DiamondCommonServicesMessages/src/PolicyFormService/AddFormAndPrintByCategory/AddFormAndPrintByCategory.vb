' Carries a request to add policy forms by form category and print them, and the response that
' reports success and a print identifier. RequestData names the policy image by PolicyId and
' PolicyImageNum, lists category type ids, and can include an Image and a flag to skip attaching
' forms. ResponseData returns Successful and printGUID. Its serialization hooks keep printGUID off
' the wire when blank and make sure a deserialized or just-serialized response does not hold
' Nothing there.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects.Policy
Imports PolicyForms = Diamond.Common.Objects.Policy.PolicyForms

Namespace PolicyFormService.AddFormAndPrintByCategory

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Int32

        ''' <summary>
        ''' An array that is Nothing is omitted, but an empty array is not a default value and is
        ''' written as an empty list.
        ''' </summary>
        <DataMember(Name:="FormCategoryTypeId", EmitDefaultValue:=False)>
        Private m_FormCategoryTypeId As Int32()

        <DataMember(Name:="policyImage", EmitDefaultValue:=False)>
        Private m_policyImage As Image

        <DataMember(Name:="DoNotAttachForms", EmitDefaultValue:=False)>
        Private m_DoNotAttachForms As Boolean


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

        Public Property FormCategoryTypeId() As Int32()
            Get
                Return Me.m_FormCategoryTypeId
            End Get
            Set(value As Int32())
                Me.m_FormCategoryTypeId = value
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

        Public Property DoNotAttachForms() As Boolean
            Get
                Return Me.m_DoNotAttachForms
            End Get
            Set(value As Boolean)
                Me.m_DoNotAttachForms = value
            End Set
        End Property

    End Class

    <DataContract()>
    <KnownType(GetType(PolicyForms.PolicyFormView))>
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

        ''' <summary>
        ''' The wire name is "printGUID" in this casing, and data member names are case-sensitive,
        ''' so changing it breaks matching with the other end.
        ''' </summary>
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
        ''' Runs just before writing. Nothing, empty or whitespace-only values become Nothing so
        ''' that EmitDefaultValue False drops the element; for example, "   " is not sent at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_printGUID) Then
                Me.m_printGUID = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing set above back into String.Empty, so the
        ''' sender's object reads "" afterward. A whitespace-only value such as "   " therefore ends
        ''' up as "" and is not restored.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If Me.m_printGUID Is Nothing Then
                Me.m_printGUID = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An absent element leaves the field Nothing after reading, and this replaces it with
        ''' String.Empty so receivers can use the value without a null check.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If Me.m_printGUID Is Nothing Then
                Me.m_printGUID = String.Empty
            End If
        End Sub

    End Class

    <MessageContract(WrapperName:="AddFormAndPrintByCategory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="AddFormAndPrintByCategory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
