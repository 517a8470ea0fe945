' Declares serializable data-contract classes built on InsObject. Each pairs private or protected
' backing fields, tagged with a DataField string and a DataMember wire name, with properties whose
' setters pass every change to the base SetFieldValue or SetFieldValue2 instead of assigning the
' field. Every DataMember sets EmitDefaultValue to False, so zero numbers, False flags, default
' dates and Nothing references are left out of the serialized form. Classes with string fields add
' three serialization callbacks that work as a set: before writing, blank strings become Nothing
' so they are omitted; after writing, the live object gets String.Empty back; after reading,
' missing strings become String.Empty. DiamondData instead holds a lazily created User and exposes
' it as a named child through an overridden Children collection.
Imports Diamond.Common.Attributes
Namespace Objects.Transactions

    ''' <summary>
    ''' The DataContract has no Name, so the class name is the contract name on the wire. Renaming
    ''' this class, or changing the namespace string, changes the contract that every peer must
    ''' match.
    ''' </summary>
    <Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class DataFillSubmit
        Inherits InsObject

#Region " Class Members "
        ''' <summary>
        ''' Each field carries two independent names, the DataField string and the DataMember name,
        ''' and the property name matches neither. Renaming a property leaves both untouched, while
        ''' editing either string changes the external name the field is known by.
        ''' </summary>
        <DataField("datafillsubmit_id"), System.Runtime.Serialization.DataMember(name:="DataFillSubmitId", EmitDefaultValue:=False)> Private m_DataFillSubmitId As Integer
        <DataField("lob_id"), System.Runtime.Serialization.DataMember(name:="LOBId", EmitDefaultValue:=False)> Private m_LOBId As Integer
        ''' <summary>
        ''' Strings start as String.Empty, so a freshly constructed object reads as empty rather
        ''' than Nothing. The serializer builds objects without running these initializers, so
        ''' OnDeserializedMethod below has to restore the same default.
        ''' </summary>
        <DataField("first_name"), System.Runtime.Serialization.DataMember(name:="FirstName", EmitDefaultValue:=False)> Private m_FirstName As String = String.Empty
        <DataField("last_name"), System.Runtime.Serialization.DataMember(name:="LastName", EmitDefaultValue:=False)> Private m_LastName As String = String.Empty
        <DataField("company_id"), System.Runtime.Serialization.DataMember(name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        <DataField("state_id"), System.Runtime.Serialization.DataMember(name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
        <DataField("agency_id"), System.Runtime.Serialization.DataMember(name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
        <DataField("agencyproducer_id"), System.Runtime.Serialization.DataMember(name:="AgencyProducerId", EmitDefaultValue:=False)> Private m_AgencyProducerId As Integer
        <DataField("policyterm_id"), System.Runtime.Serialization.DataMember(name:="PolicyTermId", EmitDefaultValue:=False)> Private m_PolicyTermId As Integer
        <DataField("tableorder"), System.Runtime.Serialization.DataMember(name:="TableOrder", EmitDefaultValue:=False)> Private m_TableOrder As Integer
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Getters return the field directly. Setters hand the backing field itself to
        ''' SetFieldValue together with the NameOf property name and True, and do no assignment of
        ''' their own, so the field changes only through that call.
        ''' </summary>
        Public Property DataFillSubmitId As Integer
            Get
                Return m_DataFillSubmitId
            End Get
            Set(value As Integer)
                ' NameOf keeps the name passed on in step with a property rename; a typed string
                ' literal here would not follow a rename.
                Me.SetFieldValue(m_DataFillSubmitId, value, NameOf(Me.DataFillSubmitId), True)
            End Set
        End Property

        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_LOBId, value, NameOf(Me.LOBId), True)
            End Set
        End Property

        ''' <summary>
        ''' FirstName and LastName are the only strings in this class, and so the only fields the
        ''' Clean Nulls callbacks touch.
        ''' </summary>
        Public Property FirstName As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_FirstName, value, NameOf(Me.FirstName), True)
            End Set
        End Property

        Public Property LastName As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_LastName, value, NameOf(Me.LastName), True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CompanyId, value, NameOf(Me.CompanyId), True)
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_StateId, value, NameOf(Me.StateId), True)
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AgencyId, value, NameOf(Me.AgencyId), True)
            End Set
        End Property

        Public Property AgencyProducerId As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AgencyProducerId, value, NameOf(Me.AgencyProducerId), True)
            End Set
        End Property

        Public Property PolicyTermId As Integer
            Get
                Return m_PolicyTermId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_PolicyTermId, value, NameOf(Me.PolicyTermId), True)
            End Set
        End Property

        Public Property TableOrder As Integer
            Get
                Return m_TableOrder
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_TableOrder, value, NameOf(Me.TableOrder), True)
            End Set
        End Property


