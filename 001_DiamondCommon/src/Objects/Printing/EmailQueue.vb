' Represents one EmailQueue row of the Connection_Company table, with status and link ids, a
' processed date, flags, form text, an address and a raw EmailData byte array. Each field pairs a
' DataField column with a DataMember contract entry, except EmailData, which is in the contract
' only. Properties read fields directly and write through the inherited SetFieldValue with their
' own name. Callbacks turn a blank FormNumber or EmailAddress into Nothing before writing, then
' back into String.Empty after writing and after reading. FormDescription is left as it is.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
    ''' <summary>
    ''' Uses the same contract namespace as the other printing objects. Peers must use this exact
    ''' namespace to read or write the members.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable>
    <DataTable("Connection_Company", "EmailQueue", "emailqueue_id", "emailqueue_id")>
    Public Class EmailQueue
        Inherits InsPolicyObject

#Region " Declarations "

        ''' <summary>
        ''' Like every integer field here, a value of 0 is left out of the serialized output and
        ''' comes back as 0 when missing.
        ''' </summary>
        <DataField("emailqueue_id")>
        <DataMember(Name:="EmailQueueId", EmitDefaultValue:=False)>
        Protected m_EmailQueueId As Integer

        <DataField("batchstatus_id")>
        <DataMember(Name:="BatchStatusId", EmitDefaultValue:=False)>
        Protected m_BatchStatusId As Integer

        <DataField("formversion_id")>
        <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
        Protected m_FormVersionId As Integer

        <DataField("printprocess_id")>
        <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)>
        Protected m_PrintProcessId As Integer

        ''' <summary>
        ''' Starts at 1/1/1800 only when constructed. Because that is not the Date default, it is
        ''' still written. A payload lacking the member deserializes to Date.MinValue, since
        ''' data-contract reading does not run initializers.
        ''' </summary>
        <DataField("processed_date")>
        <DataMember(Name:="ProcessedDate", EmitDefaultValue:=False)>
        Protected m_ProcessedDate As Date = #1/1/1800#

        <DataField("policyprintdistribution_id")>
        <DataMember(Name:="PolicyPrintDistributionId", EmitDefaultValue:=False)>
        Protected m_PolicyPrintDistributionId As Integer

        <DataField("blob_id")>
        <DataMember(Name:="BlobId", EmitDefaultValue:=False)>
        Protected m_BlobId As Integer

        ''' <summary>
        ''' A False flag is left out of the output under EmitDefaultValue:=False and reads back as
        ''' False, so a False value round-trips the same as an absent one.
        ''' </summary>
        <DataField("archived")>
        <DataMember(Name:="Archived", EmitDefaultValue:=False)>
        Protected m_Archived As Boolean

        ''' <summary>
        ''' The only field without a DataField attribute. It travels in the data contract but is not
        ''' declared as a column as the others are. A Nothing array is omitted from the output,
        ''' while an empty array is still written.
        ''' </summary>
        <DataMember(Name:="EmailData", EmitDefaultValue:=False)>
        Protected m_EmailData As Byte()

        <DataField("use_azure_blob_storage")>
        <DataMember(Name:="UseAzureBlobStorage", EmitDefaultValue:=False)>
        Protected m_UseAzureBlobStorage As Boolean

        <DataField("form_number", True)>
        <DataMember(Name:="FormNumber", EmitDefaultValue:=False)>
        Protected m_FormNumber As String

        ''' <summary>
        ''' Not covered by the serialization callbacks below. Unlike FormNumber and EmailAddress, it
        ''' can be Nothing or whitespace before and after any pass.
        ''' </summary>
        <DataField("form_description", True)>
        <DataMember(Name:="FormDescription", EmitDefaultValue:=False)>
        Protected m_FormDescription As String

        <DataField("email_address", True)>
        <DataMember(Name:="EmailAddress", EmitDefaultValue:=False)>
        Protected m_EmailAddress As String

#End Region

#Region " Properties "

        ''' <summary>
        ''' EmailQueue ID
        ''' </summary>
        Public Property EmailQueueId() As Integer
            Get
                Return m_EmailQueueId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_EmailQueueId, value, "EmailQueueId", True)
            End Set
        End Property

        ''' <summary>
        ''' BatchStatus ID
        ''' </summary>
        Public Property BatchStatusId() As Integer
            Get
                Return m_BatchStatusId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_BatchStatusId, value, "BatchStatusId", True)
            End Set
        End Property

        ''' <summary>
        ''' FormVersion ID
        ''' </summary>
        Public Property FormVersionId() As Integer
            Get
                Return m_FormVersionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_FormVersionId, value, "FormVersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' PrintProcess ID
        ''' </summary>
        Public Property PrintProcessId() As Integer
            Get
                Return m_PrintProcessId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PrintProcessId, value, "PrintProcessId", True)
            End Set
        End Property

        ''' <summary>
        ''' Processed Date
        ''' </summary>
        Public Property ProcessedDate() As Date
            Get
                Return m_ProcessedDate
            End Get
            Set(ByVal value As Date)
                Me.SetFieldValue(m_ProcessedDate, value, "ProcessedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' PolicyPrintDistribution ID
        ''' </summary>
        Public Property PolicyPrintDistributionId() As Integer
            Get
                Return m_PolicyPrintDistributionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_PolicyPrintDistributionId, value, "PolicyPrintDistributionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Blob ID
        ''' </summary>
        Public Property BlobId() As Integer
            Get
                Return m_BlobId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_BlobId, value, "BlobId", True)
            End Set
        End Property

        ''' <summary>
        ''' Archived
        ''' </summary>
        Public Property Archived() As Boolean
            Get
                Return m_Archived
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_Archived, value, "Archived", True)
            End Set
        End Property

        ''' <summary>
        ''' Email Data
        ''' </summary>
        Public Property EmailData() As Byte()
            Get
                ' Returns the stored array itself. Changing its bytes through this reference
                ' changes the object's data without going through SetFieldValue.
                Return m_EmailData
            End Get
            Set(ByVal value As Byte())
                ' Only assigning a new array goes through SetFieldValue. Editing elements of the
                ' array returned by the getter does not pass through here.
                Me.SetFieldValue(m_EmailData, value, "EmailData", True)
            End Set
        End Property

        ''' <summary>
        ''' Use Azure Blob Storage
        ''' </summary>
        Public Property UseAzureBlobStorage() As Boolean
            Get
                Return m_UseAzureBlobStorage
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_UseAzureBlobStorage, value, "UseAzureBlobStorage", True)
            End Set
        End Property

        ''' <summary>
        ''' Form Number
        ''' </summary>
        Public Property FormNumber() As String
            Get
                Return m_FormNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FormNumber, value, "FormNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Form Description
        ''' </summary>
        Public Property FormDescription() As String
            Get
                Return m_FormDescription
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_FormDescription, value, "FormDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Email Address
        ''' </summary>
        Public Property EmailAddress() As String
            Get
                Return m_EmailAddress
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_EmailAddress, value, "EmailAddress", True)
            End Set
        End Property

