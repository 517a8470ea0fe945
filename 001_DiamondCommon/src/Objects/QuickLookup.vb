' Holds one quick-lookup entry: its ids, an access date, a lookup number and names. Each value
' sits in a field tagged with a data column name and a data-contract member name. Setters hand
' changes to the inherited SetFieldValue, and PolicyDisplayName builds its text from the number
' and the holder name. Three serialization callbacks share the number and date fields. Before
' writing, empty values are switched to their Nothing state so EmitDefaultValue:=False leaves them
' out. After writing and after reading, Nothing is turned back into the empty form, so code
' outside serialization sees empty values rather than Nothing.
#Region "Imports"

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects
    ' ************************************************************************************************
    ''' <summary>
    ''' This is Quicklookup object.
    ''' </summary>
    ' ************************************************************************************************
    <System.Diagnostics.DebuggerStepThrough()>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class QuickLookup
        Inherits InsObject

#Region "Private Fields"

        ''' <summary>
        ''' Zero is the Integer default, so with EmitDefaultValue:=False a zero id is not written,
        ''' and a member missing from a payload reads back as zero; the other Integer fields here
        ''' behave the same way.
        ''' </summary>
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer

        <DataField("quicklookuptype_id"), DataMember(Name:="QuicklookuptypeId", EmitDefaultValue:=False)>
        Protected m_QuicklookuptypeId As Integer

        ''' <summary>
        ''' The serialization callbacks call methods on this field directly, with no Nothing check,
        ''' and swap its empty and Nothing states around each write.
        ''' </summary>
        <DataField("accessed_date"), DataMember(Name:="AccessedDate", EmitDefaultValue:=False)>
        Protected m_AccessedDate As InsDateTime

        <DataField("quicklookup_id"), DataMember(Name:="QuicklookupId", EmitDefaultValue:=False)>
        Protected m_QuicklookupId As Integer

        ''' <summary>
        ''' The only string field here that starts as String.Empty; the callbacks restore
        ''' String.Empty after writing and after reading, so a new object and a received one begin
        ''' in the same state.
        ''' </summary>
        <DataField("quicklookup_number"), DataMember(Name:="QuicklookupNumber", EmitDefaultValue:=False)>
        Protected m_QuicklookupNumber As String = String.Empty

        ''' <summary>
        ''' Loaded from the display_name column but sent on the wire as PolicyHolderName; clients
        ''' match on the DataMember Name, so changing it would break existing payloads.
        ''' </summary>
        <DataField("display_name"), DataMember(Name:="PolicyHolderName", EmitDefaultValue:=False)>
        Protected m_PolicyHolderName As String

        ''' <summary>
        ''' Unlike the other fields here it has no DataField, so it carries no column name. Because
        ''' DataMember sits on fields, the serializer writes this field's stored value, not the text
        ''' the PolicyDisplayName getter builds.
        ''' </summary>
        <DataMember(Name:="PolicyDisplayName", EmitDefaultValue:=False)>
        Protected m_PolicyDisplayName As String

        <DataField("login_name"), DataMember(Name:="UsersLoginName", EmitDefaultValue:=False)>
        Protected m_UsersLoginName As String

#End Region

