' Carries the single Levy object a DeleteLevy call names; the field starts as Nothing, and while
' it is Nothing it is left out of the serialized request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.DeleteLevy
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Levy", EmitDefaultValue:=False)> Dim m_Levy As Objects.Claims.Payee.Levy
        Public Property Levy() As Objects.Claims.Payee.Levy
            Get
                Return m_Levy
            End Get
            Set(ByVal Value As Objects.Claims.Payee.Levy)
                m_Levy = Value
            End Set
        End Property

    End Class
End Namespace
