' Asks for a void-check XML export for one bank account, identified by its id.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks
Namespace CheckService.ExportVoidCheckDataXML

    <DataContract, KnownType(GetType(Diamond.Common.Objects.Checks.Checks))> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written and reads back as 0, so the receiver cannot tell 0 from an
        ''' unset id.
        ''' </summary>
        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> Private m_BankAccountId As Integer
        Public Sub New()

            MyBase.New()

        End Sub
        Public Property BankAccountId() As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(ByVal Value As Integer)
                m_BankAccountId = Value
            End Set
        End Property
#Region "      Declarations "


#End Region

#Region "      Methods "

#End Region

    End Class

End Namespace
