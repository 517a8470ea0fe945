' Messages for saving a suspense account. RequestData uses the ResponseData type from the
' LoadSuspenseAccounts messages as its payload, so data a client received from that operation can
' be assigned straight into this request. The payload travels with an Index and an Add flag.
' ResponseData returns a Success flag.
Imports Diamond.Common.Services.Messages.AdministrationService.LoadSuspenseAccounts

Namespace AdministrationService.SaveSuspenseAccount
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        ''' <summary>
        ''' Fully qualified with Global so it names the LoadSuspenseAccounts type exactly. A Nothing
        ''' payload is not serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SuspenseAccount", EmitDefaultValue:=False)>
        Private m_SuspenseAccount As Global.Diamond.Common.Services.Messages.AdministrationService.LoadSuspenseAccounts.ResponseData
        Public Property SuspenseAccount As Global.Diamond.Common.Services.Messages.AdministrationService.LoadSuspenseAccounts.ResponseData
            Get
                Return Me.m_SuspenseAccount
            End Get
            Set(ByVal value As Global.Diamond.Common.Services.Messages.AdministrationService.LoadSuspenseAccounts.ResponseData)
                Me.m_SuspenseAccount = value
            End Set
        End Property

        ''' <summary>
        ''' An Index of 0 is omitted and read as 0, so 0 cannot be told apart from an unset index.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Index", EmitDefaultValue:=False)>
        Private m_Index As Long
        Public Property Index As Long
            Get
                Return Me.m_Index
            End Get
            Set(value As Long)
                Me.m_Index = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name is upper-case "ADD" while the property is Add. False is omitted, so the
        ''' receiver reads False when the flag was never set.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ADD", EmitDefaultValue:=False)>
        Private m_ADD As Boolean
        Public Property Add As Boolean
            Get
                Return Me.m_ADD
            End Get
            Set(value As Boolean)
                Me.m_ADD = value
            End Set
        End Property

#End Region


    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveSuspenseAccount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveSuspenseAccount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
