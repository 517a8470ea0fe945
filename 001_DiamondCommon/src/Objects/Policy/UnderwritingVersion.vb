' Maps one row of the UnderwritingVersion table, keyed by underwritingversion_id, to a
' data-contract object. The object holds an underwriting object string, an XML file name, four
' InsDateTime dates and three integer settings. Fields are bound to columns and serialized members
' by DataField and DataMember attributes, and properties write through the inherited
' SetFieldValue. Three callbacks work around serialization. Before a write they turn blank strings
' into Nothing and empty dates into their nothing state, and after a write or a read they turn
' both back to String.Empty and empty dates.
Option Explicit On
Option Strict On

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' The UnderwritingVersion object.
    ''' </summary>
    <Serializable(), _
    System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "UnderwritingVersion", "", New String() {"underwritingversion_id"}), _
    DataFieldMissing("pcadded_date", "added_date")> _
    Public Class UnderwritingVersion
        Inherits InsObject

#Region "Variables"
        ''' <summary>
        ''' This field is Private, unlike the others, so derived classes reach the key only through
        ''' UnderwritingVersionId. It has no initializer and holds Nothing until the getter or
        ''' setter fills it.
        ''' </summary>
        <DataField("underwritingversion_id"), System.Runtime.Serialization.DataMember([Name]:="UnderwritingVersionId", EmitDefaultValue:=False)> _
        Private m_UnderwritingVersionId As IdValue
        ''' <summary>
        ''' The underwriting_object column.
        ''' </summary>
        <DataField("underwriting_object"), System.Runtime.Serialization.DataMember([Name]:="UnderwritingObject", EmitDefaultValue:=False)> _
        Protected m_UnderwritingObject As String = String.Empty

        ''' <summary>
        ''' The underwritingxmlfilename column.
        ''' </summary>
        <DataField("underwritingxmlfilename"), System.Runtime.Serialization.DataMember([Name]:="UnderwritingXMLFilename", EmitDefaultValue:=False)> _
        Protected m_UnderwritingXMLFilename As String = String.Empty

        ''' <summary>
        ''' The end_date column.
        ''' </summary>
        <DataField("end_date"), System.Runtime.Serialization.DataMember([Name]:="EndDate", EmitDefaultValue:=False)> _
        Protected m_EndDate As InsDateTime

        ''' <summary>
        ''' The ren_eff_date column.
        ''' </summary>
        <DataField("ren_eff_date"), System.Runtime.Serialization.DataMember([Name]:="RenewalEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_RenewalEffectiveDate As InsDateTime

        ''' <summary>
        ''' The ren_exp_date column.
        ''' </summary>
        <DataField("ren_exp_date"), System.Runtime.Serialization.DataMember([Name]:="RenewalExpirationDate", EmitDefaultValue:=False)> _
        Protected m_RenewalExpirationDate As InsDateTime

        ''' <summary>
        ''' The start_date column.
        ''' </summary>
        <DataField("start_date"), System.Runtime.Serialization.DataMember([Name]:="StartDate", EmitDefaultValue:=False)> _
        Protected m_StartDate As InsDateTime

        ''' <summary>
        ''' The version_id column.
        ''' </summary>
        <DataField("version_id"), System.Runtime.Serialization.DataMember([Name]:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer

        ''' <summary>
        ''' The notifyuw_workflowqueue_id column.
        ''' </summary>
        <DataField("notifyuw_workflowqueue_id"), System.Runtime.Serialization.DataMember([Name]:="NotifyUwWorkflowQueueId", EmitDefaultValue:=False)> _
        Protected m_NotifyUwWorkflowQueueId As Integer

        ''' <summary>
        ''' The notifyuw_underwriter_users_id column.
        ''' </summary>
        <DataField("notifyuw_underwriter_users_id"), System.Runtime.Serialization.DataMember([Name]:="NotifyUwUnderwriterUserId", EmitDefaultValue:=False)> _
        Protected m_NotifyUwUnderwriterUserId As Integer
#End Region

        ''' <summary>
        ''' The Id of the object.
        ''' </summary>
        Public Property UnderwritingVersionId() As IdValue
            Get
                ' Creates an IdValue on first read so the getter never returns Nothing. This
                ' covers a new object, and also deserialization when the member was absent from
                ' the stream.
                If m_UnderwritingVersionId Is Nothing Then
                    ' This assigns the field directly and bypasses SetFieldValue, so supplying the
                    ' default id does not go through the setter.
                    m_UnderwritingVersionId = New IdValue
                End If
                Return m_UnderwritingVersionId
            End Get
            Set(ByVal Value As IdValue)
                ' The setter passes Value on as given. If Nothing ends up in the field, the next
                ' get replaces it with a new IdValue.
                Me.SetFieldValue(m_UnderwritingVersionId, Value, "UnderwritingVersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' The underwriting_object column.
        ''' </summary>
        Public Property UnderwritingObject() As String
            Get
                ' Starts as String.Empty through the initializer, and the callbacks below restore
                ' String.Empty after each write or read.
                Return m_UnderwritingObject
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_UnderwritingObject, value, "UnderwritingObject", True)
            End Set
        End Property

        ''' <summary>
        ''' The underwritingxmlfilename column.
        ''' </summary>
        Public Property UnderwritingXMLFilename() As String
            Get
                ' Treated like UnderwritingObject: blank while serializing means the member is not
                ' written, and it comes back as String.Empty.
                Return m_UnderwritingXMLFilename
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_UnderwritingXMLFilename, value, "UnderwritingXMLFilename", True)
            End Set
        End Property

        ''' <summary>
        ''' The end_date column.
        ''' </summary>
        Public Property EndDate() As InsDateTime
            Get
                ' The four date fields have no initializer. The callbacks call IsEmpty, IsNothing,
                ' SetToNothing and SetToEmpty on them directly.
                Return m_EndDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_EndDate, value, "EndDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The ren_eff_date column.
        ''' </summary>
        Public Property RenewalEffectiveDate() As InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_RenewalEffectiveDate, value, "RenewalEffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The ren_exp_date column.
        ''' </summary>
        Public Property RenewalExpirationDate() As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_RenewalExpirationDate, value, "RenewalExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The start_date column.
        ''' </summary>
        Public Property StartDate() As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The version_id column.
        ''' </summary>
        Public Property VersionId() As Integer
            Get
                ' Because EmitDefaultValue is False, a version id of zero is not written and reads
                ' back as zero.
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' The notifyuw_workflowqueue_id column.
        ''' </summary>
        Public Property NotifyUwWorkflowQueueId() As Integer
            Get
                Return m_NotifyUwWorkflowQueueId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_NotifyUwWorkflowQueueId, value, "NotifyUwWorkflowQueueId", True)
            End Set
        End Property

        ''' <summary>
        ''' The notifyuw_underwriter_users_id column.
        ''' </summary>
        Public Property NotifyUwUnderwriterUserId() As Integer
            Get
                Return m_NotifyUwUnderwriterUserId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_NotifyUwUnderwriterUserId, value, "NotifyUwUnderwriterUserId", True)
            End Set
        End Property

        ''' <summary>
        ''' Before writing, each blank string becomes Nothing and each date reporting IsEmpty is
        ''' switched with SetToNothing. This keeps no placeholder values in the stream for them.
        ''' OnSerializedMethod reverses each of these steps.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' Whitespace-only text counts as blank, so "  " is written as absent and later comes
            ' back as String.Empty, not as the spaces.
            If String.IsNullOrWhiteSpace(m_UnderwritingObject) Then
                m_UnderwritingObject = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_UnderwritingXMLFilename) Then
                m_UnderwritingXMLFilename = Nothing
            End If
            ' Each date is checked on its own, so a mix of set and empty dates is handled. Only
            ' the empty ones change.
            If m_EndDate.IsEmpty Then
                m_EndDate.SetToNothing()
            End If
            If m_RenewalEffectiveDate.IsEmpty Then
                m_RenewalEffectiveDate.SetToNothing()
            End If
            If m_RenewalExpirationDate.IsEmpty Then
                m_RenewalExpirationDate.SetToNothing()
            End If
            If m_StartDate.IsEmpty Then
                m_StartDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' Runs after the write and undoes OnSerializingMethod, so the object keeps String.Empty
        ''' strings and empty dates. Both methods must cover the same fields, or a field would stay
        ''' in its nothing state.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_UnderwritingObject Is Nothing Then
                m_UnderwritingObject = String.Empty
            End If
            If m_UnderwritingXMLFilename Is Nothing Then
                m_UnderwritingXMLFilename = String.Empty
            End If
            ' IsNothing here is the counterpart of SetToNothing above. SetToEmpty returns the date
            ' to the state it had before the write.
            If m_EndDate.IsNothing Then
                m_EndDate.SetToEmpty()
            End If
            If m_RenewalEffectiveDate.IsNothing Then
                m_RenewalEffectiveDate.SetToEmpty()
            End If
            If m_RenewalExpirationDate.IsNothing Then
                m_RenewalExpirationDate.SetToEmpty()
            End If
            If m_StartDate.IsNothing Then
                m_StartDate.SetToEmpty()
            End If

        End Sub

        ''' <summary>
        ''' After reading, strings absent from the stream arrive as Nothing, because the serializer
        ''' does not run field initializers. This applies the same restoring steps as
        ''' OnSerializedMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            If m_UnderwritingObject Is Nothing Then
                m_UnderwritingObject = String.Empty
            End If
            If m_UnderwritingXMLFilename Is Nothing Then
                m_UnderwritingXMLFilename = String.Empty
            End If
            ' A date that arrives in its nothing state is set back to empty. That matches what
            ' OnSerializedMethod leaves on the object after a write.
            If m_EndDate.IsNothing Then
                m_EndDate.SetToEmpty()
            End If
            If m_RenewalEffectiveDate.IsNothing Then
                m_RenewalEffectiveDate.SetToEmpty()
            End If
            If m_RenewalExpirationDate.IsNothing Then
                m_RenewalExpirationDate.SetToEmpty()
            End If
            If m_StartDate.IsNothing Then
                m_StartDate.SetToEmpty()
            End If

        End Sub

    End Class

End Namespace
