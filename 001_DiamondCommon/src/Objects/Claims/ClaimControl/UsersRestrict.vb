' Holds four integer ids for one row: claim control, claimant, claim feature and user. All four
' are named in the column list of its DataTable attribute. Each setter passes the change through
' the inherited SetFieldValue. Unlike the other two claim control objects, this one has no
' serialization callbacks, since no field has a blank state to convert.
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl

    ''' <summary>
    ''' ClaimControlUsersRestrict data object.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract([namespace]:="http://www.vendor.example/common/objects/1.0", Name:="ClaimControlUsersRestrict")> _
    <DataTable("connection_company", "ClaimControlUsersRestrict", "", New String() {"claimcontrol_id", "claimant_num", "claimfeature_num", "users_id"})> _
    Public Class UsersRestrict
        Inherits InsObject

#Region "Fields"
        <DataField("claimcontrol_id")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' Because EmitDefaultValue is False, a value of 0 here or in any of the other three fields
        ''' is left out of the serialized output. Reading it back yields the Integer default, 0, so
        ''' a zero claimant number survives a round trip unchanged.
        ''' </summary>
        <DataField("claimant_num")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")> Protected m_ClaimantNum As Integer
        <DataField("claimfeature_num")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ClaimFeatureNum")> Protected m_ClaimFeatureNum As Integer
        <DataField("users_id")> <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="UsersId")> Protected m_UsersId As Integer
#End Region

#Region "Public Interface"
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFeatureNum, Value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, Value, "UsersId", True)
            End Set
        End Property
#End Region

    End Class

End Namespace