#End Region

#Region " Clean Nulls "
        ''' <summary>
        ''' Runs just before the object is written. With EmitDefaultValue False, a Nothing string is
        ''' left out of the output, while an empty or blank string would be written as an element.
        ''' Testing IsNullOrWhiteSpace means a FirstName of "   " is sent exactly like "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serializes "nothing"s as "nothing"
            If String.IsNullOrWhiteSpace(m_FirstName) Then
                ' This assignment goes straight to the field, so the live object briefly holds
                ' Nothing until OnSerializedMethod runs after the write.
                m_FirstName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LastName) Then
                m_LastName = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Runs after the write and puts String.Empty back on the live object, so code using it
        ''' after a save never sees the Nothing set above. A blank value does not come back: "   "
        ''' before serialization is "" afterwards on the sender too.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serialize then deserializes "nothing"s as empty string
            If m_FirstName Is Nothing Then

                ' Without this restore, a caller reading FirstName after serialization would get
                ' Nothing instead of the String.Empty a new object starts with.
                m_FirstName = String.Empty
            End If
            If m_LastName Is Nothing Then

                m_LastName = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Runs on the receiving side after all members are read. An omitted string leaves its
        ''' field Nothing, because the initializer did not run, so both names are reset to
        ''' String.Empty; a sent FirstName of " " therefore arrives as String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On deserialization we need to remove the empty string and explicitly set private variable
            ' We are avoiding change tracking here
            If m_FirstName Is Nothing Then

                m_FirstName = String.Empty
            End If
            If m_LastName Is Nothing Then

                m_LastName = String.Empty
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Holds an external-transaction flag and a User. It has no string fields and no Clean Nulls
    ''' callbacks; its User is exposed through the hierarchy's Children collection instead.
    ''' </summary>
    <Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class DiamondData
        Inherits InsObject

