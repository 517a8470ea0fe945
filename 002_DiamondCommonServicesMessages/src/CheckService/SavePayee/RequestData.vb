' Defines only the request payload for SavePayee: one BillingAddressee, registered through
' KnownType.
Imports Diamond.Common.Services.Messages.Base
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization

Namespace CheckService.SavePayee

#Region " Request Data "
    <System.Runtime.Serialization.DataContract()> _
    <KnownType(GetType(BillingAddressee))> _
    Public Class RequestData
        Inherits RequestDataBase

        <System.Runtime.Serialization.DataMember(Name:="CheckPayee", EmitDefaultValue:=False)> Private m_CheckPayee As BillingAddressee

        ''' <summary>
        ''' There is no lazy creation. The member is omitted when Nothing, so the receiver must
        ''' check for Nothing.
        ''' </summary>
        Public Property CheckPayee() As BillingAddressee
            Get
                Return m_CheckPayee
            End Get
            Set(ByVal Value As BillingAddressee)
                m_CheckPayee = Value
            End Set
        End Property


    End Class

#End Region

End Namespace
