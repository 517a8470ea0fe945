' Shared contracts for the policy-purge operations: a generic request base, request data carrying
' an action type, batch size and thread count, and response data reporting counts, a process log
' id and a result flag. Operation-specific message classes derive from these and add their own
' fields. Validation runs in two layers. A concrete request's parameterless Validate clears its
' validation collection and hands it to the request data's Validate. In the by-date and by-percent
' data, that method runs this base check before its own rules.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SupportService.PolicyPurge

    ''' <summary>
    ''' Constrains T to the shared request data base with a public parameterless constructor, and
    ''' forces each concrete purge request to supply a parameterless Validate.
    ''' </summary>
    <MessageContract()>
    Public MustInherit Class RequestBase(Of T As {Services.Messages.RequestDataBase, New})
        Inherits Diamond.Common.Services.Messages.RequestBase(Of T)

        Public MustOverride Function Validate() As Boolean

    End Class


    <DataContract()>
    Public Class RequestDataBase
        Inherits Services.Messages.RequestDataBase

        <DataMember(Name:="ActionTypeId", emitDefaultValue:=False)>
        Private m_ActionTypeId As ActionType
        Public Property ActionTypeId As ActionType
            Get
                Return Me.m_ActionTypeId
            End Get
            Set(value As ActionType)
                Me.m_ActionTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' The 500 and 3 initializers apply only to objects created in code. DataContractSerializer
        ''' does not run field initializers when it deserializes, so a message that omits BatchSize
        ''' arrives as 0. With emitDefaultValue off, a 0 is also left out when sending.
        ''' </summary>
        <DataMember(Name:="BatchSize", emitDefaultValue:=False)>
        Private m_BatchSize As Integer = 500
        Public Property BatchSize() As Integer
            Get
                Return Me.m_BatchSize
            End Get
            Set(value As Integer)
                Me.m_BatchSize = value
            End Set
        End Property

        <DataMember(Name:="NumberOfThreads", emitDefaultValue:=False)>
        Private m_NumberOfThreads As Byte = 3
        Public Property NumberOfThreads() As Byte
            Get
                Return Me.m_NumberOfThreads
            End Get
            Set(value As Byte)
                Me.m_NumberOfThreads = value
            End Set
        End Property

        Public Overridable Function Validate(diamondValidation As Objects.DiamondValidation) As Boolean
            Dim isValid As Boolean = True

            ' Enum.IsDefined accepts only values that match a declared ActionType member, so an
            ' arbitrary integer cast to the enum fails here. The error is recorded on the passed
            ' validation object rather than thrown, which lets derived checks add further messages
            ' in the same pass.
            If Not [Enum].IsDefined(GetType(ActionType), Me.ActionTypeId) Then
                diamondValidation.AddError("The specified action type is invalid")
                isValid = False
            End If

            Return isValid
        End Function
    End Class

    <MessageContract()>
    Public Class ResponseBase(Of T As {ResponseDataBase, New})
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of T)
    End Class

    <DataContract()>
    Public Class ResponseDataBase
        Inherits Services.Messages.ResponseDataBase

        <DataMember(Name:="MatchCount", emitDefaultValue:=False)>
        Private m_MatchCount As Int64
        Public Property MatchCount As Int64
            Get
                Return Me.m_MatchCount
            End Get
            Set
                Me.m_MatchCount = Value
            End Set
        End Property

        <DataMember(Name:="GenericProcessLogId", emitDefaultValue:=False)>
        Private m_GenericProcessLogId As Int32
        Public Property GenericProcessLogId As Int32
            Get
                Return Me.m_GenericProcessLogId
            End Get
            Set
                Me.m_GenericProcessLogId = Value
            End Set
        End Property

        <DataMember(Name:="Result", emitDefaultValue:=False)>
        Private m_Result As Boolean
        Public Property Result As Boolean
            Get
                Return Me.m_Result
            End Get
            Set
                Me.m_Result = Value
            End Set
        End Property

        <DataMember(Name:="TotalCount", emitDefaultValue:=False)>
        Private m_TotalCount As Int64
        Public Property TotalCount As Int64
            Get
                Return Me.m_TotalCount
            End Get
            Set
                Me.m_TotalCount = Value
            End Set
        End Property

    End Class

End Namespace
