' Response payload carrying the HasRenewalUnderwriting answer as a single Boolean.
Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace TransactionService.HasRenewalUnderwriting

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        ''' <summary>
        ''' False is the default and is omitted, so a missing Success element and an explicit False
        ''' read back the same.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

#End Region

#Region " Properties "

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal inValue As Boolean)
                m_Success = inValue
            End Set
        End Property

#End Region

    End Class

End Namespace
