' Returns one SubmitAppInfo object, which is omitted from the message when it is Nothing.
Imports System.Runtime.Serialization

Namespace TransactionService.GetSubmitAppInfo

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "SubmitAppInto"

        ''' <summary>
        ''' The wire name is SubmitAppInfo while the field and property use SubmitAppInto. Clients
        ''' bind to the wire name, so renaming the property leaves the contract unchanged.
        ''' </summary>
        <DataMember(Name:="SubmitAppInfo", EmitDefaultValue:=False)>
        Private m_SubmitAppInto As Objects.Transactions.SubmitAppInfo

        Public Property SubmitAppInto() As Objects.Transactions.SubmitAppInfo
            Get
                Return m_SubmitAppInto
            End Get
            Set(value As Objects.Transactions.SubmitAppInfo)
                m_SubmitAppInto = value
            End Set
        End Property

#End Region

    End Class

End Namespace
