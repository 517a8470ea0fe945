' Holds one yes/no answer to a loss-type question for a vehicle on a loss notice, stored in
' ClaimLnVehicleLossAnswer. The answer is a YesNo enum value, and the other four fields are
' integer ids and numbers. Only YesNoId's setter calls SetFieldValue; the others write their
' fields directly.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Diamond.Common.Attributes

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' This class represents a loss notice vehicle loss answer object.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="LnVehicleLossAnswer", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnVehicleLossAnswer", "", "claimlnmaster_id", "claimlnvehicle_num", "claimlosstypequestion_id", "claimlnimage_num")>
    Public Class LnVehicleLossAnswer
        Inherits InsObject

#Region "Class Level Variables"
        ''' <summary>
        ''' Int32 master id with no lazy default. Zero is unset and is left out when serializing.
        ''' </summary>
        <DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Int32

        ''' <summary>
        ''' Question id. Together with the master id, vehicle number and image number, it makes up
        ''' the columns named in the DataTable attribute.
        ''' </summary>
        <DataField("claimlosstypequestion_id")>
        <DataMember(Name:="ClaimLossTypeQuestionId", EmitDefaultValue:=False)>
        Protected m_ClaimLossTypeQuestionId As Int32

        ''' <summary>
        ''' Typed as the YesNo enum. With EmitDefaultValue False, the enum's zero value is not
        ''' written to the contract, so a reader gets the default back.
        ''' </summary>
        <DataField("yesno_id")>
        <DataMember(Name:="YesNoId", EmitDefaultValue:=False)>
        Protected m_YesNoId As Diamond.Common.Enums.YesNo

        <DataField("claimlnvehicle_num")>
        <DataMember(Name:="ClaimLnVehicleNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnVehicleNum As Int32

        <DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Int32

#End Region

#Region "Other Properties"
        Public Property ClaimLnMasterId As Int32
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLnMasterId = Value
            End Set
        End Property

        Public Property ClaimLossTypeQuestionId As Int32
            Get
                Return m_ClaimLossTypeQuestionId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLossTypeQuestionId = Value
            End Set
        End Property

        ''' <summary>
        ''' The only setter in this class that calls SetFieldValue.
        ''' </summary>
        Public Property YesNoId As Diamond.Common.Enums.YesNo
            Get
                Return m_YesNoId
            End Get
            Set(ByVal Value As Diamond.Common.Enums.YesNo)
                SetFieldValue(m_YesNoId, Value, "YesNoId")
            End Set
        End Property

        Public Property ClaimLnVehicleNum As Int32
            Get
                Return m_ClaimLnVehicleNum
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLnVehicleNum = Value
            End Set
        End Property

        Public Property ClaimLnImageNum As Int32
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal Value As Int32)
                m_ClaimLnImageNum = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
