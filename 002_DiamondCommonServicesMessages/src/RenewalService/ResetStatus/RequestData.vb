' Carries a request holding a single Boolean Value for resetting renewal status; a False value is
' omitted on the wire and reads back as False.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace RenewalService.ResetStatus
#Region " Request "

#Region " Data Class "

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Value")>
        Private m_Value As Boolean

        Public Property Value As Boolean
            Get
                Return m_Value
            End Get
            Set(value As Boolean)
                m_Value = value
            End Set
        End Property

    End Class

#End Region


#End Region


End Namespace
