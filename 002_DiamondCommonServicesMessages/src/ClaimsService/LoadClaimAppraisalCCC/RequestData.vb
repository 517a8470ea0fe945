' Carries three integer identifiers for loading one CCC claim appraisal: a claim control id, a
' vehicle number and an appraisal number. Every field has EmitDefaultValue off, so a zero is left
' out of the message and still reads back as zero on the receiving side.
Imports Diamond.Common.Attributes

Namespace ClaimsService.LoadClaimAppraisalCCC

    <Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <runtime.serialization.datamember(name:="ClaimControlId", emitdefaultvalue:=false)> Private m_ClaimControlId As Integer
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        <runtime.serialization.datamember(name:="ClaimControlVehicleNum", emitdefaultvalue:=false)> Private m_ClaimControlVehicleNum As Integer
        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        <DataFieldAttribute("claimappraisalccc_num")>
        <runtime.serialization.datamember(name:="ClaimAppraisalCCCNum", emitdefaultvalue:=false)> Protected m_ClaimAppraisalCCCNum As Integer
        Public Property ClaimAppraisalCCCNum As Integer
            Get
                Return m_ClaimAppraisalCCCNum
            End Get
            Set(ByVal value As Integer)
                ' Unlike the two setters above, which assign their fields directly, this one goes
                ' through the base class's SetFieldValue and passes the property name and True.
                SetFieldValue(Of Integer)(m_ClaimAppraisalCCCNum, value, "ClaimAppraisalCCCNum", True)
            End Set
        End Property

    End Class

End Namespace
