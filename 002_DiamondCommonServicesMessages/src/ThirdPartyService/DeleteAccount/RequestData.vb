' Request payload naming the ChoicePointAccount to act on, sent under the data member name
' Account.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.DeleteAccount

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "

        ''' <summary>
        ''' A Nothing account is left out of the message and arrives as Nothing, since no callback
        ''' or default replaces it.
        ''' </summary>
        <DataMember(Name:="Account", EmitDefaultValue:=False)>
        Private m_Account As ChoicePointAccount

#End Region

#Region " Properties "

        Public Property Account() As ChoicePointAccount
            Get
                Return m_Account
            End Get
            Set(ByVal inValue As ChoicePointAccount)
                m_Account = inValue
            End Set
        End Property

#End Region

    End Class


End Namespace