#End Region

#Region " Non-Serialized "

#End Region

#Region " Serialization "

        ' Serialization Callbacks

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' set "empty string" to hard null when serializing
            If String.IsNullOrWhiteSpace(m_FormNumber) Then m_FormNumber = Nothing
            ' EmailAddress gets the same blank-to-Nothing step as FormNumber. For example, " " is
            ' left out of the output rather than sent as a space.
            If String.IsNullOrWhiteSpace(m_EmailAddress) Then m_EmailAddress = Nothing
        End Sub

        ''' <summary>
        ''' Restores both strings after writing, because OnSerializingMethod changed the live
        ''' fields. A field that was Nothing before the pass also comes out as "" here, not Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' set "hard null" back to "empty string" after serializing
            If m_FormNumber Is Nothing Then m_FormNumber = String.Empty
            If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
        End Sub

        ''' <summary>
        ''' Members absent from the payload arrive as Nothing, and no constructor runs on the
        ''' data-contract reading path. These lines are therefore where a received object gets its
        ''' empty strings.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_FormNumber Is Nothing Then m_FormNumber = String.Empty
            ' EmailAddress gets the same normalization as FormNumber. FormDescription keeps
            ' whatever the payload held, including Nothing.
            If m_EmailAddress Is Nothing Then m_EmailAddress = String.Empty
        End Sub

#End Region

#Region " Constructor(s) "

#End Region

    End Class
End Namespace