#Region " Class Members "
        ''' <summary>
        ''' False is the default, so a False flag is omitted on the wire and reads back as False.
        ''' </summary>
        <DataField("isexternaltrans"), System.Runtime.Serialization.DataMember(name:="IsExternalTrans", EmitDefaultValue:=False)> Private m_IsExternalTrans As Boolean
        ''' <summary>
        ''' Stays Nothing until the User property is first read. While Nothing, the member is
        ''' omitted from the output, so a DiamondData whose User was never read is sent without one.
        ''' </summary>
        <DataField("user"), System.Runtime.Serialization.DataMember(name:="User", EmitDefaultValue:=False)> Private m_User As User
        ''' <summary>
        ''' Shadows hides an inherited member of this name with a typed cache. NonSerialized keeps
        ''' it out of binary serialization, and having no DataMember it is also skipped by the data
        ''' contract, so after deserialization it is Nothing and is rebuilt on the first Children
        ''' access.
        ''' </summary>
        <NonSerialized> Private Shadows m_Children As Children(Of DiamondData)
#End Region

#Region " Public Properties "
        Public Property IsExternalTrans As Boolean
            Get
                Return m_IsExternalTrans
            End Get
            Set(value As Boolean)
                ' The setter passes True as its last argument, as the other scalar setters in this
                ' file do.
                Me.SetFieldValue(m_IsExternalTrans, value, NameOf(Me.IsExternalTrans), True)
            End Set
        End Property

        ''' <summary>
        ''' Reading creates a User on demand, so the getter always returns an instance and even a
        ''' plain read changes state. Once read, m_User is no longer Nothing and will be serialized.
        ''' </summary>
        Public Property User As User
            Get
                If m_User Is Nothing Then
                    m_User = New User
                    ' ResetIsChanged runs on the new placeholder right after construction, before
                    ' it is stored and returned, so its changed state starts reset.
                    m_User.ResetIsChanged()
                End If
                Return m_User
            End Get
            Set(value As User)
                ' Passes False as the last argument, unlike the scalar setters, which pass True.
                ' If the field ends up Nothing, the next read replaces it with a new User.
                Me.SetFieldValue(m_User, value, NameOf(Me.User), False)
            End Set
        End Property
#End Region

#Region " Hierarchy Management "
        ''' <summary>
        ''' Built once per instance and then cached. It wraps MyBase.Children and registers User
        ''' under its property name with a getter and setter lambda.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of DiamondData)(MyBase.Children)
                    ' The getter lambda reads through the User property, so any use of it creates
                    ' the placeholder User when none exists. The setter lambda goes through the
                    ' property setter and its SetFieldValue call.
                    m_Children.Add(Of User)(NameOf(DiamondData.User), Function(x) x.User, Sub(x, y) x.User = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

    End Class


    ''' <summary>
    ''' Sent under the contract name TransactionAgency rather than the class name. Renaming the
    ''' class keeps the wire format, but changing this Name breaks peers. Fields are Protected, so
    ''' derived classes can set them directly; apart from the serializer, that is how the read-only
    ''' properties below can change.
    ''' </summary>
    <Serializable, System.Runtime.Serialization.DataContract(Name:="TransactionAgency", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "Agency", "agency_id", "agency_id")>
    Public Class Agency
        Inherits InsObject

#Region " Class Members "
        ''' <summary>
        ''' The second DataField argument is True on every field of this class except
        ''' m_AgencyBusinessPhone.
        ''' </summary>
        <DataField("agency_id", True), System.Runtime.Serialization.DataMember(name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        <DataField("commercial_name1", True), System.Runtime.Serialization.DataMember(name:="CommercialName1", EmitDefaultValue:=False)> Protected m_CommercialName1 As String = String.Empty
        <DataField("company_id", True), System.Runtime.Serialization.DataMember(name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As Integer
        <DataField("state_id", True), System.Runtime.Serialization.DataMember(name:="StateId", EmitDefaultValue:=False)> Protected m_StateId As Integer
        <DataField("lob_id", True), System.Runtime.Serialization.DataMember(name:="LOBId", EmitDefaultValue:=False)> Protected m_LobId As Integer
        <DataField("code", True), System.Runtime.Serialization.DataMember(name:="Code", EmitDefaultValue:=False)> Protected m_Code As String = String.Empty
        <DataField("asr_users_id", True), System.Runtime.Serialization.DataMember(name:="ASRUsersId", EmitDefaultValue:=False)> Protected m_AsrUsersId As Integer
        ''' <summary>
        ''' Unlike the other strings here, m_AsrUserName and m_UnderwriterUserName have no
        ''' initializer. A new Agency reports Nothing for both until a serialization or
        ''' deserialization callback turns Nothing into String.Empty.
        ''' </summary>
        <DataField("asr_user_name", True), System.Runtime.Serialization.DataMember(name:="AsrUserName", EmitDefaultValue:=False)> Protected m_AsrUserName As String
        ''' <summary>
        ''' Date fields default to Date.MinValue. EmitDefaultValue False leaves that value out of
        ''' the output, and a missing date reads back as Date.MinValue, so an unset date survives
        ''' the round trip unchanged.
        ''' </summary>
        <DataField("suspend_date", True), System.Runtime.Serialization.DataMember(name:="SuspendDate", EmitDefaultValue:=False)> Protected m_SuspendDate As Date
        <DataField("close_date", True), System.Runtime.Serialization.DataMember(name:="CloseDate", EmitDefaultValue:=False)> Protected m_CloseDate As Date
        <DataField("companystatelobagency_suspend_date", True), System.Runtime.Serialization.DataMember(name:="CompanyStateLOBAgencySuspendDate", EmitDefaultValue:=False)> Protected m_CompanyStateLOBAgencySuspendDate As Date
        <DataField("companystatelobagency_close_date", True), System.Runtime.Serialization.DataMember(name:="CompanyStateLOBAgencyCloseDate", EmitDefaultValue:=False)> Protected m_CompanyStateLOBAgencyCloseDate As Date
        <DataField("underwriter_users_id", True), System.Runtime.Serialization.DataMember(name:="UnderwriterUsersId", EmitDefaultValue:=False)> Protected m_UnderwriterUsersId As Integer
        <DataField("underwriter_user_name", True), System.Runtime.Serialization.DataMember(name:="UnderwriterUserName", EmitDefaultValue:=False)> Protected m_UnderwriterUserName As String
        <DataField("rehab_date", True), System.Runtime.Serialization.DataMember(name:="RehabDate", EmitDefaultValue:=False)> Protected m_RehabDate As Date
        <DataField("companystatelobagency_rehab_date", True), System.Runtime.Serialization.DataMember(name:="CompanyStateLOBAgencyRehabDate", EmitDefaultValue:=False)> Protected m_CompanyStateLOBAgencyRehabDate As Date
        ''' <summary>
        ''' The wire name AgencyBusinessPhone and the field key phone_num differ from each other, so
        ''' each must be matched by its own readers.
        ''' </summary>
        <DataField("phone_num"), System.Runtime.Serialization.DataMember(name:="AgencyBusinessPhone", EmitDefaultValue:=False)> Protected m_AgencyBusinessPhone As String = String.Empty
        ''' <summary>
        ''' False is omitted on the wire and reads back as False.
        ''' </summary>
        <DataField("status", True), System.Runtime.Serialization.DataMember(name:="Status", EmitDefaultValue:=False)> Protected m_Status As Boolean
#End Region 'Class Members

#Region " Public Properties "
        ''' <summary>
        ''' Setters here follow the same pattern as the other classes, with True as the last
        ''' argument.
        ''' </summary>
        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AgencyId, value, NameOf(Me.AgencyId), True)
            End Set
        End Property

        Public Property CommercialName1 As String
            Get
                Return m_CommercialName1
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CommercialName1, value, NameOf(Me.CommercialName1), True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CompanyId, value, NameOf(Me.CompanyId), True)
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_StateId, value, NameOf(Me.StateId), True)
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_LobId, value, NameOf(Me.LobId), True)
            End Set
        End Property

        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(value As String)
                Me.SetFieldValue(m_Code, value, NameOf(Me.Code), True)
            End Set
        End Property

        Public Property AsrUsersId As Integer
            Get
                Return m_AsrUsersId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AsrUsersId, value, NameOf(Me.AsrUsersId), True)
            End Set
        End Property

        ''' <summary>
        ''' Read-only, and Nothing on a new instance, so callers comparing it with a string should
        ''' allow for Nothing.
        ''' </summary>
        Public ReadOnly Property AsrUserName As String
            Get
                Return m_AsrUserName
            End Get
        End Property

        Public Property SuspendDate As Date
            Get
                Return m_SuspendDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_SuspendDate, value, NameOf(Me.SuspendDate), True)
            End Set
        End Property

        Public Property CloseDate As Date
            Get
                Return m_CloseDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_CloseDate, value, NameOf(Me.CloseDate), True)
            End Set
        End Property

        Public Property CompanyStateLOBAgencySuspendDate As Date
            Get
                Return m_CompanyStateLOBAgencySuspendDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_CompanyStateLOBAgencySuspendDate, value, NameOf(Me.CompanyStateLOBAgencySuspendDate), True)
            End Set
        End Property

        Public Property CompanyStateLOBAgencyCloseDate As Date
            Get
                Return m_CompanyStateLOBAgencyCloseDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_CompanyStateLOBAgencyCloseDate, value, NameOf(Me.CompanyStateLOBAgencyCloseDate), True)
            End Set
        End Property

        ''' <summary>
        ''' UnderwriterUsersId and UnderwriterUserName have no setter; they change only through the
        ''' Protected fields or through deserialization.
        ''' </summary>
        Public ReadOnly Property UnderwriterUsersId As Integer
            Get
                Return m_UnderwriterUsersId
            End Get
        End Property

        Public ReadOnly Property UnderwriterUserName As String
            Get
                Return m_UnderwriterUserName
            End Get
        End Property

        Public Property RehabDate As Date
            Get
                Return m_RehabDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_RehabDate, value, NameOf(Me.RehabDate), True)
            End Set
        End Property

        Public Property CompanyStateLOBAgencyRehabDate As Date
            Get
                Return m_CompanyStateLOBAgencyRehabDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_CompanyStateLOBAgencyRehabDate, value, NameOf(Me.CompanyStateLOBAgencyRehabDate), True)
            End Set
        End Property

        Public Property AgencyBusinessPhone As String
            Get
                Return m_AgencyBusinessPhone
            End Get
            Set(value As String)
                Me.SetFieldValue(m_AgencyBusinessPhone, value, NameOf(Me.AgencyBusinessPhone), True)
            End Set
        End Property

        ''' <summary>
        ''' Status is the only Agency property whose setter goes through SetFieldValue2 rather than
        ''' SetFieldValue.
        ''' </summary>
        Public Property Status As Boolean
            Get
                Return m_Status
            End Get
            Set(value As Boolean)
                Me.SetFieldValue2(m_Status, value, NameOf(Me.Status), True)
            End Set
        End Property

#End Region 'Public Properties

#Region " Clean Nulls "
        ''' <summary>
        ''' Covers all five string fields, including the two without initializers. A string field
        ''' left out of these callbacks is sent as an empty element when empty, and arrives as
        ''' Nothing when it was Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serializes "nothing"s as "nothing"
            If String.IsNullOrWhiteSpace(m_CommercialName1) Then m_CommercialName1 = Nothing
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_AsrUserName) Then m_AsrUserName = Nothing
            If String.IsNullOrWhiteSpace(m_UnderwriterUserName) Then m_UnderwriterUserName = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyBusinessPhone) Then m_AgencyBusinessPhone = Nothing
        End Sub
        ''' <summary>
        ''' After the write, the two uninitialized name fields become String.Empty as well.
        ''' Serializing a new Agency therefore changes what AsrUserName and UnderwriterUserName
        ''' return, from Nothing to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serialize then deserializes "nothing"s as empty string
            If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_AsrUserName Is Nothing Then m_AsrUserName = String.Empty
            If m_UnderwriterUserName Is Nothing Then m_UnderwriterUserName = String.Empty
            If m_AgencyBusinessPhone Is Nothing Then m_AgencyBusinessPhone = String.Empty
        End Sub
        ''' <summary>
        ''' On the receiving side every string here ends non-Nothing, including the two that a
        ''' freshly constructed Agency leaves as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On deserialization we need to remove the empty string and explicitly set private variable
            ' We are avoiding change tracking here
            If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_AsrUserName Is Nothing Then m_AsrUserName = String.Empty
            If m_UnderwriterUserName Is Nothing Then m_UnderwriterUserName = String.Empty
            If m_AgencyBusinessPhone Is Nothing Then m_AgencyBusinessPhone = String.Empty
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' Sent under the contract name TransactionAgencyProducer. The DebuggerDisplay text names
    ''' DisplayName, AgencyId, AgencyProducerId, Status and Viewable inside a string the compiler
    ''' does not check, so renaming any of those properties leaves the debugger showing an error in
    ''' place of that value.
    ''' </summary>
    <Serializable, System.Runtime.Serialization.DataContract(Name:="TransactionAgencyProducer", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "AgencyProducer", "agencyproducer_id", "agencyproducer_id")>
    <System.Diagnostics.DebuggerDisplay("{DisplayName} ({AgencyId}:{AgencyProducerId}, Status:{Status}, Viewable:{Viewable})")>
    Public Class AgencyProducer
        Inherits InsObject

#Region " Class Members "
        <DataField("agencyproducer_id", True), System.Runtime.Serialization.DataMember(name:="AgencyProducerId", EmitDefaultValue:=False)> Protected m_AgencyProducerId As Integer
        <DataField("code", True), System.Runtime.Serialization.DataMember(name:="Code", EmitDefaultValue:=False)> Protected m_Code As String = String.Empty
        <DataField("display_name", True), System.Runtime.Serialization.DataMember(name:="DisplayName", EmitDefaultValue:=False)> Protected m_DisplayName As String = String.Empty
        <DataField("agency_id", True), System.Runtime.Serialization.DataMember(name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        ''' <summary>
        ''' Status has no setter in this class, unlike Agency.Status, so it changes only through the
        ''' Protected field or deserialization.
        ''' </summary>
        <DataField("status", True), System.Runtime.Serialization.DataMember(name:="Status", EmitDefaultValue:=False)> Protected m_Status As Boolean
        ''' <summary>
        ''' AppointedDate and TerminatedDate are Date.MinValue when unset, and are then omitted from
        ''' the output.
        ''' </summary>
        <DataField("appointed_date"), System.Runtime.Serialization.DataMember(name:="AppointedDate", EmitDefaultValue:=False)> Protected m_AppointedDate As Date
        <DataField("terminated_date"), System.Runtime.Serialization.DataMember(name:="TerminatedDate", EmitDefaultValue:=False)> Protected m_TerminatedDate As Date
        ''' <summary>
        ''' A Byte, so type ids run from 0 to 255; a value outside that range raises an overflow
        ''' when converted into this property. An id of 0 is omitted on the wire and reads back as
        ''' 0.
        ''' </summary>
        <DataField("agencyproducertype_id"), System.Runtime.Serialization.DataMember(name:="AgencyProducerTypeId", EmitDefaultValue:=False)> Protected m_AgencyProducerTypeId As Byte
        <DataField("primary_agency_contact"), System.Runtime.Serialization.DataMember(name:="IsPrimaryAgencyContact", EmitDefaultValue:=False)> Protected m_IsPrimaryAgencyContact As Boolean

        ''' <summary>
        ''' Viewable has a field but no setter, like Status.
        ''' </summary>
        <DataField("viewable"), System.Runtime.Serialization.DataMember(name:="Viewable", EmitDefaultValue:=False)> Protected m_Viewable As Boolean
#End Region 'Class Members

#Region " Public Properties "

        Public Property AgencyProducerId As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AgencyProducerId, value, NameOf(Me.AgencyProducerId), True)
            End Set
        End Property

        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(value As String)
                Me.SetFieldValue(m_Code, value, NameOf(Me.Code), True)
            End Set
        End Property

        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_DisplayName, value, NameOf(Me.DisplayName), True)
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_AgencyId, value, NameOf(Me.AgencyId), True)
            End Set
        End Property

        Public ReadOnly Property Status As Boolean
            Get
                Return m_Status
            End Get
        End Property

        Public Property AppointedDate As Date
            Get
                Return m_AppointedDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_AppointedDate, value, NameOf(Me.AppointedDate), True)
            End Set
        End Property

        Public Property TerminatedDate As Date
            Get
                Return m_TerminatedDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_TerminatedDate, value, NameOf(Me.TerminatedDate), True)
            End Set
        End Property

        ''' <summary>
        ''' AgencyProducerTypeId and IsPrimaryAgencyContact use SetFieldValue2, while the other
        ''' setters in this class use SetFieldValue.
        ''' </summary>
        Public Property AgencyProducerTypeId As Byte
            Get
                Return m_AgencyProducerTypeId
            End Get
            Set(value As Byte)
                Me.SetFieldValue2(m_AgencyProducerTypeId, value, NameOf(Me.AgencyProducerTypeId), True)
            End Set
        End Property

        Public Property IsPrimaryAgencyContact As Boolean
            Get
                Return m_IsPrimaryAgencyContact
            End Get
            Set(value As Boolean)
                Me.SetFieldValue2(m_IsPrimaryAgencyContact, value, NameOf(Me.IsPrimaryAgencyContact), True)
            End Set
        End Property

        Public ReadOnly Property Viewable As Boolean
            Get
                Return m_Viewable
            End Get
        End Property

