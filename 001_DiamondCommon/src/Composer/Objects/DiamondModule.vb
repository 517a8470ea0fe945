' Holds one module row as a data-contract object. Each protected field is tied to a column through
' DataField and to a serialized member name through DataMember. Getters read the fields directly,
' and setters write through the inherited SetFieldValue, passing the property name. The three
' serialization callbacks work as a set. Before writing, blank strings and the 1/1/1800
' placeholder dates become Nothing, so EmitDefaultValue:=False drops them from the output. After
' writing, and again after reading, those fields go back to String.Empty and 1/1/1800, so code
' using the object does not find Nothing in them.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects
    ''' <summary>
    ''' Represents a module record.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "Module", "module_id", New String() {"module_id"}), DataLoader("Connection_Company", "Module", "assp_Composer_LoadModules", -1)> _
    Public Class DiamondModule
        Inherits InsObject

        ''' <summary>
        ''' Module ID
        ''' </summary>
        <DataField("module_id")> _
        <DataMember(Name:="ModuleId", EmitDefaultValue:=False)> _
        Protected m_ModuleId As Short

        ''' <summary>
        ''' Customer ID
        ''' </summary>
        <DataField("customer_id")> _
        <DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
        Protected m_CustomerId As Short

        ''' <summary>
        ''' Company ID
        ''' </summary>
        <DataField("customercompany_id")> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' State ID
        ''' </summary>
        <DataField("customerstate_id")> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        ''' <summary>
        ''' LOB ID
        ''' </summary>
        <DataField("customerlob_id")> _
        <DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
        Protected m_LOBId As Integer

        ''' <summary>
        ''' CompanyStateLOBId
        ''' </summary>
        <DataField("customercompanystatelob_id")> _
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Changed By Users ID
        ''' </summary>
        <DataField("changed_by_users_id")> _
        <DataMember(Name:="ChangedByUsersId", EmitDefaultValue:=False)> _
        Protected m_ChangedByUsersId As Integer

        ''' <summary>
        ''' Changed By User
        ''' </summary>
        <DataField("changed_by_user")> _
        <DataMember(Name:="ChangedByUser", EmitDefaultValue:=False)> _
        Protected m_ChangedByUser As String

        ''' <summary>
        ''' Added By Users ID
        ''' </summary>
        <DataField("added_by_users_id")> _
        <DataMember(Name:="AddedByUsersId", EmitDefaultValue:=False)> _
        Protected m_AddedByUsersId As Integer

        ''' <summary>
        ''' Added By User
        ''' </summary>
        <DataField("added_by_user")> _
        <DataMember(Name:="AddedByUser", EmitDefaultValue:=False)> _
        Protected m_AddedByUser As String

        ''' <summary>
        ''' Description
        ''' </summary>
        <DataField("module_dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

		''' <summary>
		''' PC Added Date
		''' </summary>
		<DataField("pcadded_date", True)> _
		<DataMember(Name:="PCAdded_Date", EmitDefaultValue:=False)> _
		Protected m_pcAddedDate As Date? = #1/1/1800#

		''' <summary>
		''' Module was changed on
		''' </summary>		
		<DataField("last_modified_date")> _
		<DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)> _
		Protected m_LastModifiedDate As Date? = #1/1/1800#

#Region "Properties"

        ''' <summary>
        ''' Module ID
        ''' </summary>
        Public Property ModuleId As Short
            Get
                Return m_ModuleId
            End Get
            Set(ByVal value As Short)
                ' Each setter passes the property name, not the column name, as its third
                ' argument, e.g. "ModuleId" here rather than "module_id".
                SetFieldValue(m_ModuleId, value, "ModuleId")
            End Set
        End Property

        ''' <summary>
        ''' Customer ID
        ''' </summary>
        Public Property CustomerId As Short
            Get
                Return m_CustomerId
            End Get
            Set(ByVal value As Short)
                ' ModuleId and CustomerId are Short, so they hold only -32768 to 32767, while the
                ' company, state and LOB ids below are Integer.
                SetFieldValue(m_CustomerId, value, "CustomerId")
            End Set
        End Property

        ''' <summary>
        ''' Company ID
        ''' </summary>
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        ''' <summary>
        ''' State ID
        ''' </summary>
        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId")
            End Set
        End Property

        ''' <summary>
        ''' LOB ID
        ''' </summary>
        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LOBId, value, "LOBId")
            End Set
        End Property

        ''' <summary>
        ''' CompanyStateLOBId
        ''' </summary>
        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                ' Setting this id does not touch CompanyId, StateId or LOBId; each of the four is
                ' set on its own.
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId")
            End Set
        End Property

        ''' <summary>
        ''' Changed by Users ID
        ''' </summary>
        Public Property ChangedByUsersId As Integer
            Get
                Return m_ChangedByUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ChangedByUsersId, value, "ChangedByUsersId")
            End Set
        End Property

        ''' <summary>
        ''' Changed by User
        ''' </summary>
        Public Property ChangedByUser As String
            Get
                ' Can return Nothing on a new instance, because the field has no initializer;
                ' after OnSerializedMethod or OnDeserializedMethod has run it is String.Empty
                ' instead.
                Return m_ChangedByUser
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ChangedByUser, value, "ChangedByUser")
            End Set
        End Property

        ''' <summary>
        ''' Added by Users ID
        ''' </summary>
        Public Property AddedByUsersId As Integer
            Get
                Return m_AddedByUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddedByUsersId, value, "AddedByUsersId")
            End Set
        End Property

        ''' <summary>
        ''' Added by User
        ''' </summary>
        Public Property AddedByUser As String
            Get
                Return m_AddedByUser
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AddedByUser, value, "AddedByUser")
            End Set
        End Property

        ''' <summary>
        ''' Description
        ''' </summary>
        Public Property Description As String
            Get
                ' Starts as String.Empty from the field initializer, so a new instance never
                ' returns Nothing here.
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

		''' <summary>
		''' The date that was inserted
		''' </summary>
		Public Property PCAddedDate As Date?
			Get
				' Returns the #1/1/1800# placeholder rather than Nothing when no real date is set,
				' because the field starts there and both post-serialization callbacks put it
				' back.
				Return m_pcAddedDate
			End Get
			Set(value As Date?)
				' Unlike the setters above, this one passes False as a fourth argument to
				' SetFieldValue, and LastModifiedDate does the same; the matching DataField also
				' carries a second argument, True.
				SetFieldValue(m_pcAddedDate, value, "PCAddedDate", False)
			End Set
		End Property

		''' <summary>
		''' Last date that is row was updated
		''' </summary>
		Public Property LastModifiedDate As Date?
			Get
				Return m_LastModifiedDate
			End Get
			Set(value As Date?)
				SetFieldValue(m_LastModifiedDate, value, "LastModifiedDate", False)
			End Set
		End Property

