' Maps one personnel assignment on a loss-notice feature to the ClaimLnFeaturePersonnel table.
' Every field is a plain Int32 that defaults to zero, and every setter calls SetFieldValue with
' its property name. The DataTable attribute lists the master id, image number, third-party
' number, feature number, personnel type and adjuster type columns. ClaimPersonnelId is mapped as
' a data field but is not in that list.
Imports System.Runtime.Serialization
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Diamond.Common.Attributes

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' This class represents a Lossnotice Feature Personnel.
    ''' </summary>
    <Serializable>
    <DataContract(Name:="ClaimLnFeaturePersonnel", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnFeaturePersonnel", "", "claimlnmaster_id", "claimlnimage_num", "claimln3rdparty_num", "claimlnfeature_num", "claimpersonneltype_id", "claimadjustertype_id")>
    Public Class LnFeaturePersonnel
        Inherits InsObject

#Region "Class Level Variables"

        ''' <summary>
        ''' Plain Int32 rather than the IdValue used by the aircraft and airport records, so there
        ''' is no lazy default. Zero is the unset value and is omitted from the contract.
        ''' </summary>
        <DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As Int32

        <DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnImageNum As Int32

        ''' <summary>
        ''' Listed among the DataTable columns together with the feature number that follows.
        ''' </summary>
        <DataField("claimln3rdparty_num")>
        <DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)>
        Protected m_ClaimLn3rdPartyNum As Int32

        <DataField("claimlnfeature_num")>
        <DataMember(Name:="ClaimLnFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimLnFeatureNum As Int32

        ''' <summary>
        ''' The only DataField column of this class that the DataTable attribute's column list does
        ''' not name.
        ''' </summary>
        <DataField("claimpersonnel_id")>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelId As Int32

        ''' <summary>
        ''' Type ids are kept as raw integers, and no enum or lookup is applied to them here.
        ''' </summary>
        <DataField("claimpersonneltype_id")>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimPersonnelTypeId As Int32

        <DataField("claimadjustertype_id")>
        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimAdjusterTypeId As Int32

#End Region

#Region "Other Properties"
        ''' <summary>
        ''' Every setter in this class calls SetFieldValue with its own property name. The vehicle
        ''' loss answer class, by contrast, assigns most of its fields directly.
        ''' </summary>
        Public Property ClaimLnMasterId As Int32
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimLnMasterId, Value, "ClaimLnMasterId")
            End Set
        End Property

        Public Property ClaimLnImageNum As Int32
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimLnImageNum, Value, "ClaimLnImageNum")
            End Set
        End Property

        Public Property ClaimLn3rdPartyNum As Int32
            Get
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimLn3rdPartyNum, Value, "ClaimLn3rdPartyNum")
            End Set
        End Property

        Public Property ClaimLnFeatureNum As Int32
            Get
                Return m_ClaimLnFeatureNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimLnFeatureNum, Value, "ClaimLnFeatureNum")
            End Set
        End Property

        Public Property ClaimPersonnelId As Int32
            Get
                Return m_ClaimPersonnelId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimPersonnelId, Value, "ClaimPersonnelId")
            End Set
        End Property

        Public Property ClaimPersonnelTypeId As Int32
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimPersonnelTypeId, Value, "ClaimPersonnelTypeId")
            End Set
        End Property

        Public Property ClaimAdjusterTypeId As Int32
            Get
                Return m_ClaimAdjusterTypeId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_ClaimAdjusterTypeId, Value, "ClaimAdjusterTypeId")
            End Set
        End Property

#End Region

    End Class

End Namespace
