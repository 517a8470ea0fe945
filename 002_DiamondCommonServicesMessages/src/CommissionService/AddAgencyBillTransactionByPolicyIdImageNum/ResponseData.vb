' Reports whether the transaction was added through one Success flag. Since EmitDefaultValue is
' off, a False result is omitted from the message and read back as False.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CommissionService.AddAgencyBillTransactionByPolicyIdImageNum
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        ''' <summary>
        ''' Success
        ''' </summary>
        ''' <value>True if Success else False</value>
        ''' <returns>Boolean</returns>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

#End Region
    End Class
End Namespace