#End Region

#Region "Serialization Methods"


        ''' <summary>
        ''' Runs just before the object is written. Whitespace-only strings count as blank along
        ''' with empty ones. A value of "  " is therefore not written at all, and it comes back as
        ''' String.Empty rather than as spaces.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_ChangedByUser) Then
                m_ChangedByUser = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AddedByUser) Then
                m_AddedByUser = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

			' If the nullable field is already Nothing, this comparison yields Nothing, which If
			' treats as False, so the assignment is skipped; any real date is kept and written.
			If m_pcAddedDate = #1/1/1800# Then
				m_pcAddedDate = Nothing
			End If

			If m_LastModifiedDate = #1/1/1800# Then
				m_LastModifiedDate = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after writing and restores the placeholders that OnSerializingMethod cleared.
		''' Serializing the object thus leaves it as it was in memory, apart from whitespace-only
		''' strings now being String.Empty. Without this step, reading Description after
		''' serialization would return Nothing.
		''' </summary>
		<OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ChangedByUser Is Nothing Then
                m_ChangedByUser = String.Empty
            End If
            If m_AddedByUser Is Nothing Then
                m_AddedByUser = String.Empty
            End If
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If

			' Mirrors the placeholder used by the field initializer, so PCAddedDate reads the same
			' before and after a serialization pass.
			If m_pcAddedDate Is Nothing Then
				m_pcAddedDate = #1/1/1800#
			End If

			If m_LastModifiedDate Is Nothing Then
				m_LastModifiedDate = #1/1/1800#
			End If
		End Sub

        ''' <summary>
        ''' Runs after reading. Field initializers do not run when the serializer builds the object,
        ''' and blank members were left out by OnSerializingMethod. Such fields arrive as Nothing,
        ''' and this restores the placeholders; for example, an absent PCAdded_Date member becomes
        ''' 1/1/1800.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ChangedByUser Is Nothing Then
                m_ChangedByUser = String.Empty
            End If
            If m_AddedByUser Is Nothing Then
                m_AddedByUser = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

			If m_pcAddedDate Is Nothing Then
				m_pcAddedDate = #1/1/1800#
			End If

			If m_LastModifiedDate Is Nothing Then
				' Same placeholder as the initializer and OnSerializedMethod; all three must agree
				' for the check in OnSerializingMethod to recognise an unset date.
				m_LastModifiedDate = #1/1/1800#
			End If
		End Sub
#End Region


    End Class

End Namespace
