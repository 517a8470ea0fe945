' Defines the message pair for a GetVersionToSubmit call: the request carries a SubmitVersion, and
' the response returns a Success flag and a TransactionVersion. Request and Response each add a
' constructor that takes a DiamondValidation and merges it into the inherited DiamondValidation.
' Validation results gathered before the message is built therefore travel with it.
#Region " Imports "
    Imports Diamond.Common.StaticDataManager.Objects.SystemData
    Imports Diamond.Common.Objects
    Imports Diamond.Common.Objects.Transactions
    Imports System.Runtime.Serialization
    Imports System.ServiceModel
#End Region

Namespace PolicyService.GetVersionToSubmit
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="SubmitVersion", EmitDefaultValue:=False)>
        Private m_SubmitVersion As SubmitVersion

        ''' <summary>
        ''' Holds SubmitVersion data.
        ''' </summary>
        Public Property SubmitVersion() As SubmitVersion
            Get
                Return m_SubmitVersion
            End Get
            Set(value As SubmitVersion)
                m_SubmitVersion = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        <DataMember(Name:="TransactionVersion", EmitDefaultValue:=False)>
        Private m_TransactionVersion As TransactionVersion

        ''' <summary>
        ''' Holds Success info.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Holds TransactionVersion info.
        ''' </summary>
        Public Property TransactionVersion() As TransactionVersion
            Get
                Return m_TransactionVersion
            End Get
            Set(value As TransactionVersion)
                m_TransactionVersion = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetVersionToSubmit.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Declared explicitly because adding the overload below would remove the implicit
        ''' parameterless constructor, and this keeps New Request() compiling.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal diamondValidation As DiamondValidation)
            ' Runs the parameterless constructor, and the base constructor through it, before the
            ' merge touches the inherited DiamondValidation.
            Me.New()
            Me.DiamondValidation.Merge(diamondValidation)
        End Sub
    End Class

    <MessageContract(WrapperName:="GetVersionToSubmit.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Mirrors the Request overload: the passed validation is merged into the response's own
        ''' DiamondValidation instead of being assigned over it.
        ''' </summary>
        Public Sub New(ByVal diamondValidation As DiamondValidation)
            Me.New()
            Me.DiamondValidation.Merge(diamondValidation)
        End Sub
    End Class
End Namespace
