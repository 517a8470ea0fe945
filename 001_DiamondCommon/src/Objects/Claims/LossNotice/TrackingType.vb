' Defines a serializable record that attaches one claim tracking type id to a claim loss notice
' image. It maps to the ClaimLnImageTrackingType table and is exposed as the
' ClaimLossNoticeTrackingType contract. The class name matches neither the table name nor the
' contract name. Its three fields follow the pattern of the other loss notice link records: a
' column binding, a contract member with EmitDefaultValue False, and a setter routed through
' SetFieldValue with True.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

#Region " ClaimLossNoticeTrackingType "

Namespace Objects.Claims.LossNotice
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeTrackingType")> _
    <DataTable("connection_company", "ClaimLnImageTrackingType", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimtrackingtype_id"})> _
    <DataFieldMissing("added_date")> _
    Public Class TrackingType
        Inherits InsObject

        <DataField("claimlnmaster_id")> _
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue
        <DataField("claimlnimage_num")> _
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer
        ''' <summary>
        ''' With EmitDefaultValue False, a tracking type id of 0 is left out of serialized output.
        ''' </summary>
        <DataField("claimtrackingtype_id")> _
        <DataMember(Name:="ClaimTrackingTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimTrackingTypeId As Integer

        Public Property ClaimLnMasterId() As IdValue
            Get
                ' Lazily creates an empty IdValue, so the getter never returns Nothing.
                If m_ClaimLnMasterId Is Nothing Then
                    m_ClaimLnMasterId = New IdValue
                End If
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimTrackingTypeId() As Integer
            Get
                Return m_ClaimTrackingTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimTrackingTypeId, value, "ClaimTrackingTypeId", True)
            End Set
        End Property
    End Class
End Namespace

#End Region
