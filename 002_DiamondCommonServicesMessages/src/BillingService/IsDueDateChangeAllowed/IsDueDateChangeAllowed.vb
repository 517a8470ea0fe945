' Messages for asking whether a due date may change. The request carries TransactionData and the
' proposed new due date, and the response returns a single IsAllowed flag. TransactionData is
' registered as a known type and is created on first read, so request builders can set its fields
' without constructing it.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace BillingService.IsDueDateChangeAllowed

    ''' <summary>
    ''' Registers TransactionData with the serializer as a type that may appear in this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Common.Objects.Billing.TransactionData))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        <DataMember(Name:="TransactionData", EmitDefaultValue:=False)>
        Private m_TransactionData As Common.Objects.Billing.TransactionData

        <DataMember(Name:="NewDueDate", EmitDefaultValue:=False)>
        Private m_NewDueDate As Objects.InsDateTime

#End Region

#Region "Properties"

        Public Property TransactionData() As Objects.Billing.TransactionData

            Get

                ' The getter creates the object on first access, so it never returns Nothing. The
                ' serialized field stays Nothing, and is omitted, only if the property is never
                ' read or assigned.
                If m_TransactionData Is Nothing Then

                    m_TransactionData = New Common.Objects.Billing.TransactionData

                End If

                Return m_TransactionData

            End Get
            Set
                m_TransactionData = Value
            End Set


        End Property
        
        Public Property NewDueDate() As Common.Objects.InsDateTime
            Get
                Return Me.m_NewDueDate
            End Get
            Set
                Me.m_NewDueDate = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        ''' <summary>
        ''' A denied change (False) is the default and is sent as no element. The receiver reads the
        ''' missing flag as False, so denied and absent look alike.
        ''' </summary>
        <DataMember(Name:="IsAllowed", EmitDefaultValue:=False)>
        Private m_IsAllowed As Boolean

#End Region

#Region "Properties"
        
        Public Property IsAllowed() As Boolean
            Get
                Return Me.m_IsAllowed
            End Get
            Set
                Me.m_IsAllowed = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="IsDueDateChangeAllowed.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="IsDueDateChangeAllowed.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