#End Region 'Public Properties

#Region " Clean Nulls "
        ''' <summary>
        ''' Code and DisplayName are the only strings in AgencyProducer; a blank DisplayName is sent
        ''' as absent.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serializes "nothing"s as "nothing"
            If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
        End Sub
        ''' <summary>
        ''' Restores String.Empty on the live object after the write, so a DisplayName of "  " reads
        ''' "" afterwards.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serialize then deserializes "nothing"s as empty string
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        End Sub
        ''' <summary>
        ''' An omitted Code or DisplayName arrives as Nothing and is reset to String.Empty here.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On deserialization we need to remove the empty string and explicitly set private variable
            ' We are avoiding change tracking here
            If m_Code Is Nothing Then m_Code = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        End Sub
#End Region

    End Class


    ''' <summary>
    ''' The smallest class here: an id and one name. CommercialName1 is its only string, so it is
    ''' the only field the Clean Nulls callbacks touch.
    ''' </summary>
    <Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Company
        Inherits InsObject

#Region " Class Members "
        <DataField("company_id"), System.Runtime.Serialization.DataMember(name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        <DataField("commercial_name1"), System.Runtime.Serialization.DataMember(name:="CommercialName1", EmitDefaultValue:=False)> Private m_CommercialName1 As String = String.Empty
#End Region

#Region " Public Properties "

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CompanyId, value, NameOf(Me.CompanyId), True)
            End Set
        End Property

        Public Property CommercialName1 As String
            Get
                Return m_CommercialName1
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CommercialName1, value, NameOf(Me.CommercialName1), True)
            End Set
        End Property

