' Messages for updating the install bill deduction day of a policy. The request sends a PolicyId
' with effective and expiration dates, and the response returns a success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace BillingService.UpdateInstallBillDeductionDay

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Declarations"

        ''' <summary>
        ''' A PolicyId of 0 is omitted from the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' Both dates are plain Date values. One left unset is Date.MinValue, the default, so it is
        ''' omitted and the receiver gets Date.MinValue again. Nothing in this class checks that
        ''' EffectiveDate comes before ExpirationDate.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As Date
            
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Private m_ExpirationDate As Date

#End Region

#Region "Properties"

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property EffectiveDate() As Date
            Get
                Return Me.m_EffectiveDate
            End Get
            Set
                Me.m_EffectiveDate = value
            End Set
        End Property

        Public Property ExpirationDate() As Date
            Get
                Return Me.m_ExpirationDate
            End Get
            Set
                Me.m_ExpirationDate = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Declarations"

        ''' <summary>
        ''' A False result is omitted and arrives as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="UpdateInstallBillDeductionDay.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="UpdateInstallBillDeductionDay.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
