' Carries one CCCEvent appraisal object as the request payload. The serializer reads and writes
' the private field directly, and it leaves a Nothing event out of the message.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.AddClaimAppraisalCCCEvent

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="CCCEvent", EmitDefaultValue:=False)>
        Private m_CCCEvent As CCCEvent

#Region "Public Properties"

        Public Property CCCEvent As CCCEvent
            Get
                Return m_CCCEvent
            End Get
            Set(value As CCCEvent)
                m_CCCEvent = value
            End Set
        End Property

#End Region

    End Class

End Namespace
