' Carries the submission date and company id for a CreateMedicareClaimFile call. Both are
' DataMembers omitted at their default value, and the class relies on the implicit parameterless
' constructor.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.CreateMedicareClaimFile
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="SubmissionDate", EmitDefaultValue:=False)> Dim m_SubmissionDate As Objects.InsDateTime
        Public Property SubmissionDate() As Objects.InsDateTime
            Get
                Return m_SubmissionDate
            End Get
            Set(ByVal Value As Objects.InsDateTime)
                m_SubmissionDate = Value
            End Set
        End Property

        ''' <summary>
        ''' A CompanyId of 0 is not sent and reads back as 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Dim m_CompanyId As Integer
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyId = Value
            End Set
        End Property

    End Class
End Namespace
