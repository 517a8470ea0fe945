' Defines the messages that ask which transaction type belongs to the lowest image number of a
' policy's renewal version. The request sends a policy id and a renewal version. The response
' returns the type as an integer id, along with a Success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.GetTransTypeOfMinimumImageNum
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        ''' <summary>
        ''' A RenewalVersion of 0 is omitted and arrives as 0, the same as an unset value.
        ''' </summary>
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)> _
        Private m_RenewalVersion As Integer

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property RenewalVersion() As Integer
            Get
                Return m_RenewalVersion
            End Get
            Set(ByVal Value As Integer)
                m_RenewalVersion = Value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
                Private m_Success As Boolean
        ''' <summary>
        ''' TransType is a bare integer id. A result of 0 is dropped from the message, so the
        ''' receiver reads 0 whether or not a type was set, and only Success can help tell the cases
        ''' apart.
        ''' </summary>
        <DataMember(Name:="TransType", EmitDefaultValue:=False)> _
        Private m_TransType As Integer

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public Property TransType() As Integer
            Get
                Return m_TransType
            End Get
            Set(ByVal Value As Integer)
                m_TransType = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetTransTypeOfMinimumImageNum.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetTransTypeOfMinimumImageNum.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