#Region "Public Properties"

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the User Id.
        ''' </summary>
        ''' <value>The UsersId.</value>
        ' ************************************************************************************************
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                ' Passes the change to the inherited SetFieldValue with the property name instead
                ' of assigning the field, so that method's handling of changed values applies;
                ' every setter in this class follows the pattern.
                SetFieldValue(m_UsersId, value, "UsersId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the QuicklookupType Id.
        ''' </summary>
        ''' <value>The QuicklookupType Id.</value>
        ' ************************************************************************************************
        Public Property QuicklookuptypeId As Integer
            Get
                Return m_QuicklookuptypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_QuicklookuptypeId, value, "QuicklookuptypeId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the AccesedDate.
        ''' </summary>
        ''' <value>The AccesedDate.</value>
        ' ************************************************************************************************
        Public Property AccessedDate As InsDateTime
            Get
                Return m_AccessedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_AccessedDate, value, "AccessedDate")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Quicklookup Id.
        ''' </summary>
        ''' <value>The Quicklookup Id.</value>
        ' ************************************************************************************************
        Public Property QuicklookupId As Integer
            Get
                Return m_QuicklookupId
            End Get
            Set(value As Integer)
                SetFieldValue(m_QuicklookupId, value, "QuicklookupId")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Quicklookup Number.
        ''' </summary>
        ''' <value>The Quicklookup Number.</value>
        ' ************************************************************************************************
        Public Property QuicklookupNumber As String
            Get
                Return m_QuicklookupNumber
            End Get
            Set(value As String)
                SetFieldValue(m_QuicklookupNumber, value, "QuicklookupNumber")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the Policy HolderName.
        ''' </summary>
        ''' <value>The Policy HolderName.</value>
        ' ************************************************************************************************
        Public Property PolicyHolderName As String
            Get
                Return m_PolicyHolderName
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyHolderName, value, "PolicyHolderName")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the  Display Name.
        ''' </summary>
        ''' <value>The Policy Holder Name.</value>
        ' ************************************************************************************************
        Public Property PolicyDisplayName As String
            Get
                ' Number Q-7 with holder HolderA gives "Q-7 | HolderA"; with a Nothing or
                ' zero-length holder name it gives just "Q-7". A holder name made only of spaces
                ' still has Length > 0 and counts as filled.
                If m_PolicyHolderName IsNot Nothing AndAlso m_PolicyHolderName.Length > 0 Then
                    Return m_QuicklookupNumber & " | " & m_PolicyHolderName
                End If
                Return m_QuicklookupNumber
            End Get
            Set(value As String)
                ' The value is stored in m_PolicyDisplayName, which the getter never reads, so a
                ' value set here is seen again only through serialization, not through this
                ' property.
                SetFieldValue(m_PolicyDisplayName, value, "PolicyDisplayName")
            End Set
        End Property

        ' ************************************************************************************************
        ''' <summary>
        ''' Gets or sets the User Login Name.
        ''' </summary>
        ''' <value>The User Login Name.</value>
        ' ************************************************************************************************
        Public Property UsersLoginName As String
            Get
                Return m_UsersLoginName
            End Get
            Set(value As String)
                SetFieldValue(m_UsersLoginName, value, "UsersLoginName")
            End Set
        End Property

#End Region

#Region "Overrides"

        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            'Handles the property.  This is done so that the property can be correctly determined to be missing
            'or filled in or not on the client.

            If String.IsNullOrWhiteSpace(m_QuicklookupNumber) Then
                ' Runs just before the object is written. A blank or whitespace-only number
                ' becomes Nothing so EmitDefaultValue:=False omits it and the client can tell it
                ' is missing. Three spaces are therefore not sent, and after OnSerializedMethod
                ' the field reads String.Empty, not the spaces.
                m_QuicklookupNumber = Nothing
            End If
            ' The date is switched to its Nothing state through its own methods before writing,
            ' the same way as the number.
            If m_AccessedDate.IsEmpty() Then
                m_AccessedDate.SetToNothing()
            End If

        End Sub

        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Runs after the object has been written and undoes the OnSerializingMethod step, so
            ' the live object again holds String.Empty; this relies on the serializer calling both
            ' callbacks around each write.
            If m_QuicklookupNumber Is Nothing Then
                m_QuicklookupNumber = String.Empty
            End If
            If m_AccessedDate.IsNothing() Then
                m_AccessedDate.SetToEmpty()
            End If

        End Sub

        ' ************************************************************************************************
        ''' <summary>
        ''' Handles the initializing method.
        ''' </summary>
        ''' <param name="context">The context.</param>
        ' ************************************************************************************************
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

            ' A number left out of the payload is still Nothing after reading; setting
            ' String.Empty makes a received object match a newly constructed one.
            If m_QuicklookupNumber Is Nothing Then
                m_QuicklookupNumber = String.Empty
            End If
            ' A date missing from the payload is brought to the empty state as well, rather than
            ' left as Nothing.
            If m_AccessedDate.IsNothing() Then
                m_AccessedDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class
End Namespace
