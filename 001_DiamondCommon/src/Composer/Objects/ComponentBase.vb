' Defines the abstract base for versioned components. It holds customer, type, workspace and
' check-out fields, and the rules for checking a component out and in. Every permission test takes
' a ComposerRootObject, and a root that is Nothing or marked as a history record refuses
' check-out, check-in and change processing. CheckOut and CheckIn change only flags and the
' holding user, and they add an error to the supplied DiamondValidation when refused.
' CreateCheckedOutItemsTable builds a DataTable and passes it down through CanCheckInHierarchy to
' CanCheckIn, which adds a row when another user holds the component. Serialization hooks swap a
' blank CheckedOutUser for Nothing while writing, and derived classes supply ComponentId and
' CheckInNum.
Imports System.ComponentModel
Imports System.Linq
Imports System.Runtime.Serialization
Imports System.Security.Permissions

Namespace Composer.Objects

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
  Public MustInherit Class ComponentBase
        Inherits Diamond.Common.Objects.InsObject
        Implements Diamond.Common.Objects.Interfaces.IStatusCode

        ''' <summary>
        ''' Each field pairs a DataField column name with a DataMember name. EmitDefaultValue:=False
        ''' leaves a field out of serialized output while it holds its type's default (0, False or
        ''' Nothing).
        ''' </summary>
        <Attributes.DataField("customer_id")> _
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Protected m_CustomerId As Short

        <Attributes.DataField("componenttype_id")> _
        <DataMember(Name:="ComponentTypeId", EmitDefaultValue:=False)> _
        Protected m_ComponentType As Integer

        <Attributes.DataField("last_modified_by_user_id")> _
        <DataMember(Name:="LastModifiedByUserId", EmitDefaultValue:=False)> _
        Protected m_LastModifiedByUserId As Integer

        <Attributes.DataField("last_modified_by_user_name")> _
        <DataMember(Name:="LastModifiedByUserName", EmitDefaultValue:=False)> _
        Protected m_LastModifiedByUserName As String

        ''' <summary>
        ''' Id of the user holding the component. IsCheckedOutToOtherUser reads 0 as nobody holding
        ''' it, and ResetWorkspaceData puts it back to 0.
        ''' </summary>
        <Attributes.DataField("checked_out_users_id")> _
        <DataMember(Name:="CheckedOutUsersId", EmitDefaultValue:=False)> _
        Protected m_CheckedOutUsersId As Integer

        <Attributes.DataField("checked_out_user")> _
        <DataMember(Name:="CheckedOutUser", EmitDefaultValue:=False)> _
        Protected m_CheckedOutUser As String

        <Attributes.DataField("workspace_id")> _
        <DataMember(Name:="WorkspaceId", EmitDefaultValue:=False)> _
        Protected m_WorkspaceId As Integer

        <Attributes.DataField("is_checked_out")> _
        <DataMember(Name:="IsCheckedOut", EmitDefaultValue:=False)> _
        Protected m_IsCheckedOut As Boolean

        ''' <summary>
        ''' IsCheckIn and IsCheckOut have a DataMember but no DataField column. CheckOut sets
        ''' IsCheckOut, and CheckIn sets IsCheckIn and clears IsCheckOut. So these two flags record
        ''' the operation last requested, separately from the IsCheckedOut state.
        ''' </summary>
        <DataMember(Name:="IsCheckIn", EmitDefaultValue:=False)> _
        Protected m_IsCheckIn As Boolean

        <DataMember(Name:="IsCheckOut", EmitDefaultValue:=False)> _
        Protected m_IsCheckOut As Boolean

        <Attributes.DataField("metadata_key", True)> _
        <DataMember(Name:="MetadataKey", EmitDefaultValue:=False)> _
        Protected m_MetadataKey As Integer

        <DataMember(Name:="TypeKey", EmitDefaultValue:=False)> _
        Protected m_TypeKey As Integer

        ''' <summary>
        ''' Starts at 1 rather than 0. EmitDefaultValue compares against the type default of 0, not
        ''' the DefaultValue attribute, so a value of 1 is still written. IsNewComponent reads this
        ''' field through StatusCode.
        ''' </summary>
        <DefaultValue(1)> _
        <Attributes.DataField("statuscode_id")> _
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
        Protected m_StatusCodeId As Integer = 1

        ''' <summary>
        ''' Supplied by derived classes. ComponentKeyReference, IsNewComponent, the checked-out
        ''' table row and MakeCopy all go through this property rather than through a field of this
        ''' class.
        ''' </summary>
        Public MustOverride Property ComponentId() As Integer
        ''' <summary>
        ''' Written to the checkin_num column of the checked-out items table.
        ''' </summary>
        Public MustOverride Property CheckInNum() As Integer 'we use this to track individual CS Item checkins

        ''' <summary>
        ''' Delegates to the overridable GetDescription, so it is an empty string unless a derived
        ''' class overrides that method.
        ''' </summary>
        Public ReadOnly Property ComponentDescription() As String
            Get
                Return GetDescription()
            End Get
        End Property
        Public Property CustomerId() As Short
            Get
                Return Me.m_CustomerId
            End Get
            Set(ByVal Value As Short)
                ' Setters write through the base InsObject's SetFieldValue helpers instead of
                ' assigning the field. The string passed is the field's DataMember name, for
                ' example "ComponentTypeId" for m_ComponentType.
                Me.SetFieldValue(Of Short)(m_CustomerId, Value, "CustomerId", True)
            End Set
        End Property

        Public Property ComponentTypeId() As Integer
            Get
                Return Me.m_ComponentType
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ComponentType, Value, "ComponentTypeId", True)
            End Set
        End Property

        Public Property LastModifiedByUserId() As Integer
            Get
                Return Me.m_LastModifiedByUserId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue2(Of Integer)(m_LastModifiedByUserId, Value, "LastModifiedByUserId", True)
            End Set
        End Property

        Public Property LastModifiedByUserName() As String
            Get
                Return Me.m_LastModifiedByUserName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue2(Of String)(m_LastModifiedByUserName, value, "LastModifiedByUserName", True)
            End Set
        End Property

        Public Property CheckedOutUsersId() As Integer
            Get
                Return Me.m_CheckedOutUsersId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CheckedOutUsersId, Value, "CheckedOutUsersId", True)
            End Set
        End Property

        Public Property CheckedOutUser() As String
            Get
                Return Me.m_CheckedOutUser
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_CheckedOutUser, Value, "CheckedOutUser", True)
            End Set
        End Property

        Public Property WorkspaceId() As Integer
            Get
                Return Me.m_WorkspaceId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_WorkspaceId, Value, "WorkspaceId", True)
            End Set
        End Property

        Public Property IsCheckedOut() As Boolean
            Get
                Return Me.m_IsCheckedOut
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_IsCheckedOut, Value, "IsCheckedOut", True)
            End Set
        End Property

        Public Property IsCheckIn() As Boolean
            Get
                Return m_IsCheckIn
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_IsCheckIn, value, "IsCheckIn", True)
            End Set
        End Property

        Public Property IsCheckOut() As Boolean
            Get
                Return m_IsCheckOut
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_IsCheckOut, value, "IsCheckOut", True)
            End Set
        End Property

        ''' <summary>
        ''' Joins ComponentId and WorkspaceId with a comma. For example, ComponentId 42 in workspace
        ''' 7 gives "42, 7", and ToString appends the type to this.
        ''' </summary>
        Public ReadOnly Property ComponentKeyReference() As String
            Get
                Return String.Format("{0}, {1}", ComponentId, WorkspaceId)
            End Get
        End Property

        Public Property MetadataKey() As Integer
            Get
                Return m_MetadataKey
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(Of Integer)(m_MetadataKey, value, "MetadataKey", True)
            End Set
        End Property

        Public Property TypeKey() As Integer
            Get
                Return m_TypeKey
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(Of Integer)(m_TypeKey, value, "TypeKey", True)
            End Set
        End Property

        ''' <summary>
        ''' Use this to find out of object is new even after a new version is created
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property IsNewComponent() As Boolean
            Get
                ' In this implementation two cases count as new: a ComponentId of exactly -5, or a
                ' positive ComponentId with a positive WorkspaceId and a StatusCode of 4. For
                ' example, ComponentId 10, WorkspaceId 3 and StatusCode 4 give True, while the
                ' same ids with the starting StatusCode of 1 give False. A copy from MakeCopy has
                ' ComponentId -9 and matches neither case.
                If Me.ComponentId = -5 Then
                    Return True
                ElseIf ComponentId > 0 AndAlso WorkspaceId > 0 AndAlso StatusCode = 4 Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        ''' <summary>
        ''' Adds one row describing this component to the checked-out items table. A table of
        ''' Nothing is skipped, so callers that pass no table get only CanCheckIn's Boolean result.
        ''' A table that is passed must have the columns created by CreateCheckedOutItemsTable,
        ''' because each row assignment uses those column names.
        ''' </summary>
        Protected Sub AddComponentInformationToCheckOutTable(ByVal path As String, ByRef table As DataTable)

            If Not table Is Nothing Then

                ' The duplicate test matches on user, component type, workspace and customer only,
                ' not on component_id or path, so a second component sharing those four values
                ' adds no row. Example filter: "users_id = 12 AND componenttype_id = 3 AND
                ' workspace_id = 7 AND customer_id = 1".
                Dim criteria As String = "users_id = " _
                    & Me.CheckedOutUsersId.ToString _
                    & " AND componenttype_id = " & Me.ComponentTypeId.ToString _
                    & " AND workspace_id = " & Me.WorkspaceId.ToString _
                    & " AND customer_id = " & Me.CustomerId
                If table.Select(criteria).Count = 0 Then
                    Dim row As DataRow = table.NewRow()
                    row("users_id") = Me.CheckedOutUsersId
                    row("componenttype_id") = Me.ComponentTypeId
                    row("workspace_id") = Me.WorkspaceId
                    row("customer_id") = Me.CustomerId
                    row("path") = path
                    row("component_id") = Me.ComponentId
                    row("checkin_num") = Me.CheckInNum
                    table.Rows.Add(row)
                End If

            End If
        End Sub

        ''' <summary>
        ''' Builds an empty table with the columns that AddComponentInformationToCheckOutTable
        ''' writes. It then runs CanCheckInHierarchy against the table with an empty path, discards
        ''' the Boolean and returns the table. With the default UsersId of 0, a checked-out
        ''' component whose CheckedOutUsersId is not 0 gets a row.
        ''' </summary>
        Public Function CreateCheckedOutItemsTable(Optional ByVal UsersId As Integer = 0) As DataTable
            Dim table As New DataTable
            table.TableName = "CheckedOutItems"
            table.Columns.Add("users_id", GetType(Integer))
            table.Columns.Add("componenttype_id", GetType(Integer))
            table.Columns.Add("workspace_id", GetType(Integer))
            ' A Short column, matching the Short CustomerId property.
            table.Columns.Add("customer_id", GetType(Short))
            table.Columns.Add("path", GetType(String))
            table.Columns.Add("component_id", GetType(Integer))
            table.Columns.Add("checkin_num", GetType(Integer))

            Me.CanCheckInHierarchy(UsersId, "", table)

            Return table
        End Function

        ''' <summary>
        ''' Overridable entry point for the check-in test. This base version tests only this
        ''' component, by calling CanCheckIn with the same path and table.
        ''' </summary>
        Public Overridable Function CanCheckInHierarchy(ByVal usersId As Integer, ByVal Path As String, Optional ByRef CheckedOutItems As DataTable = Nothing) As Boolean
            Return Me.CanCheckIn(usersId, Path, CheckedOutItems)
        End Function

        Public Function CanCheckIn(ByVal usersId As Integer, ByVal Path As String, Optional ByRef CheckedOutItems As DataTable = Nothing) As Boolean
            ' Check-in is allowed when the component is not checked out, or when usersId holds it.
            ' Example: IsCheckedOut is True and CheckedOutUsersId is 12. Then usersId 12 gives
            ' True, while usersId 5 gives False and adds a row with the given path when a table
            ' was passed.
            Dim can As Boolean = (Not Me.IsCheckedOut OrElse Me.IsCheckedOutUser(usersId))
            If Not can Then
                AddComponentInformationToCheckOutTable(Path, CheckedOutItems)
            End If
            Return can
        End Function

        ''' <summary>
        ''' Needs a root that exists and is not a history record, and needs CheckedOutUsersId to
        ''' equal the signed-on user. IsCheckedOut is not consulted, so a component with
        ''' CheckedOutUsersId 0 passes for a user id of 0. Uses the root's parameterless
        ''' CanProcessChange, not the overload that compares ChangedByUsersId.
        ''' </summary>
        Public Function CanProcessChange(ByVal signedOnUserId As Integer, ByVal composerRootObject As ComposerRootObject) As Boolean
            Return (Not composerRootObject Is Nothing) AndAlso composerRootObject.CanProcessChange AndAlso _
                Me.IsCheckedOutUser(signedOnUserId)
        End Function

        Public Function IsCheckedOutUser(ByVal signedOnUserId As Integer) As Boolean
            Return Me.CheckedOutUsersId = signedOnUserId
        End Function

        ''' <summary>
        ''' A CheckedOutUsersId of 0 means nobody holds the component. So this returns False both
        ''' for the holder and for a component nobody holds.
        ''' </summary>
        Public Function IsCheckedOutToOtherUser(ByVal signedOnUserId As Integer) As Boolean
            Return Not Me.IsCheckedOutUser(signedOnUserId) AndAlso Me.CheckedOutUsersId <> 0
        End Function

        ''' <summary>
        ''' Unlike CanCheckOut, this accepts a user who already holds the component. It refuses only
        ''' when another user holds it or the root cannot change.
        ''' </summary>
        Public Function UserCanCheckoutOrCheckIn(ByVal signedOnUserId As Integer, ByVal composerRootObject As ComposerRootObject) As Boolean
            Return (Not composerRootObject Is Nothing) AndAlso composerRootObject.CanProcessChange AndAlso _
                Not Me.IsCheckedOutToOtherUser(signedOnUserId)

        End Function

        ''' <summary>
        ''' Refuses whenever IsCheckedOut is True, even when the requesting user is the holder.
        ''' </summary>
        Public Function CanCheckOut(ByVal composerRootObject As ComposerRootObject) As Boolean
            Return (Not composerRootObject Is Nothing) AndAlso _
                composerRootObject.CanProcessChange AndAlso Not Me.IsCheckedOut
        End Function

        ''' <summary>
        ''' On success, records the user's id and full name and sets both IsCheckedOut and
        ''' IsCheckOut, leaving WorkspaceId as it is. On refusal, the component is unchanged and an
        ''' error naming rootObjectName and the current holder goes to diamondValidation, which only
        ''' this path touches.
        ''' </summary>
        Public Function CheckOut(ByVal user As Common.Objects.User, ByVal composerRootObject As ComposerRootObject, ByVal rootObjectName As String, ByVal diamondValidation As Common.Objects.DiamondValidation) As Boolean
            If Me.CanCheckOut(composerRootObject) Then
                Me.CheckedOutUsersId = user.UsersId
                Me.CheckedOutUser = user.FullName
                Me.IsCheckedOut = True
                Me.IsCheckOut = True
                Return True
            Else
                ' For example, rootObjectName "Module" with CheckedOutUser "Admin" produces "Not
                ' able to check out. (Module Checked Out User = Admin.)".
                diamondValidation.AddError("Not able to check out. (" & GetStatusAndUser(rootObjectName, composerRootObject) & ".)")
                Return False
            End If
        End Function

        ''' <summary>
        ''' Allows the object to be checked out by the specified user without checking
        ''' the another workspace (parent object) for which user has authority to check out
        ''' </summary>
        ''' <param name="user"></param>
        ''' <returns></returns>
        ''' <remarks>To be used when forcing a check out such as when auto-installing on a system site.</remarks>
        Public Function CheckOutWithoutCheckingAuthority(ByVal user As Common.Objects.User) As Boolean
            ' Forwards only the user id, so CheckedOutUser keeps whatever name it already had.
            Return CheckOutWithoutCheckingAuthority(user.UsersId)
        End Function

        ''' <summary>
        ''' Allows the object to be checked out by the specified user without checking
        ''' the another workspace (parent object) for which user has authority to check out
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>To be used when forcing a check out such as during the updating of an SD component.</remarks>
        Public Function CheckOutWithoutCheckingAuthority(ByVal checkedOutUsersId As Integer) As Boolean
            ' Bypasses CanCheckOut and any root test, sets WorkspaceId to 0 and sets both
            ' checked-out flags. CheckedOutUser is not changed, and the result is always True.
            Me.CheckedOutUsersId = checkedOutUsersId
            Me.WorkspaceId = 0
            Me.IsCheckedOut = True
            Me.IsCheckOut = True
            Return True
        End Function

        ''' <summary>
        ''' The base description is empty, and ComponentDescription returns whatever this gives.
        ''' </summary>
        Public Overridable Function GetDescription() As String
            Return String.Empty
        End Function

        ''' <summary>
        ''' Builds the text placed inside the CheckOut and CheckIn error messages from
        ''' rootObjectName and CheckedOutUser alone.
        ''' </summary>
        Protected Function GetStatusAndUser(ByVal rootObjectName As String, ByVal composerRootObject As ComposerRootObject) As String
            Return rootObjectName & " Checked Out User = " & Me.CheckedOutUser

        End Function

        ''' <summary>
        ''' Uses the CanProcessChange test, so only the user whose id equals CheckedOutUsersId can
        ''' check in, and only on an editable root. It sets IsCheckIn and clears IsCheckOut, leaving
        ''' IsCheckedOut, CheckedOutUsersId and CheckedOutUser unchanged. user.UsersId is read
        ''' before the test, so user must not be Nothing.
        ''' </summary>
        Public Function CheckIn(ByVal user As Common.Objects.User, ByVal composerRootObject As ComposerRootObject, ByVal rootObjectName As String, ByVal diamondValidation As Common.Objects.DiamondValidation) As Boolean
            If CanProcessChange(user.UsersId, composerRootObject) Then
                Me.IsCheckIn = True
                Me.IsCheckOut = False
                Return True
            Else
                diamondValidation.AddError("Not able to check in.  (" & GetStatusAndUser(rootObjectName, composerRootObject) & ".)")
                Return False
            End If
        End Function

        ''' <summary>
        ''' Resets the workspace information.  For when the workspace is no longer important or no longer valid.
        ''' </summary>
        Public Sub ResetWorkspaceData()
            ' Clears the workspace and holder data. IsCheckOut, ComponentId and the other keys are
            ' left untouched.
            Me.WorkspaceId = 0
            Me.IsCheckedOut = False
            Me.IsCheckIn = False
            Me.CheckedOutUser = ""
            Me.CheckedOutUsersId = 0
        End Sub

        ''' <summary>
        ''' For example, ComponentId 42, WorkspaceId 7 and ComponentTypeId 3 give "42, 7 (Type: 3)".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("{0} (Type: {1})", Me.ComponentKeyReference, Me.ComponentTypeId)
        End Function


        ''' <summary>
        ''' Set null values
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before DataContract serialization. A blank or whitespace-only holder name
            ' becomes Nothing, so EmitDefaultValue:=False leaves it out of the output.
            If String.IsNullOrWhiteSpace(m_CheckedOutUser) Then
                m_CheckedOutUser = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Reset null values to defaults.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Runs after writing and puts String.Empty back in place of Nothing. So an original
            ' value of spaces comes back as an empty string, not as the spaces.
            If m_CheckedOutUser Is Nothing Then
                m_CheckedOutUser = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Reset null values to defaults.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization leaves the field as Nothing when CheckedOutUser is missing from the
            ' input. This turns it into String.Empty, so callers always read a string.
            If m_CheckedOutUser Is Nothing Then
                m_CheckedOutUser = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Status Code ID (an status code item objects) for this asset.
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property StatusCode() As Integer Implements Common.Objects.Interfaces.IStatusCode.StatusCode
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal value As Integer)
                ' The property implements IStatusCode.StatusCode, but the field's DataMember and
                ' the name passed to SetFieldValue are both StatusCodeId.
                SetFieldValue(Of Integer)(m_StatusCodeId, value, "StatusCodeId", True)
            End Set
        End Property


        ''' <summary>
        ''' Use this to make a copy of the object.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function MakeCopy() As Object
            ' The base copy must be a ComponentBase instance, or DirectCast throws. The copy then
            ' gets -9 for MetadataKey, TypeKey, WorkspaceId and ComponentId, replacing the values
            ' copied from the source. ComponentId is set through the derived class's property.
            Dim o As ComponentBase = DirectCast(MyBase.MakeCopy(), ComponentBase)

            o.MetadataKey = -9
            o.TypeKey = -9
            o.WorkspaceId = -9
            o.ComponentId = -9

            Return o
        End Function

    End Class

End Namespace
