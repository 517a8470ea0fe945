' Describes one company line of business as offered in one state, keyed by an IdValue. It carries
' the company, state, line-of-business and version ids plus an effective and expiration date
' range, all mapped to CompanyStateLOB columns. Ten of its eleven setters assign fields directly;
' only the renewal-underwriting flag goes through the inherited SetFieldValue2. The serialization
' callbacks apply the same blank-to-Nothing-and-back pattern to Description and to both
' InsDateTime fields, using InsDateTime's own empty and nothing states in place of string checks.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "CompanyStateLOB", "companystatelob_id", New String() {})> _
    Public Class CompanyStateLOB
        Inherits InsObject

#Region " Field Declarations "

        ''' <summary>
        ''' Unlike the other fields, Description and the two date fields pass a second True argument
        ''' to DataField.
        ''' </summary>
        <DataField("dscr", True)> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String
        <DataField("companystatelob_id")> _
        <DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLOBId As IdValue
        <DataField("companystate_id")> _
        <DataMember(Name:="CompanyStateId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateId As Integer
        ''' <summary>
        ''' This field is a plain Integer, while CompanyLOB holds its own CompanyLOBId as an
        ''' IdValue.
        ''' </summary>
        <DataField("companylob_id")> _
        <DataMember(Name:="CompanyLOBId", EmitDefaultValue:=False)> _
        Protected m_CompanyLOBId As Integer
        <DataField("company_id")> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer
        <DataField("state_id")> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer
        <DataField("lob_id")> _
        <DataMember(Name:="LOBId", EmitDefaultValue:=False)> _
        Protected m_LOBId As Integer
        <DataField("start_date", True)> _
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)> _
        Protected m_EffDate As InsDateTime
        <DataField("end_date", True)> _
        <DataMember(Name:="ExpDate", EmitDefaultValue:=False)> _
        Protected m_ExpDate As InsDateTime
        <DataField("version_id")> _
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer
        <DataField("recreate_ren_underwriting_on_endorsement")> _
        <DataMember(Name:="RecreateRenewalUnderwritingOnEndorsement", EmitDefaultValue:=False)> _
        Protected m_RecreateRenewalUnderwritingOnEndorsement As Boolean

#End Region

#Region " Field Accessors "

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set
                m_Description = Value
            End Set
        End Property

        Public Property CompanyStateLOBId As IdValue
            Get
                Return m_CompanyStateLOBId
            End Get
            Set
                m_CompanyStateLOBId = Value
            End Set
        End Property

        Public Property CompanyStateId As Integer
            Get
                Return m_CompanyStateId
            End Get
            Set
                m_CompanyStateId = Value
            End Set
        End Property

        Public Property CompanyLOBId As Integer
            Get
                Return m_CompanyLOBId
            End Get
            Set
                m_CompanyLOBId = Value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set
                m_CompanyId = Value
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set
                m_StateId = Value
            End Set
        End Property

        Public Property LOBId As Integer
            Get
                Return m_LOBId
            End Get
            Set
                m_LOBId = Value
            End Set
        End Property

        Public Property EffDate As InsDateTime
            Get
                Return m_EffDate
            End Get
            Set
                m_EffDate = Value
            End Set
        End Property

        Public Property ExpDate As InsDateTime
            Get
                Return m_ExpDate
            End Get
            Set
                m_ExpDate = Value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set
                m_VersionId = Value
            End Set
        End Property

        Public Property RecreateRenewalUnderwritingOnEndorsement As Boolean
            Get
                Return m_RecreateRenewalUnderwritingOnEndorsement
            End Get
            Set(value As Boolean)
                ' This is the only setter here that goes through SetFieldValue2, passing the
                ' property name and a trailing True; every other property writes its field
                ' directly.
                SetFieldValue2(m_RecreateRenewalUnderwritingOnEndorsement, value, "RecreateRenewalUnderwritingOnEndorsement", True)
            End Set
        End Property

#End Region

#Region " Event Handlers "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' Whitespace-only text is dropped too: a Description of "  " is serialized as Nothing
            ' and comes back as an empty string.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

            ' An empty date is switched to its nothing state before writing, in the same way a
            ' blank Description is set to Nothing just above.
            If m_EffDate.IsEmpty Then
                m_EffDate.SetToNothing()
            End If

            If m_ExpDate.IsEmpty Then
                m_ExpDate.SetToNothing()
            End If

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            ' After the write, dates left in the nothing state by OnSerializingMethod are put back
            ' to empty, so callers see the same empty date as before serializing.
            If m_EffDate.IsNothing Then
                m_EffDate.SetToEmpty()
            End If

            If m_ExpDate.IsNothing Then
                m_ExpDate.SetToEmpty()
            End If

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' Deserialization skips constructors, so a Description that was not written stays
            ' Nothing until this sets it to empty.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            ' A date read back in its nothing state is turned back into the empty state, so a date
            ' that was empty before writing is empty again after reading.
            If m_EffDate.IsNothing Then
                m_EffDate.SetToEmpty()
            End If

            If m_ExpDate.IsNothing Then
                m_ExpDate.SetToEmpty()
            End If

        End Sub

#End Region

    End Class
End Namespace
