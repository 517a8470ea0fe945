Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
    ''' <summary>
    ''' One print job row. Every IdValue property creates its value on first read, so those getters
    ''' never return Nothing. The two dates and PrintText get the same blank handling as
    ''' PrintProcess and PrintRecipient.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "PrintJob", "", "printjob_id")>
    Public Class PrintJob
        Inherits Diamond.Common.Objects.InsPolicyObject

#Region " Generated Code "

        ''' <summary>
        ''' Each field's DataField names the column and DataMember names the message member. With
        ''' EmitDefaultValue False, an IdValue field still Nothing is left out of the message
        ''' entirely, so on read it stays Nothing until its getter creates one.
        ''' </summary>
        <DataField("printjob_id")> _
        <DataMember(Name:="PrintJobId", EmitDefaultValue:=False)> _
        Protected m_PrintJobId As Diamond.Common.Objects.IdValue

        <DataField("printlibrary_id")> _
        <DataMember(Name:="PrintLibraryId", EmitDefaultValue:=False)> _
        Protected m_PrintLibraryId As Diamond.Common.Objects.IdValue

        <DataField("printclient_id")> _
        <DataMember(Name:="PrintClientId", EmitDefaultValue:=False)> _
        Protected m_PrintClientId As Diamond.Common.Objects.IdValue

        <DataField("printprocess_id")> _
        <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)> _
        Protected m_PrintProcessId As Diamond.Common.Objects.IdValue

        <DataField("printrecipient_id")> _
        <DataMember(Name:="PrintRecipientId", EmitDefaultValue:=False)> _
        Protected m_PrintRecipientId As Diamond.Common.Objects.IdValue

        <DataField("name_id")> _
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Protected m_NameId As Diamond.Common.Objects.IdValue

        <DataField("address_id")> _
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As Diamond.Common.Objects.IdValue

        ''' <summary>
        ''' Unlike the IdValue fields, neither date field is filled in by its getter or its
        ''' initializer, yet the serialization callbacks below call IsEmpty and IsNothing on both
        ''' directly.
        ''' </summary>
        <DataField("added")> _
        <DataMember(Name:="Added", EmitDefaultValue:=False)> _
        Protected m_Added As Diamond.Common.Objects.InsDateTime

        <DataField("printdate")> _
        <DataMember(Name:="PrintDate", EmitDefaultValue:=False)> _
        Protected m_PrintDate As Diamond.Common.Objects.InsDateTime

        ''' <summary>
        ''' With EmitDefaultValue False, a False value is not written. A reader missing the member
        ''' keeps the field's default of False, so False still comes through a write and read
        ''' unchanged.
        ''' </summary>
        <DataField("batchprint")> _
        <DataMember(Name:="BatchPrint", EmitDefaultValue:=False)> _
        Protected m_BatchPrint As Boolean

        <DataField("printjobstatus_id")> _
        <DataMember(Name:="PrintJobStatusId", EmitDefaultValue:=False)> _
        Protected m_PrintJobStatusId As Diamond.Common.Objects.IdValue

        ''' <summary>
        ''' Archived follows the same omit-when-False rule as BatchPrint.
        ''' </summary>
        <DataField("archived")> _
        <DataMember(Name:="Archived", EmitDefaultValue:=False)> _
        Protected m_Archived As Boolean

        ''' <summary>
        ''' This String.Empty initializer only applies to objects built with New. A deserialized
        ''' object skips field initializers, which is why OnDeserialized sets Nothing back to
        ''' String.Empty.
        ''' </summary>
        <DataField("printtext")> _
        <DataMember(Name:="PrintText", EmitDefaultValue:=False)> _
        Protected m_PrintText As String = String.Empty

#End Region

        ''' <summary>
        ''' Deserialization does not call this constructor, so any setup added here will be missing
        ''' on received objects.
        ''' </summary>
        Public Sub New()

            ' Only base class setup runs here, so every field except m_PrintText starts at its
            ' type's default.
            MyBase.New()
        End Sub


        Public Property PrintJobId() As Diamond.Common.Objects.IdValue
            Get
                ' The new IdValue is stored straight into the field instead of going through
                ' SetFieldValue, so whatever SetFieldValue does for a change is not done for this
                ' creation.
                If m_PrintJobId Is Nothing Then m_PrintJobId = New IdValue
                Return m_PrintJobId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                ' Setters pass the field, the new value and the property name to the base
                ' SetFieldValue. If Nothing is stored, the next read of the getter replaces it
                ' with a fresh IdValue.
                SetFieldValue(m_PrintJobId, value, "PrintJobId")
            End Set
        End Property

        Public Property PrintLibraryId() As Diamond.Common.Objects.IdValue
            Get
                If m_PrintLibraryId Is Nothing Then m_PrintLibraryId = New IdValue
                Return m_PrintLibraryId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(m_PrintLibraryId, value, "PrintLibraryId")
            End Set
        End Property

        Public Property PrintClientId() As Diamond.Common.Objects.IdValue
            Get
                If m_PrintClientId Is Nothing Then m_PrintClientId = New IdValue
                Return m_PrintClientId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(m_PrintClientId, value, "PrintClientId")
            End Set
        End Property

        Public Property PrintProcessId() As Diamond.Common.Objects.IdValue
            Get
                ' Same create-on-read rule as PrintJobId: code reading PrintProcessId never needs
                ' a Nothing check.
                If m_PrintProcessId Is Nothing Then m_PrintProcessId = New IdValue
                Return m_PrintProcessId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(m_PrintProcessId, value, "PrintProcessId")
            End Set
        End Property

        Public Property PrintRecipientId() As Diamond.Common.Objects.IdValue
            Get
                If m_PrintRecipientId Is Nothing Then m_PrintRecipientId = New IdValue
                Return m_PrintRecipientId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(m_PrintRecipientId, value, "PrintRecipientId")
            End Set
        End Property

        Public Property NameId() As Diamond.Common.Objects.IdValue
            Get
                If m_NameId Is Nothing Then m_NameId = New IdValue
                Return m_NameId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(m_NameId, value, "NameId")
            End Set
        End Property

        Public Property AddressId() As Diamond.Common.Objects.IdValue
            Get
                If m_AddressId Is Nothing Then m_AddressId = New IdValue
                Return m_AddressId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(m_AddressId, value, "AddressId")
            End Set
        End Property

        Public Property Added() As Diamond.Common.Objects.InsDateTime
            Get
                ' Returned as stored, with no creation step. Between OnSerializing and
                ' OnSerialized this can be in its IsNothing state.
                Return m_Added
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                SetFieldValue(m_Added, value, "Added")
            End Set
        End Property

        Public Property PrintDate() As Diamond.Common.Objects.InsDateTime
            Get
                Return m_PrintDate
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                SetFieldValue(m_PrintDate, value, "PrintDate")
            End Set
        End Property

        Public Property BatchPrint() As Boolean
            Get
                Return m_BatchPrint
            End Get
            Set(ByVal value As Boolean)
                ' Boolean values need no blank handling in the callbacks because False is simply
                ' omitted on write.
                SetFieldValue(m_BatchPrint, value, "BatchPrint")
            End Set
        End Property

        Public Property PrintJobStatusId() As Diamond.Common.Objects.IdValue
            Get
                If m_PrintJobStatusId Is Nothing Then m_PrintJobStatusId = New IdValue
                ' The status id follows the same create-on-read rule as the other IdValue getters.
                Return m_PrintJobStatusId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(m_PrintJobStatusId, value, "PrintJobStatusId")
            End Set
        End Property

        Public Property Archived() As Boolean
            Get
                Return m_Archived
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Archived, value, "Archived")
            End Set
        End Property

        Public Property PrintText() As String

            Get
                ' A caller may set Nothing or whitespace here. The value is returned unchanged
                ' until a serialization callback rewrites it.
                Return m_PrintText
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PrintText, value, "PrintText")
            End Set
        End Property


        ''' <summary>
        ''' Blank PrintText is left out of the message, and empty Added or PrintDate values are put
        ''' in their IsNothing state for the write.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Nothing, "" and "  " all pass this test and become Nothing. With EmitDefaultValue
            ' False, PrintText is then dropped from the message. For example, "  " becomes
            ' Nothing, is not written, arrives as Nothing on the reader, and becomes "" in
            ' OnDeserializedMethod.
            If String.IsNullOrWhiteSpace(m_PrintText) Then
                m_PrintText = Nothing
            End If

            ' An empty date is switched to its IsNothing state so the serializer writes that form.
            ' The live object is changed in place, which is why OnSerializedMethod must put it
            ' back.
            If m_Added.IsEmpty() Then
                m_Added.SetToNothing()

            End If
            ' PrintDate gets the same empty-to-IsNothing switch as Added, independently of it.
            If m_PrintDate.IsEmpty() Then
                m_PrintDate.SetToNothing()

            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty and the empty date state after the write. A PrintText of "  " is
        ''' therefore left as "" in this object too.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This undoes the in-place change made by OnSerializingMethod, so the object looks the
            ' same to callers after a write, apart from whitespace-only text now being "".
            If m_PrintText Is Nothing Then
                m_PrintText = String.Empty
            End If


            ' Any date in its IsNothing state after the write becomes empty. This includes one
            ' that was already in that state before serialization began, so after a write, no date
            ' remains in its IsNothing state.
            If m_Added.IsNothing() Then
                m_Added.SetToEmpty()

            End If
            ' Same restore for PrintDate as for Added.
            If m_PrintDate.IsNothing() Then
                m_PrintDate.SetToEmpty()

            End If
        End Sub

        ''' <summary>
        ''' After a read, a missing PrintText becomes String.Empty to match the initializer, and
        ''' dates in their IsNothing state become empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' An omitted PrintText, which is how blank text was sent, arrives here as Nothing.
            ' Setting it to "" makes the getter agree with a newly built object.
            If m_PrintText Is Nothing Then
                m_PrintText = String.Empty
            End If

            ' This mirrors OnSerializedMethod, so a received object holds its dates in the same
            ' empty form the sender has after its write.
            If m_Added.IsNothing() Then
                m_Added.SetToEmpty()

            End If
            ' PrintDate is handled on its own. Added and PrintDate can therefore end in different
            ' states if only one of them arrived in its IsNothing form.
            If m_PrintDate.IsNothing() Then
                m_PrintDate.SetToEmpty()

            End If
        End Sub

    End Class

End Namespace
