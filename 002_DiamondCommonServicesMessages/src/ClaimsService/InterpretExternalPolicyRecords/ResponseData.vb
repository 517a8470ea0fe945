' Reports an InterpretExternalPolicyRecords result as one Success flag, omitted from the message
' when False.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.InterpretExternalPolicyRecords

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Dim m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property
    End Class
End Namespace
