' Reply for ZeroClaimReserves holding a single Success flag. Since False is not emitted, a missing
' flag and a failed result both read as False.
Imports System.Runtime.Serialization

Namespace ClaimsService.ZeroClaimReserves
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Local Fields"

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean


#End Region

#Region "Properties"

        Public Property Success As Boolean
            Set(value As Boolean)
                m_Success = value
            End Set
            Get
                Return m_Success
            End Get
        End Property

#End Region


    End Class
End Namespace
