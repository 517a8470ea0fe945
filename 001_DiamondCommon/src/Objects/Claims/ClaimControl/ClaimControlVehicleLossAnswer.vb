Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' Answer to one loss-type question for a claim control vehicle, the claim counterpart of
    ''' LossNotice.LnVehicleLossAnswer.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimControlVehicleLossAnswer", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlVehicleLossAnswer", "", "claimcontrol_id", "claimcontrolvehicle_num", "claimlosstypequestion_id")>
    Public Class ClaimControlVehicleLossAnswer
        Inherits InsObject

        ''' <summary>
        ''' First of the three key columns. The key ends with claimlosstypequestion_id, so a vehicle
        ''' holds at most one answer per question. For example, claim 5, vehicle 1 and question 12
        ''' name exactly one row.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' The vehicle within the claim. The column name and key position are the same as in
        ''' ClaimControlVehicleEntity.
        ''' </summary>
        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleNum As Integer
        ''' <summary>
        ''' The question this answer belongs to. It is part of the key, so answering the same
        ''' question again for the same vehicle addresses the same row.
        ''' </summary>
        <DataField("claimlosstypequestion_id")>
        <DataMember(Name:="ClaimLossTypeQuestionId", EmitDefaultValue:=False)>
        Protected m_ClaimLossTypeQuestionId As Integer
        ''' <summary>
        ''' The answer is stored in column yesno_id as the YesNo enum. When it equals the enum's
        ''' zero value, EmitDefaultValue False leaves it out of the serialized message, and the
        ''' reader gets that same zero member back.
        ''' </summary>
        <DataField("yesno_id")>
        <DataMember(Name:="YesNoId", EmitDefaultValue:=False)>
        Protected m_YesNoId As Diamond.Common.Enums.YesNo

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property

        Public Property ClaimLossTypeQuestionId As Integer
            Get
                Return m_ClaimLossTypeQuestionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLossTypeQuestionId, value, "ClaimLossTypeQuestionId", True)
            End Set
        End Property

        Public Property YesNoId As Diamond.Common.Enums.YesNo
            Get
                Return m_YesNoId
            End Get
            Set(value As Diamond.Common.Enums.YesNo)
                ' Enum values go through SetFieldValue like the Integer key fields, with the
                ' property name and True.
                SetFieldValue(m_YesNoId, value, "YesNoId", True)
            End Set
        End Property

    End Class
End Namespace
