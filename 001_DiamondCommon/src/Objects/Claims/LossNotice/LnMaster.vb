' Holds one row of the ClaimLnMaster table as a serializable object. The row covers status,
' current image number and current number, user and claim-control ids, the loss date and time in
' adjusted and user-entered forms with their offsets, a system offset, policy location and
' department link ids, and a route type. Fields carry DataField and DataMember, and properties
' read the field and write through SetFieldValue with the property name and True. Three
' serialization callbacks keep a blank CurrentNum out of the written data and leave it as
' String.Empty, never Nothing, after a write or a read.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Enums.Web

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' Unlike the link classes, the third DataTable argument here names claimlnmaster_id rather
    ''' than being empty, and the column list holds that one column alone. The class derives from
    ''' InsTableObject, where the link classes derive from InsObject.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract(Name:="ClaimLossNoticeMaster", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimLnMaster", "claimlnmaster_id", New String() {"claimlnmaster_id"})>
    Public Class LnMaster
        Inherits InsTableObject

#Region "Class Members"

        <DataField("claimlnmaster_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Protected m_ClaimLnMasterId As IdValue

        ''' <summary>
        ''' Stored as the ClaimLnStatusType enum. With EmitDefaultValue False, a member whose
        ''' underlying value is 0 is left out of the serialized data and reads back as 0.
        ''' </summary>
        <DataField("claimlnstatustype_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimLnStatusTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimLnStatusTypeId As ClaimLnStatusType

        <DataField("current_claimlnimage_num")>
        <System.Runtime.Serialization.DataMember(Name:="CurrentClaimLnImageNum", EmitDefaultValue:=False)>
        Protected m_CurrentClaimLnImageNum As Integer

        ''' <summary>
        ''' Can be Nothing, empty or blank in memory; the callbacks at the end of the class
        ''' normalise it around serialization.
        ''' </summary>
        <DataField("current_num")>
        <System.Runtime.Serialization.DataMember(Name:="CurrentNum", EmitDefaultValue:=False)>
        Protected m_CurrentNum As String

        <DataField("users_id")>
        <System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        <DataField("claimcontrol_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' The adjusted and user-entered loss times each have their own offset column and property.
        ''' Setting a time changes neither its offset nor the other time, so any pairing between
        ''' them is up to the caller.
        ''' </summary>
        <DataField("loss_datetime_adjusted")>
        <System.Runtime.Serialization.DataMember(Name:="LossDateTimeAdjusted", EmitDefaultValue:=False)>
        Protected m_LossDateTimeAdjusted As InsDateTime

        <DataField("loss_datetime_adjusted_offset")>
        <System.Runtime.Serialization.DataMember(Name:="LossDateTimeAdjustedOffSet", EmitDefaultValue:=False)>
        Protected m_LossDateTimeAdjustedOffSet As Decimal

        <DataField("loss_datetime_user_entered")>
        <System.Runtime.Serialization.DataMember(Name:="LossDateTimeuserEntered", EmitDefaultValue:=False)>
        Protected m_LossDateTimeuserEntered As InsDateTime

        <DataField("loss_datetime_user_entered_offset")>
        <System.Runtime.Serialization.DataMember(Name:="LossDateTimeUserEnteredOffSet", EmitDefaultValue:=False)>
        Protected m_LossDateTimeUserEnteredOffSet As Decimal

        ''' <summary>
        ''' Only an offset is kept for the system value; this class has no matching system date-time
        ''' field.
        ''' </summary>
        <DataField("loss_datetime_system_offset")>
        <System.Runtime.Serialization.DataMember(Name:="LossDateTimeSystemOffSet", EmitDefaultValue:=False)>
        Protected m_LossDateTimeSystemOffSet As Decimal

        <DataField("policylocationcodelink_id")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyLocationCodeLinkId", EmitDefaultValue:=False)>
        Protected m_PolicyLocationCodeLinkId As Integer

        <DataField("policydepartmentcodelink_id")>
        <System.Runtime.Serialization.DataMember(Name:="PolicyDepartmentCodeLinkId", EmitDefaultValue:=False)>
        Protected m_PolicyDepartmentCodeLinkId As Integer

        ''' <summary>
        ''' Also an enum, so a 0 value is omitted on write and reads back as 0.
        ''' </summary>
        <DataField("routetype_id")>
        <System.Runtime.Serialization.DataMember(Name:="RouteTypeId", EmitDefaultValue:=False)>
        Protected m_RouteTypeId As RouteType

#End Region

#Region "Properties"

        Public Property ClaimLnMasterId As IdValue
            Get
                ' Creates an empty IdValue on first read when the field is Nothing. This getter
                ' therefore never returns Nothing, and reading it can change the object's state.
                If m_ClaimLnMasterId Is Nothing Then m_ClaimLnMasterId = New IdValue
                Return m_ClaimLnMasterId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnStatusTypeId As ClaimLnStatusType
            Get
                Return m_ClaimLnStatusTypeId
            End Get
            Set(value As ClaimLnStatusType)
                Me.SetFieldValue(m_ClaimLnStatusTypeId, value, "ClaimLnStatusTypeId", True)
            End Set
        End Property

        Public Property CurrentClaimLnImageNum As Integer
            Get
                Return m_CurrentClaimLnImageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CurrentClaimLnImageNum, value, "CurrentClaimLnImageNum", True)
            End Set
        End Property

        Public Property CurrentNum As String
            Get
                Return m_CurrentNum
            End Get
            Set(value As String)
                ' Blank values are accepted here; only the serialization callbacks turn them into
                ' Nothing or String.Empty.
                Me.SetFieldValue(m_CurrentNum, value, "CurrentNum", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property LossDateTimeAdjusted As InsDateTime
            Get
                Return m_LossDateTimeAdjusted
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_LossDateTimeAdjusted, value, "LossDateTimeAdjusted", True)
            End Set
        End Property

        Public Property LossDateTimeAdjustedOffSet As Decimal
            Get
                Return m_LossDateTimeAdjustedOffSet
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_LossDateTimeAdjustedOffSet, value, "LossDateTimeAdjustedOffSet", True)
            End Set
        End Property

        Public Property LossDateTimeuserEntered As InsDateTime
            Get
                Return m_LossDateTimeuserEntered
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(m_LossDateTimeuserEntered, value, "LossDateTimeuserEntered", True)
            End Set
        End Property

        Public Property LossDateTimeUserEnteredOffSet As Decimal
            Get
                Return m_LossDateTimeUserEnteredOffSet
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_LossDateTimeUserEnteredOffSet, value, "LossDateTimeUserEnteredOffSet", True)
            End Set
        End Property

        Public Property LossDateTimeSystemOffSet As Decimal
            Get
                Return m_LossDateTimeSystemOffSet
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(m_LossDateTimeSystemOffSet, value, "LossDateTimeSystemOffSet", True)
            End Set
        End Property

        Public Property PolicyLocationCodeLinkId As Integer
            Get
                Return m_PolicyLocationCodeLinkId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_PolicyLocationCodeLinkId, value, "PolicyLocationCodeLinkId", True)
            End Set
        End Property

        Public Property PolicyDepartmentCodeLinkId As Integer
            Get
                Return m_PolicyDepartmentCodeLinkId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_PolicyDepartmentCodeLinkId, value, "PolicyDepartmentCodeLinkId", True)
            End Set
        End Property

        Public Property RouteTypeId As RouteType
            Get
                Return m_RouteTypeId
            End Get
            Set(value As RouteType)
                Me.SetFieldValue(m_RouteTypeId, value, "RouteTypeId", True)
            End Set
        End Property

#End Region

#Region "Serialization Handling"

        ''' <summary>
        ''' Before a write, a Nothing, empty or whitespace-only CurrentNum becomes Nothing so that
        ''' EmitDefaultValue False drops it. For example, "   " is not written at all, while "ABC"
        ''' is left alone.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_CurrentNum) Then m_CurrentNum = Nothing
        End Sub

        ''' <summary>
        ''' After the write, a Nothing CurrentNum becomes String.Empty. A value that was "   "
        ''' before serializing is therefore "" afterwards, not its old whitespace.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_CurrentNum Is Nothing Then m_CurrentNum = String.Empty
        End Sub

        ''' <summary>
        ''' A CurrentNum absent from the data deserializes as Nothing. This step turns it into
        ''' String.Empty, so readers of a received object see "" rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_CurrentNum Is Nothing Then m_CurrentNum = String.Empty
        End Sub

#End Region

    End Class

End Namespace
