' Holds the root record of a composer item: customer, description, status, the users who added and
' last changed it, the target product-type version, dates and a history flag. Components pass it
' to their check-out and check-in tests, which call CanProcessChange, so a record marked
' IsHistoryRecord refuses every change. In memory, the three date fields use #1/1/1800# to mean no
' date and the string fields use String.Empty. Around serialization, hooks turn these into Nothing
' so EmitDefaultValue:=False omits them, then restore them. After deserialization, the same
' restore is applied to members missing from the input.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Composer.Objects
    ''' <summary>
    ''' Composer root object.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
  Public Class ComposerRootObject
        Inherits Diamond.Common.Objects.InsObject

        ''' <summary>
        ''' A Short, matching the CustomerId of ComponentBase and the theme classes.
        ''' </summary>
        <Attributes.DataField("customer_id")> _
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Protected m_CustomerId As Short

        ''' <summary>
        ''' Starts as String.Empty. The serialization hooks keep it a string in memory, never
        ''' Nothing.
        ''' </summary>
        <Attributes.DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' Starts at 1. No test in this class reads it.
        ''' </summary>
        <Attributes.DataField("statuscode_id")> _
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
        Protected m_StatusCodeId As Integer = 1

        ''' <summary>
        ''' CanProcessChange(signedOnUserId) compares against this id. AddedByUsersId is only stored
        ''' and serialized.
        ''' </summary>
        <Attributes.DataField("changed_by_users_id")> _
        <DataMember(Name:="ChangedByUsersId", EmitDefaultValue:=False)> _
        Protected m_ChangedByUsersId As Integer

        <Attributes.DataField("changed_by_user_users_name")> _
        <DataMember(Name:="ChangedByUser", EmitDefaultValue:=False)> _
        Protected m_ChangedByUser As String

        <Attributes.DataField("added_by_users_id")> _
        <DataMember(Name:="AddedByUsersId", EmitDefaultValue:=False)> _
        Protected m_AddedByUsersId As Integer

        <Attributes.DataField("added_by_user_users_name")> _
        <DataMember(Name:="AddedByUser", EmitDefaultValue:=False)> _
        Protected m_AddedByUser As String

        ''' <summary>
        ''' Nullable, yet it starts at #1/1/1800#, and OnSerializingMethod treats exactly that date
        ''' as no value. m_pcAddedDate and m_LastModifiedDate follow the same rule.
        ''' </summary>
        <Attributes.DataField("production_publish_date", True)> _
        <DataMember(Name:="ReadyForDeploymentDate", EmitDefaultValue:=False)> _
        Protected m_ReadyForDeploymentDate As Date? = #1/1/1800#


        <Attributes.DataField("target_producttypeversion_id", True)> _
        <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=False)> _
        Protected m_TargetProductTypeVersionId As Integer

        <Attributes.DataField("target_producttypeversion_dscr")> _
        <DataMember(Name:="TargetProductTypeVersionDescription", EmitDefaultValue:=False)> _
        Protected m_TargetProductTypeVersionDescription As String


        <Attributes.DataField("pcadded_date", True)> _
        <DataMember(Name:="PCAdded_Date", EmitDefaultValue:=False)> _
        Protected m_pcAddedDate As Date? = #1/1/1800#


        <Attributes.DataField("last_modified_date")> _
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
        Protected m_LastModifiedDate As Date? = #1/1/1800#


        ''' <summary>
        ''' The only value read by the parameterless CanProcessChange. True makes the record
        ''' read-only for ComponentBase's check-out and check-in.
        ''' </summary>
        <Attributes.DataField("is_history_record")> _
        <DataMember(Name:="IsHistoryRecord", EmitDefaultValue:=False)> _
        Protected m_IsHistoryRecord As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property CustomerId() As Short
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal Value As Short)
                Me.SetFieldValue(Of Short)(m_CustomerId, Value, "CustomerId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Status Code ID (an status code item objects) for this asset.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property StatusCodeId() As Integer
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StatusCodeId, value, "StatusCodeId", True)
            End Set
        End Property

        Public Property ChangedByUsersId() As Integer
            Get
                Return Me.m_ChangedByUsersId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ChangedByUsersId, Value, "ChangedByUsersId", True)
            End Set
        End Property

        Public Property ChangedByUser() As String
            Get
                Return m_ChangedByUser
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_ChangedByUser, value, "ChangedByUser", True)
            End Set
        End Property

        Public Property AddedByUsersId() As Integer
            Get
                Return Me.m_AddedByUsersId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_AddedByUsersId, Value, "AddedByUsersId", True)
            End Set
        End Property

        Public Property AddedByUser() As String
            Get
                Return m_AddedByUser
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_AddedByUser, value, "AddedByUser", True)
            End Set
        End Property

        Public Property ReadyForDeploymentDate() As Date?
            Get
                Return m_ReadyForDeploymentDate
            End Get
            Set(ByVal value As Date?)
                SetFieldValue(Of Date?)(m_ReadyForDeploymentDate, value, "ReadyForDeploymentDate", False)
            End Set
        End Property

        Public Property TargetProductTypeVersionId() As Integer

            Get
                Return m_TargetProductTypeVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_TargetProductTypeVersionId, value, "TargetProductTypeVersionId", False)
            End Set
        End Property


        Public Property TargetProductTypeVersionDescription() As String
            Get
                Return m_TargetProductTypeVersionDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TargetProductTypeVersionDescription, value, "TargetProductTypeVersionDescription", True)
            End Set
        End Property

        Public Property PCAddedDate() As Date?
            Get
                Return m_pcAddedDate
            End Get
            Set(ByVal value As Date?)
                SetFieldValue(Of Date?)(m_pcAddedDate, value, "PCAddedDate", False)
            End Set
        End Property

        Public Property LastModifiedDate() As Date?
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As Date?)
                SetFieldValue(Of Date?)(m_LastModifiedDate, value, "LastModifiedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' indicated if this object is current or is another revision.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property IsHistoryRecord() As Boolean

            Get
                Return Me.m_IsHistoryRecord
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_IsHistoryRecord, Value, "IsHistoryRecord", True)
            End Set
        End Property

        ''' <summary>
        ''' Checks to see if the item is current and editable.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>not if IsHistoryRecord(True)</remarks>
        Public Function CanProcessChange() As Boolean
            ' Decides editability from IsHistoryRecord alone, without considering the current
            ' user.
            Return Not Me.IsHistoryRecord
        End Function

        ''' <summary>
        ''' Adds a second condition: the signed-on user must be the one recorded in
        ''' ChangedByUsersId. Example: ChangedByUsersId is 12 and the record is not history. Then
        ''' user 12 gives True and user 5 gives False.
        ''' </summary>
        Public Function CanProcessChange(ByVal signedOnUserId As Integer) As Boolean
            Return Me.CanProcessChange AndAlso Me.IsChangedByUser(signedOnUserId)
        End Function

        Public Function IsChangedByUser(ByVal signedOnUserId As Integer) As Boolean
            ' Delegates to ComposerUtility.IsChangedByUser, which tests the two ids for equality.
            ' So a ChangedByUsersId of 0 matches a user id of 0.
            Return ComposerUtility.IsChangedByUser(Me.ChangedByUsersId, signedOnUserId)
        End Function

        ''' <summary>
        ''' Set null values.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only strings become Nothing and are left out of the serialized
            ' output. OnSerializedMethod turns them back into String.Empty, so the whitespace is
            ' not kept.
            If String.IsNullOrWhiteSpace(Me.m_TargetProductTypeVersionDescription) Then
                Me.m_TargetProductTypeVersionDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ChangedByUser) Then
                Me.m_ChangedByUser = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_AddedByUser) Then
                Me.m_AddedByUser = Nothing
            End If

            ' Comparing a Date? to a date yields Nothing when the field has no value, and If
            ' treats that as False. So an empty field stays empty, and only the exact #1/1/1800#
            ' marker becomes Nothing.
            If Me.m_ReadyForDeploymentDate = #1/1/1800# Then
                Me.m_ReadyForDeploymentDate = Nothing
            End If

            If Me.m_pcAddedDate = #1/1/1800# Then
                Me.m_pcAddedDate = Nothing
            End If

            If Me.m_LastModifiedDate = #1/1/1800# Then
                Me.m_LastModifiedDate = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Reset to default.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes OnSerializingMethod once writing is done, restoring String.Empty for the
            ' strings and #1/1/1800# for dates without a value. A date that was already Nothing
            ' before serialization also ends up as #1/1/1800#.
            If Me.m_TargetProductTypeVersionDescription Is Nothing Then
                Me.m_TargetProductTypeVersionDescription = String.Empty
            End If

            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_ChangedByUser Is Nothing Then
                Me.m_ChangedByUser = String.Empty
            End If

            If Me.m_AddedByUser Is Nothing Then
                Me.m_AddedByUser = String.Empty
            End If


            If Not m_ReadyForDeploymentDate.HasValue Then
                Me.m_ReadyForDeploymentDate = #1/1/1800#
            End If

            If Not m_pcAddedDate.HasValue Then
                Me.m_pcAddedDate = #1/1/1800#
            End If

            If Not m_LastModifiedDate.HasValue Then
                Me.m_LastModifiedDate = #1/1/1800#
            End If
        End Sub

        ''' <summary>
        ''' Reset to default.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Applies the same restore to a freshly read object. Members missing from the input
            ' come back as String.Empty or #1/1/1800# instead of Nothing.
            If Me.m_TargetProductTypeVersionDescription Is Nothing Then
                Me.m_TargetProductTypeVersionDescription = String.Empty
            End If

            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If

            If Me.m_ChangedByUser Is Nothing Then
                Me.m_ChangedByUser = String.Empty
            End If

            If Me.m_AddedByUser Is Nothing Then
                Me.m_AddedByUser = String.Empty
            End If


            If Not Me.m_ReadyForDeploymentDate.HasValue Then
                Me.m_ReadyForDeploymentDate = #1/1/1800#
            End If

            If Not m_pcAddedDate.HasValue Then
                Me.m_pcAddedDate = #1/1/1800#
            End If

            If Not m_LastModifiedDate.HasValue Then
                Me.m_LastModifiedDate = #1/1/1800#
            End If

        End Sub
    End Class
End Namespace
