' Carries a CCC appraisal to save, a Claims.SaveAttempt enum value and a flag asking to complete
' the appraisal in Diamond. All three have EmitDefaultValue off. A Nothing CCC, the enum's zero
' value and False are omitted and read back as those defaults.
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.SaveClaimAppraisalCCC

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <Runtime.Serialization.DataMember(name:="CCC", emitdefaultvalue:=False)> Private m_CCC As CCC
        Public Property CCC As CCC
            Get
                Return m_CCC
            End Get
            Set(value As CCC)
                m_CCC = value
            End Set
        End Property

        ''' <summary>
        ''' Typed by the Claims.SaveAttempt enum from Diamond.Common.Enums. A value whose underlying
        ''' number is zero is not written to the message.
        ''' </summary>
        <Runtime.Serialization.DataMember(name:="SaveAttempt", EmitDefaultValue:=False)> Private m_SaveAttempt As Claims.SaveAttempt
        Public Property SaveAttempt As Claims.SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(value As Claims.SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(name:="CompleteAppraisalInDiamond", emitDefaultValue:=False)> Private m_CompleteAppraisalInDiamond As Boolean
        Public Property CompleteAppraisalInDiamond As Boolean
            Get
                Return m_CompleteAppraisalInDiamond
            End Get
            Set(value As Boolean)
                m_CompleteAppraisalInDiamond = value
            End Set
        End Property
    End Class

End Namespace
