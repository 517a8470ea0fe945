' Holds one inspection record tied to a policy: each database-mapped field carries a DataField
' column name for the InsTableObject mapping and a DataMember name for data-contract
' serialization. Each public property but PolicyImageNum writes through the inherited
' SetFieldValue, passing the field, the new value, a member name and True. The three serialization
' callbacks run as a pair around every write and once after every read. Blank strings and empty
' dates travel as Nothing on the wire, but the in-memory object always sees String.Empty and empty
' dates.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Inspection", "", "policy_id", "inspection_num")>
    Public Class Inspection
        Inherits InsTableObject
        Implements IStatusCode

        ''' <summary>
        ''' With EmitDefaultValue False, a zero id is left out of the serialized output and comes
        ''' back as the Integer default 0 when read.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer

        ''' <summary>
        ''' Has neither a DataField nor a DataMember attribute, so it is not part of the column
        ''' mapping or of the data contract.
        ''' </summary>
        Protected m_PolicyImageNum As Integer

        <DataField("inspection_num")>
        <DataMember(Name:="InspectionNum", EmitDefaultValue:=False)> Protected m_InspectionNum As Integer

        ''' <summary>
        ''' The data contract serializer does not run field initializers when it reads an object,
        ''' but an omitted value still ends up 0, the Integer default.
        ''' </summary>
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As Integer = 0

        <DataField("inspection_date")>
        <DataMember(Name:="InspectionDate", EmitDefaultValue:=False)> Protected m_InspectionDate As InsDateTime

        <DataField("inspectionactiontype_id")>
        <DataMember(Name:="InspectionActionTypeId", EmitDefaultValue:=False)> Protected m_InspectionActionTypeId As Integer

        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer

        <DataField("inspectioninspectedby_id")>
        <DataMember(Name:="InspectedById", EmitDefaultValue:=False)> Protected m_InspectedById As Integer

        <DataField("reinsurance")>
        <DataMember(Name:="Reinsurance", EmitDefaultValue:=False)> Protected m_Reinsurance As Boolean

        <DataField("notes")>
        <DataMember(Name:="Notes", EmitDefaultValue:=False)> Protected m_Note As String

        <DataField("inspectionstatustype_id")>
        <DataMember(Name:="InspectionStatusTypeId", EmitDefaultValue:=False)> Protected m_InspectionStatusTypeId As Short

        <DataField("inspectionreasontype_id")>
        <DataMember(Name:="InspectionReasonTypeId", EmitDefaultValue:=False)> Protected m_InspectionReasonTypeId As Short

        <DataField("inspection_inspected_by_users_id")>
        <DataMember(Name:="InspectedByUsersId", EmitDefaultValue:=False)> Protected m_InspectedByUsersId As Integer

        <DataField("inspection_inspected_by")>
        <DataMember(Name:="InspectedBy", EmitDefaultValue:=False)> Protected m_InspectedBy As String

        <DataField("inspection_ordered_date")>
        <DataMember(Name:="InspectionOrderedDate", EmitDefaultValue:=False)> Protected m_InspectionOrderedDate As InsDateTime

        ''' <summary>
        ''' The column and member name say detail status code, but the class exposes this field only
        ''' through StatusCode, the IStatusCode member.
        ''' </summary>
        <DataField("detailstatuscode_id")>
        <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> Protected m_DetailStatusCode As Integer


        Public Overridable Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                ' Every mapped property setter repeats this pattern, and the name it passes is the
                ' one used for the DataMember.
                SetFieldValue(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                ' Writes the field directly, without SetFieldValue, so this change does not go
                ' through the base class as the mapped fields' changes do.
                Me.m_PolicyImageNum = value
            End Set
        End Property

        Public Property InspectionNum As Integer
            Get
                Return Me.m_InspectionNum
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_InspectionNum, value, "InspectionNum", True)
            End Set
        End Property

        Public Property LocationNum As Integer
            Get
                Return Me.m_LocationNum
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        Public Property InspectionDate As InsDateTime
            Get
                Return Me.m_InspectionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Me.m_InspectionDate, value, "InspectionDate", True)
            End Set
        End Property

        Public Property InspectionActionTypeId As Integer
            Get
                Return Me.m_InspectionActionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_InspectionActionTypeId, value, "InspectionActionTypeId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property InspectedById As Integer
            Get
                Return Me.m_InspectedById
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_InspectedById, value, "InspectedById", True)
            End Set
        End Property

        Public Property Reinsurance As Boolean
            Get
                Return Me.m_Reinsurance
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_Reinsurance, value, "Reinsurance", True)
            End Set
        End Property

        Public Property Note As String
            Get
                Return Me.m_Note
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Note, value, "Note", True)
            End Set
        End Property

        Public Property InspectionStatusTypeId As Short
            Get
                Return Me.m_InspectionStatusTypeId
            End Get
            Set(value As Short)
                SetFieldValue(Me.m_InspectionStatusTypeId, value, "InspectionStatusTypeId", True)
            End Set
        End Property

        Public Property InspectionReasonTypeId As Short
            Get
                Return Me.m_InspectionReasonTypeId
            End Get
            Set(value As Short)
                SetFieldValue(Me.m_InspectionReasonTypeId, value, "InspectionReasonTypeId", True)
            End Set
        End Property

        Public Property InspectedByUsersId As Integer
            Get
                Return Me.m_InspectedByUsersId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_InspectedByUsersId, value, "InspectedByUsersId", True)
            End Set
        End Property

        Public Property InspectedBy As String
            Get
                Return Me.m_InspectedBy
            End Get
            Set(value As String)
                SetFieldValue(Me.m_InspectedBy, value, "InspectedBy", True)
            End Set
        End Property

        Public Property InspectionOrderedDate As InsDateTime
            Get
                Return Me.m_InspectionOrderedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Me.m_InspectionOrderedDate, value, "InspectionOrderedDate", True)
            End Set
        End Property

        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return Me.m_DetailStatusCode
            End Get
            Set(value As Integer)
                ' The name passed is "DetailStatusCode", the DataMember name, and not the
                ' property's own name.
                SetFieldValue(Me.m_DetailStatusCode, value, "DetailStatusCode", True)
            End Set
        End Property

#Region "Serialize Events"
        ''' <summary>
        ''' Runs just before writing. Turning blank values into Nothing lets EmitDefaultValue False
        ''' drop Note and InspectedBy from the output, because Nothing is a String's default.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace also catches text that is only spaces. A Note of "   " is set to
            ' Nothing here, so it is not written, and OnSerializedMethod then leaves it as
            ' String.Empty rather than the spaces.
            If String.IsNullOrWhiteSpace(m_Note) Then m_Note = Nothing
            If String.IsNullOrWhiteSpace(m_InspectedBy) Then m_InspectedBy = Nothing
            ' The dates are cleared through the InsDateTime's own members rather than by assigning
            ' Nothing to the field.
            If m_InspectionDate.IsEmpty Then m_InspectionDate.SetToNothing()
            If m_InspectionOrderedDate.IsEmpty Then m_InspectionOrderedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes OnSerializingMethod, so code that keeps using this
        ''' instance never meets Nothing where it had an empty string or date.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Note Is Nothing Then m_Note = String.Empty
            If m_InspectedBy Is Nothing Then m_InspectedBy = String.Empty
            If m_InspectionDate.IsNothing Then m_InspectionDate.SetToEmpty()
            If m_InspectionOrderedDate.IsNothing Then m_InspectionOrderedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members left out of the input are never assigned by the reader, so they stay Nothing.
        ''' This hook applies the same empty-value rule as after serializing, so a read copy matches
        ''' the sender's in-memory state.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Note Is Nothing Then m_Note = String.Empty
            If m_InspectedBy Is Nothing Then m_InspectedBy = String.Empty
            If m_InspectionDate.IsNothing Then m_InspectionDate.SetToEmpty()
            If m_InspectionOrderedDate.IsNothing Then m_InspectionOrderedDate.SetToEmpty()
        End Sub
#End Region

    End Class
End Namespace