#End Region

#Region " Clean Nulls "
        ''' <summary>
        ''' A blank CommercialName1 becomes Nothing and is left out of the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serializes "nothing"s as "nothing"
            If String.IsNullOrWhiteSpace(m_CommercialName1) Then
                m_CommercialName1 = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Restores String.Empty on the sender, so a name of " " is "" after serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serialize then deserializes "nothing"s as empty string
            If m_CommercialName1 Is Nothing Then
                m_CommercialName1 = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' A name omitted on the wire arrives as Nothing and is reset to String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On deserialization we need to remove the empty string and explicitly set private variable
            ' We are avoiding change tracking here
            If m_CommercialName1 Is Nothing Then
                m_CommercialName1 = String.Empty
            End If
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Holds one LOB entry's ids, name, CompanyDll text, version and start and end dates, plus a
    ''' readable ToString.
    ''' </summary>
    <Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LOB
        Inherits InsObject

#Region " Class Members "
        <DataField("lob_id"), System.Runtime.Serialization.DataMember(name:="LOBId", EmitDefaultValue:=False)> Private m_LOBId As Integer
        <DataField("lobname"), System.Runtime.Serialization.DataMember(name:="LOBName", EmitDefaultValue:=False)> Private m_LOBName As String = String.Empty
        <DataField("state_id"), System.Runtime.Serialization.DataMember(name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Integer
        <DataField("company_id"), System.Runtime.Serialization.DataMember(name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        ''' <summary>
        ''' CompanyDll is a plain string here; it is only stored and serialized by this class.
        ''' </summary>
        <DataField("company_dll"), System.Runtime.Serialization.DataMember(name:="CompanyDll", EmitDefaultValue:=False)> Private m_CompanyDll As String = String.Empty
        <DataField("version_id"), System.Runtime.Serialization.DataMember(name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
        ''' <summary>
        ''' No ordering between StartDate and EndDate is enforced here, and either can be
        ''' Date.MinValue when unset.
        ''' </summary>
        <DataField("start_date"), System.Runtime.Serialization.DataMember(name:="StartDate", EmitDefaultValue:=False)> Private m_StartDate As Date
        <DataField("end_date"), System.Runtime.Serialization.DataMember(name:="EndDate", EmitDefaultValue:=False)> Private m_EndDate As Date
#End Region

#Region " Public Properties "

        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_LOBId, value, NameOf(Me.LOBId), True)
            End Set
        End Property

        Public Property LOBName As String
            Get
                Return m_LOBName
            End Get
            Set(value As String)
                Me.SetFieldValue(m_LOBName, value, NameOf(Me.LOBName), True)
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_StateId, value, NameOf(Me.StateId), True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_CompanyId, value, NameOf(Me.CompanyId), True)
            End Set
        End Property

        Public Property CompanyDll As String
            Get
                Return m_CompanyDll
            End Get
            Set(value As String)
                Me.SetFieldValue(m_CompanyDll, value, NameOf(Me.CompanyDll), True)
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(m_VersionId, value, NameOf(Me.VersionId), True)
            End Set
        End Property

        Public Property StartDate As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_StartDate, value, NameOf(Me.StartDate), True)
            End Set
        End Property

        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                Me.SetFieldValue(m_EndDate, value, NameOf(Me.EndDate), True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Builds a one-line summary from the properties, formatting dates with the current
        ''' culture's default format. For LOBId 3, an empty LOBName, StateId 16, CompanyId 1 and
        ''' VersionId 7, the text begins "LobId(3), LobName(), StateId(16), CompanyId(1),
        ''' VersionId(7), Start(" and then gives both dates. CompanyDll is not included.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return $"LobId({LOBId}), LobName({LOBName}), StateId({StateId}), CompanyId({CompanyId}), VersionId({VersionId}), Start({StartDate}), End({EndDate})"
        End Function

#Region " Clean Nulls "
        ''' <summary>
        ''' LOBName and CompanyDll are handled separately, and each becomes Nothing when blank so it
        ''' is omitted from the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serializes "nothing"s as "nothing"
            If String.IsNullOrWhiteSpace(m_LOBName) Then
                m_LOBName = Nothing
            End If
            ' Serializes "nothing"s as "nothing"
            If String.IsNullOrWhiteSpace(m_CompanyDll) Then
                m_CompanyDll = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Both strings return to String.Empty on the live object once writing is done.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Serialize then deserializes "nothing"s as empty string
            If m_LOBName Is Nothing Then
                m_LOBName = String.Empty
            End If
            ' Serialize then deserializes "nothing"s as empty string
            If m_CompanyDll Is Nothing Then
                m_CompanyDll = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Either string omitted on the wire arrives as Nothing and is reset to String.Empty here,
        ''' matching a newly constructed LOB.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' On deserialization we need to remove the empty string and explicitly set private variable
            ' We are avoiding change tracking here
            If m_LOBName Is Nothing Then
                m_LOBName = String.Empty
            End If
            ' On deserialization we need to remove the empty string and explicitly set private variable
            ' We are avoiding change tracking here
            If m_CompanyDll Is Nothing Then
                m_CompanyDll = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
