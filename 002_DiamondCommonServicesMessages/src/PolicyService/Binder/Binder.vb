' Defines the request and response messages for the Binder operation. RequestData carries a policy
' id, an image number, transaction type and reason ids, a bind-to date and time, a free-text
' remark and a Bind flag. ResponseData returns only an OperationSuccessful flag. Request and
' Response pair these with the shared generic message bases under the Binder wrapper names.
' Because every member has EmitDefaultValue False, zeros, False, Date.MinValue and a Nothing
' remark are not written, and the serialization callbacks keep Remark non-null on both sides.
Imports System.Runtime.Serialization

Namespace PolicyService.Binder
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As Integer

        ''' <summary>
        ''' Date and time travel as two separate Date members; either one left at Date.MinValue is
        ''' omitted and arrives as Date.MinValue.
        ''' </summary>
        <DataMember(Name:="BindToDate", EmitDefaultValue:=False)>
        Private m_BindToDate As Date

        <DataMember(Name:="BindToTime", EmitDefaultValue:=False)>
        Private m_BindToTime As Date

        <DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)>
        Private m_TransactionReasonId As Integer

        <DataMember(Name:="Remark", EmitDefaultValue:=False)>
        Private m_Remark As String

        ''' <summary>
        ''' A False Bind is omitted and a True one is written, so an absent flag and False read the
        ''' same after deserialization.
        ''' </summary>
        <DataMember(Name:="Bind", EmitDefaultValue:=False)>
        Private m_Bind As Boolean

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property TransactionTypeId As Integer
            Get
                Return m_TransactionTypeId
            End Get
            Set(value As Integer)
                m_TransactionTypeId = value
            End Set
        End Property

        Public Property BindToDate As Date
            Get
                Return m_BindToDate
            End Get
            Set(value As Date)
                m_BindToDate = value
            End Set
        End Property

        Public Property BindToTime As Date
            Get
                Return m_BindToTime
            End Get
            Set(value As Date)
                m_BindToTime = value
            End Set
        End Property

        Public Property TransactionReasonId As Integer
            Get
                Return m_TransactionReasonId
            End Get
            Set(value As Integer)
                m_TransactionReasonId = value
            End Set
        End Property

        Public Property Remark As String
            Get
                Return m_Remark
            End Get
            Set(value As String)
                m_Remark = value
            End Set
        End Property

        Public Property Bind As Boolean
            Get
                Return m_Bind
            End Get
            Set(value As Boolean)
                m_Bind = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing: a remark that is empty or only whitespace becomes Nothing so
        ''' that EmitDefaultValue False drops it, for example "  " is sent with no Remark element at
        ''' all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Remark) Then m_Remark = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back in place of Nothing, so the sender's
        ''' object reads "" rather than Nothing; a whitespace remark is not restored, and "  " ends
        ''' as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Remark Is Nothing Then m_Remark = String.Empty
        End Sub

        ''' <summary>
        ''' An absent Remark deserializes as Nothing and is replaced with String.Empty, so the
        ''' receiver reads "" rather than Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Remark Is Nothing Then m_Remark = String.Empty
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is not written, so a missing element and a failed operation both
        ''' deserialize as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)>
        Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="Binder.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="Binder.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
