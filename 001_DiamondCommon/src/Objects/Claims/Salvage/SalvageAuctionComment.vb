' Holds one row of the SalvageAuctionComment table in Connection_Company. The row is addressed by
' claim control id, vehicle number, auction number and comment number, and it carries an
' identifier, a date, a category, an author and the comment text. The four address fields are set
' by plain assignment, while the descriptive fields go through the inherited SetFieldValue2. Three
' serialization callbacks bracket each write and tidy up after each read. Before writing, blank
' strings become Nothing and an empty date is set to nothing, so EmitDefaultValue:=False leaves
' them out. After writing and after reading, those fields are turned back into String.Empty and an
' empty date.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Newtonsoft.Json

Namespace Objects.Claims.Salvage
''' <summary>
''' A definable comment relating to the auction and the vehicle.  These may be built in to DIAMOND with a code or may be free-form data.
''' </summary>
<DataTable("Connection_Company", "SalvageAuctionComment", "", "claimcontrol_id", "claimcontrolvehicle_num", "salvageauction_num", "salvageauctioncomment_num")>
<Serializable()>
<DataContract(Name:="SalvageAuctionComment", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class SalvageAuctionComment
    Inherits InsTableObject
    ''' <summary>
    ''' This field and the next three map to the four columns listed in the DataTable attribute.
    ''' Because EmitDefaultValue is False, a value of 0 in any of them is left out of the serialized
    ''' data and reads back as 0.
    ''' </summary>
    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Int32
    <DataField("claimcontrolvehicle_num")>
    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
    Protected m_ClaimControlVehicleNum As Int32
    ''' <summary>
    ''' Byte limits the auction number to 0 through 255, and the Int16 below limits the comment
    ''' number to 32767. Converting a larger number, such as 300, into this field raises an
    ''' OverflowException.
    ''' </summary>
    <DataField("salvageauction_num")>
    <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
    Protected m_SalvageAuctionNum As Byte
    <DataField("salvageauctioncomment_num")>
    <DataMember(Name:="SalvageAuctionCommentNum", EmitDefaultValue:=False)>
    Protected m_SalvageAuctionCommentNum As Int16
    <DataField("comment_identifier")>
    <DataMember(Name:="CommentIdentifier", EmitDefaultValue:=False)>
    Protected m_CommentIdentifier As Int32
    <DataField("comment_date")>
    <DataMember(Name:="CommentDate", EmitDefaultValue:=False)>
    Protected m_CommentDate As InsDateTime
    ''' <summary>
    ''' The String.Empty initializers on these three fields mean that a new instance returns empty
    ''' strings, not Nothing. DataContractSerializer does not run field initializers when it builds
    ''' an object, so OnDeserializedMethod repeats these defaults.
    ''' </summary>
    <DataField("category")>
    <DataMember(Name:="Category", EmitDefaultValue:=False)>
    Protected m_Category As String = String.Empty
    <DataField("author")>
    <DataMember(Name:="Author", EmitDefaultValue:=False)>
    Protected m_Author As String = String.Empty
    <DataField("comment")>
    <DataMember(Name:="Comment", EmitDefaultValue:=False)>
    Protected m_Comment As String = String.Empty

    Public Property ClaimControlId() As Int32
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal value As Int32)
            ' Assigned directly. The descriptive properties below instead go through
            ' SetFieldValue2, so whatever that inherited method does on a change does not happen
            ' for the four columns named in the DataTable attribute.
            m_ClaimControlId = value
        End Set
    End Property

    Public Property ClaimControlVehicleNum() As Int32
        Get
            Return m_ClaimControlVehicleNum
        End Get
        Set(ByVal value As Int32)
            m_ClaimControlVehicleNum = value
        End Set
    End Property

    Public Property SalvageAuctionNum() As Byte
        Get
            Return m_SalvageAuctionNum
        End Get
        Set(ByVal value As Byte)
            m_SalvageAuctionNum = value
        End Set
    End Property

    Public Property SalvageAuctionCommentNum() As Int16
        Get
            Return m_SalvageAuctionCommentNum
        End Get
        Set(ByVal value As Int16)
            m_SalvageAuctionCommentNum = value
        End Set
    End Property

    ''' <summary>
    ''' This value identifies a this particular comment, the system will link them up through this value.
    ''' </summary>
    Public Property CommentIdentifier() As Int32
        Get
            Return m_CommentIdentifier
        End Get
        Set(ByVal value As Int32)
            ' Hands the backing field and the new value to the inherited SetFieldValue2. Every
            ' setter from here down to Comment does the same.
            SetFieldValue2(m_CommentIdentifier, value)
        End Set
    End Property

    ''' <summary>
    ''' The timestamp the comment occured.
    ''' </summary>
    Public Property CommentDate() As InsDateTime
        Get
            Return m_CommentDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue2(m_CommentDate, value)
        End Set
    End Property

    Public Property Category() As String
        Get
            Return m_Category
        End Get
        Set(ByVal value As String)
            SetFieldValue2(m_Category, value)
        End Set
    End Property

    ''' <summary>
    ''' The person that created the comment.
    ''' </summary>
    Public Property Author() As String
        Get
            Return m_Author
        End Get
        Set(ByVal value As String)
            SetFieldValue2(m_Author, value)
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return m_Comment
        End Get
        Set(ByVal value As String)
            SetFieldValue2(m_Comment, value)
        End Set
    End Property

    ' Serialization Hooks

#Region "Serialization Hooks"
#Region "Legacy"
    ''' <summary>
    ''' Runs just before the object is written. A category, author or comment that is Nothing, empty
    ''' or only whitespace becomes Nothing, so the serializer omits it. For example, an author of
    ''' three spaces is dropped from the output and, once OnSerializedMethod runs, reads as
    ''' String.Empty rather than its spaces.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Category) Then
            m_Category = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Author) Then
            m_Author = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Comment) Then
            m_Comment = Nothing
        End If
        ' The date is changed through its own IsEmpty and SetToNothing methods instead of by
        ' assigning a new value to the field.
        If m_CommentDate.IsEmpty() Then
            m_CommentDate.SetToNothing()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Runs right after writing and undoes OnSerializingMethod. Without it, the live object would
    ''' keep Nothing in fields whose getters return straight to callers.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        If m_Category Is Nothing Then
            m_Category = String.Empty
        End If
        If m_Author Is Nothing Then
            m_Author = String.Empty
        End If
        If m_Comment Is Nothing Then
            m_Comment = String.Empty
        End If
        If m_CommentDate.IsNothing() Then
            m_CommentDate.SetToEmpty()
        End If
    End Sub

    ''' <summary>
    ''' Runs after reading. Any of these members missing from the input is still Nothing, because
    ''' the serializer skips field initializers, so this restores the same defaults a new instance
    ''' has.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        If m_Category Is Nothing Then
            m_Category = String.Empty
        End If
        If m_Author Is Nothing Then
            m_Author = String.Empty
        End If
        If m_Comment Is Nothing Then
            m_Comment = String.Empty
        End If
        If m_CommentDate.IsNothing() Then
            m_CommentDate.SetToEmpty()
        End If
    End Sub
#End Region

End Class
End Namespace
